' Builds a credit-card payment report from client payment details between two dates, optionally
' limited to one warehouse. Load applies language, layout and the permission flags from Frm_Main
' that set whether the warehouse and date pickers can be changed. Button1 builds and runs the
' query and binds the result to the grid.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Credit_Card_Report
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Reports_Credit_Card_Report_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry in appSettings; the connection is opened only
        ' while a report runs.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()

        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        ' Clearing the text when the warehouse picker is hidden means no warehouse filter is
        ' applied, since Button1 filters only on non-empty text.
        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            CB_Warehouse.Text = ""
        Else
            CB_Warehouse.Visible = True
        End If

        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Only rows of clients with payment type CREDIT CARD, no cancel flag and delete flag '0'
        ' are returned; the first amount header includes the main currency label.
        sql = " select S.Name,Amount_USD as [Amount " + Frm_Main.Main_Currency_Label + "],Amount_LBP as [Amount Secondary],Rate,Total_Amount, Card_Type,Card_Number,Credit_Card_Id,Card_Rate,Amount_After_Card_Rate from Client_Payment_Details SP, Clients S where s.id=sp.C_ID and Payment_Type ='CREDIT CARD' and cancel_Flag is null and entry_date between @From and @To and cancel_Flag is null and sp.delete_Flag='0'"
        If CB_Warehouse.Text <> "" And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
            sql &= " and sp.warehouse =@Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' The end date is pushed to 23:59:59, so choosing the 5th includes payments made up to
        ' 23:59:59 on the 5th.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @Warehouse is always added; when the warehouse clause is absent the query does not
        ' reference it.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable()
        ' The Finally block closes the connection even if the query throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt


    End Sub

End Class
