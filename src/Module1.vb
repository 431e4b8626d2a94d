' Runs a caller-supplied SQL statement with one bound @value parameter and reports success or
' failure as a returned string.
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Module Module1
    Public features_from_DB As New DataTable
    Public checkfeatures_for_DB_Save_update As New Dictionary(Of String, String)


    Function runquery(ByVal nm As String, ByVal valuee As String)
        Try
            Using co As New SqlConnection
                ' Uses the first appSettings entry by position, so reordering the config changes
                ' the database.
                co.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
                If co.State = ConnectionState.Closed Then co.Open()
                Dim cmm As New SqlCommand
                cmm.CommandText = nm

                cmm.Parameters.AddWithValue("@value", valuee)
                cmm.Connection = co
                cmm.ExecuteNonQuery()
                co.Close()
                Return "Done"
            End Using
        Catch ex As Exception
            ' Errors are returned, not thrown, so callers must compare the result against "Done".
            Return ex.ToString
        End Try
    End Function

  
End Module
