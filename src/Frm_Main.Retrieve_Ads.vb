' Loads the active ads' titles and images from the database on a background thread and decodes
' each image into a bitmap in the shared imageList. If at least one image is in the list
' afterwards, it shows one and starts ImageTimer.
Imports System.IO.Ports
Imports System.Web
Imports System.Xml.Serialization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Callers can't await an Async Sub, so the outer Try catches and drops any failure.
    ''' </summary>
    Private Async Sub RetrieveAdsAsync()
        ' Check if internet is available
        If Not IsInternetAvailable() Then
            Return ' Exit the method if no internet
        End If

        Try
            ' Code after this Await resumes on the captured context, which is the form's thread
            ' when this runs from the UI.
            Await Task.Run(Sub()
                               Using con As New SqlConnection(TJSWEBCONNECTIONSTRING)
                                   con.Open()
                                   Dim selectCommand As String = "SELECT Title, Ad_Image FROM Ads_Management WHERE Status='Active'"
                                   Dim cmd As New SqlCommand(selectCommand, con)
                                   Dim da As New SqlDataAdapter(cmd)
                                   Dim dt As New DataTable()
                                   da.Fill(dt)

                                   If dt.Rows.Count > 0 Then
                                       For Each row As DataRow In dt.Rows
                                           Try
                                               ' A row with a null or undecodable image throws here
                                               ' and is skipped, so the other ads still load.
                                               Dim s As New System.IO.MemoryStream(CType(row("Ad_Image"), Byte()))
                                               Using img As Image = Image.FromStream(s)
                                                   ' The image is copied into a new Bitmap because an
                                                   ' image made by FromStream needs its stream kept
                                                   ' open, and both are disposed right after.
                                                   imageList.Add(New AdImage(row("Title").ToString(), New Bitmap(img)))
                                               End Using
                                               s.Dispose()
                                           Catch ex As Exception
                                           End Try
                                       Next
                                   End If
                               End Using
                           End Sub)

            If imageList.Count > 0 Then
                DisplayImage()
                ImageTimer.Start()
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
