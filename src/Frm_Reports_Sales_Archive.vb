' Lets the user search an archive of sales and shows the results in the grid. On load, the form
' applies the chosen language and layout, then creates the SQL connection from the first
' appSettings entry. The load button depends on that connection. It starts from the shared archive
' query in Frm_Main, appends a filter for each criterion that is filled in, and binds the rows it
' gets back to DG.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms


Public Class Frm_Reports_Sales_Archive
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public PD_ID, Bulk_ID, SMS_BODY, Client_Id, Mobile, Address, Receiver, S_ID, C_ID, Directory, File_Name, Country As String
    Dim OpenFileDialog1 As New OpenFileDialog

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub B_Load_Order_Click(sender As Object, e As EventArgs) Handles B_Load_Order.Click
        Dim dt As DataTable

        sql = Frm_Main.Sales_Archive_Query

        ' The always-true "1=1" lets every optional filter below start with "and", whatever
        ' combination is chosen.
        sql += " Where 1=1 "

        ' Unless all dates are chosen, the time suffixes stretch the range over whole days, from
        ' 00:00:00 AM on the From date to 11:59:59 PM on the To date.
        If CB_ALL_DATES.Checked = False Then
            sql += " and entry_date between @Date_From and @Date_To "
        End If

        If T_Invoice_Number.Text <> "" Then
            sql += "    and Invoice_Number =@Invoice_Number  "
        End If

        If T_Barcode.Text <> "" Then
            sql += "    and Barcode =@Barcode  "
        End If

        If T_ExternalRef.Text <> "" Then
            sql += "    and External_Ref =@External_Ref  "
        End If

        If T_Name.Text <> "" Then
            sql += "    and Name  like @Name  "
        End If

        ' Every parameter is added each time, whether or not its filter was appended above.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@External_Ref", T_ExternalRef.Text)
        ' The name is wrapped in "%" wildcards, so "ali" also matches "Khalid".
        cmd.Parameters.AddWithValue("@Name", "%" & T_Name.Text & "%")
        adp = New SqlDataAdapter(cmd)

        dt = New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' The connection closes even if the query throws.
            con.Close()
        End Try

        DG.DataSource = dt

        If DG.Rows.Count > 0 Then
            ' Clears the default selection on the first row after binding.
            DG.Rows(0).Selected = False
        End If
    End Sub

    Private Sub Frm_Reports_Sales_Archive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Switch to the user's chosen language
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' Apply Layout
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' This sets con, which B_Load_Order_Click uses, so loading must come first.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub
End Class
