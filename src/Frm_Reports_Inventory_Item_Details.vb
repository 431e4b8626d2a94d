' Loads two inventory reports into the grid DG for the date range in DTP_From and DTP_TO: stone
' purchases and service records, each joined to its supplier's name. The load handler sets up the
' one connection that both buttons open and close around each query. Each click rebuilds the
' shared sql, cmd and adp fields and replaces the grid's data with a new table.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Inventory_Item_Details

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Inventory_Item_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations((Me))

        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, not by key, so
        ' reordering that section changes the database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Sales_Click(sender As Object, e As EventArgs) Handles B_Sales.Click

        ' Only rows not flagged deleted count, and the range runs from midnight of the From date
        ' to 11:59:59 PM of the To date, so equal dates give that whole day.
        sql = " SELECT  S.Name,ISD.Entry_Date, ISD.Barcode, ISD.Description, ISD.Carat, ISD.Cut,
ISD.Clarity, ISD.Color, ISD.Stones, ISD.Stone_Type, ISD.Dimensions, ISD.Certificate_Number, 
ISD.Purchase_Carat, ISD.Total_Cost, 
                  ISD.Selling_Carat, ISD.Total_Selling
                FROM     Inventory_Stone_Details ISD, Suppliers S
                where ISD.delete_Flag ='0' and S.ID = ISD.S_ID
                and ISD.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        ' The supplier filter is added only when the box has text, and it matches any name
        ' containing that text because the value is wrapped in %.
        If T_Supplier.Text <> "" Then
            sql &= " and S.Name like @Supplier "
        End If

        cmd = New SqlCommand(sql, con)
        If T_Supplier.Text <> "" Then
            cmd.Parameters.AddWithValue("@Supplier", "%" & T_Supplier.Text & "%")
        End If
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        con.Open()
        ' Finally closes the connection even when the query throws, so a later click can open it
        ' again.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        sql = " SELECT  S.Name, ISD.Entry_Date,  ISD.Barcode, ISD.Description,  
            ISD.Service_Type,   ISD.Stones, ISD.Price_Per_Stone, ISD.Total_Cost, ISD.Notes
                FROM     Inventory_Service_Details ISD, Suppliers S
                    where ISD.delete_Flag ='0' and S.ID =ISD.S_ID 
                and ISD.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        ' The service and supplier filters are independent, and with both filled a row must match
        ' both.
        If T_Service.Text <> "" Then
            sql &= " and ISD.Service_Type like @Service "
        End If
        If T_Supplier.Text <> "" Then
            sql &= " and S.Name like @Supplier "
        End If

        cmd = New SqlCommand(sql, con)
        If T_Service.Text <> "" Then
            cmd.Parameters.AddWithValue("@Service", "%" & T_Service.Text & "%")
        End If
        If T_Supplier.Text <> "" Then
            cmd.Parameters.AddWithValue("@Supplier", "%" & T_Supplier.Text & "%")
        End If
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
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
