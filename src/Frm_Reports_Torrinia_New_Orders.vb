' On opening, lists orders with status 'new' and no delete flag, with each client's name, in the
' grid DG; the list is read once and not refreshed.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Torrinia_New_Orders
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Dim Count As Integer = 0
    Private Sub Frm_Reports_New_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' This form reads a named setting rather than the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Second Account Connectionstring")

        ' The Where clause joins orders to users on Client_ID; Distinct drops repeated rows when
        ' several user rows share one client ID.
        sql = "select distinct O.ID,U.CLient_Name, O.Entry_Date, O.Quantity,  O.Remarks, O.Deadline_Date 
        FROM Order_Main O, Users U  where u.Client_Id = O.Client_ID 
		and O.status='new' 
		and O.Delete_Flag is null 
         "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable

        con.Open()
        Me.adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt

    End Sub

End Class
