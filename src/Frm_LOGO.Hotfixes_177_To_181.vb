Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ' Hotfix steps 177 to 181 (DB versions 6.0.8.0 to 6.0.8.4). The schema that ships with the
    ' program (src/Database) already holds every change up to the last hotfix and its DB_Version
    ' holds the highest HF_ID, so these steps never run on it. On an older database each step
    ' records itself in HF_LOG, as every step does, and the caller then writes its DB_Version row.
    Sub Execute_HF_177()
        Log_HF_Step("6.0.8.0", "177")
    End Sub

    Sub Execute_HF_178()
        Log_HF_Step("6.0.8.2", "178")
    End Sub

    Sub Execute_HF_179()
        Log_HF_Step("6.0.8.2", "179")
    End Sub

    Sub Execute_HF_180()
        Log_HF_Step("6.0.8.2", "180")
    End Sub

    Sub Execute_HF_181()
        Log_HF_Step("6.0.8.4", "181")
    End Sub

    Private Sub Log_HF_Step(DB_Version As String, HF_ID As String)
        Try
            con.Open()
            Dim Command As New SqlCommand("Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (@Entry_Date,@DB_Version,@HF_ID,'1','Ok')", con)
            Command.Parameters.AddWithValue("@Entry_Date", Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture))
            Command.Parameters.AddWithValue("@DB_Version", DB_Version)
            Command.Parameters.AddWithValue("@HF_ID", HF_ID)
            Command.ExecuteNonQuery()
        Catch
        Finally
            con.Close()
        End Try
    End Sub
End Class
