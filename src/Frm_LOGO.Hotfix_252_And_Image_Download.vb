' Applies hotfix 252 by widening Z_Barcode.WS_Price to nvarchar(50), then puts an HF_LOG insert in
' the shared sql_Statement and hands it to Create_DB_Version; the image download runs off the UI
' thread.
Imports System.Data.SqlClient
Imports BrimeLia.ImageDownloadService
Imports System.ServiceProcess

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


    Public Sub Execute_HF_252()
        Try

            con.Open()
            Dim cmdadd = New SqlCommand(" 

            alter table Z_Barcode
            alter column WS_Price nvarchar(50)

                      ", con)
            cmdadd.ExecuteNonQuery()
            con.Close()

            ' The invariant culture keeps the timestamp text in the same format whatever the
            ' machine's locale.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','252','1','Ok')"
            Create_DB_Version()
        Catch
            ' An exception from the open or the ALTER lands here and logs the same hotfix row with
            ' Status FAILURE.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','252','1','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' This is an Async Sub, so callers get control back at the Await and cannot wait for the
    ''' download to finish.
    ''' </summary>
    Private Async Sub StartImageDownload()
        ' Download images in background without blocking UI
        Await System.Threading.Tasks.Task.Run(Sub() Auto_Download_Images_Now())
    End Sub

End Class
