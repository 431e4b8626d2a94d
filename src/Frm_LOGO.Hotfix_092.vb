' Applies hotfix 92 in two independent steps: add a Gems_Purchase_Price_Per_Carat_Only column to
' VELTENIX_Config, then set its null values to '0'. Each step opens and closes the shared
' connection con, puts an HF_LOG insert marked Ok or Failure into sql_Statement, and then calls
' Create_DB_Version.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security.Cryptography
Imports System.Math

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form



    Public Sub Execute_HF_92()
        Try
            con.Open()
            Dim COMMAND As SqlCommand
            Dim sql As String
            sql = "
                Alter Table VELTENIX_Config
                Add Gems_Purchase_Price_Per_Carat_Only Char(10)
                "
            COMMAND = New SqlCommand(sql, con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            ' The timestamp uses a fixed format with the invariant culture, so the logged text
            ' does not depend on regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','92','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','92','1','Failure')"
            Create_DB_Version()
        End Try

        ' This step runs even when step 1 failed, for example when the column already existed.
        Try
            con.Open()
            Dim COMMAND As SqlCommand
            Dim sql As String
            ' The null filter leaves values that are already set unchanged, so running this step
            ' again does not reset them.
            sql = "
               Update VELTENIX_Config
                Set Gems_Purchase_Price_Per_Carat_Only ='0' where Gems_Purchase_Price_Per_Carat_Only is null
                "
            COMMAND = New SqlCommand(sql, con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','92','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','92','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub


End Class
