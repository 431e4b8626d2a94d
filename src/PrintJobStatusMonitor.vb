Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Drawing.Printing

''' <summary>
''' Prints the labels of the "Bartender" print route. Callers stage the labels in Z_Barcode
''' (Z_Barcode_Return when Receiver is "R"), set Receiver to the label kind and Template_Label2 to
''' "1" for the second label template, then call Show and Hide. Each Show prints the staged rows,
''' one label per page, on Frm_Main.Barcode_Printer and leaves the job's status in L_Status.
''' BarTender and its .btw templates are not here, so each label is drawn plainly: the row's
''' non-empty fields, one per line.
''' </summary>
Public Class PrintJobStatusMonitor

    Public Receiver As String
    Public Template_Label2 As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim dt As DataTable
    Dim Label_Index As Integer
    ''' <summary>
    ''' The label fields in print order; a table without one of them skips it.
    ''' </summary>
    ReadOnly Label_Fields As String() = {"Barcode", "Description", "Weight_Gold", "Weight_Diamond", "Weight_Colored_Stone", "Price",
        "Line1", "Line2", "Line3", "Line4", "Line5", "Line6", "Line7", "Line8", "Line9", "Line10"}

    ''' <summary>
    ''' Load runs only on the first Show, so the job starts on every change to visible.
    ''' </summary>
    Private Sub PrintJobStatusMonitor_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then Print_Labels()
    End Sub

    Sub Print_Labels()
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' "Single Tag" and "Polish" labels are staged without a Counter, after the whole table was
        ' emptied, so they are read without one.
        If Receiver = "R" Then
            sql = "select * from Z_Barcode_Return where Counter=@Counter"
        ElseIf Receiver = "Single Tag" Or Receiver = "Polish" Then
            sql = "select * from Z_Barcode"
        Else
            sql = "select * from Z_Barcode where Counter=@Counter"
        End If
        Dim Job_Name As String = Receiver & If(Template_Label2 = "1", " (Label 2)", "")
        Try
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            adp = New SqlDataAdapter(cmd)
            dt = New DataTable
            adp.Fill(dt)
            If dt.Rows.Count = 0 Then
                L_Status.Text = Job_Name & ": no labels to print."
                Exit Sub
            End If

            Label_Index = 0
            Using doc As New PrintDocument
                doc.DocumentName = Job_Name
                ' An empty printer name keeps the default printer.
                If Frm_Main.Barcode_Printer & "" <> "" Then doc.PrinterSettings.PrinterName = Frm_Main.Barcode_Printer
                ' No "Printing page" dialog: the form is hidden again right after Show.
                doc.PrintController = New StandardPrintController
                AddHandler doc.PrintPage, AddressOf Print_Label_Page
                doc.Print()
            End Using
            L_Status.Text = Job_Name & ": " & dt.Rows.Count & " label(s) sent to " & Frm_Main.Barcode_Printer
        Catch ex As Exception
            L_Status.Text = Job_Name & ": printing failed. " & ex.Message
        End Try
    End Sub

    Private Sub Print_Label_Page(sender As Object, e As PrintPageEventArgs)
        Dim row As DataRow = dt.Rows(Label_Index)
        Dim y As Single = 2
        Using f As New Font("Arial", 7)
            For Each field As String In Label_Fields
                If dt.Columns.Contains(field) AndAlso row(field).ToString.Trim <> "" Then
                    e.Graphics.DrawString(row(field).ToString.Trim, f, Brushes.Black, 2, y)
                    y += f.GetHeight(e.Graphics)
                End If
            Next
        End Using
        Label_Index += 1
        e.HasMorePages = Label_Index < dt.Rows.Count
    End Sub

End Class
