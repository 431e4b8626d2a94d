' Finds orders with status '1' that were deleted by SYSADMIN within a date range and still have
' detail lines, shows a chosen order's lines, and restores an order to a client. Button2 fills the
' grid DG, a content click in DG loads DG_Details from the selected row, and Button1 updates the
' selected order and then reruns the search. The Load handler must run first, because it creates
' the shared connection con that every handler reuses.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Retrieve_Deleted_Orders
    Dim sql As String
    Dim con, Con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Public, so it can be set from outside the form; Button1 refuses to restore while it is empty
    ''' and clears it after each restore.
    ''' </summary>
    Public C_ID As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The correlated count keeps only orders with at least one Order_Details row matching on
        ' day, day order ID, O_ID, Counter and date (O_Date against Entry_Date).
        sql = " Select O.ID,  O.Operation_Day, O.Operation_Day_Order_ID,O.O_ID,O.Counter,
                O.O_Date, O.O_Status, O.Subtotal, O.Discount, O.Total,  O.C_ID, 
                  O.Modified_By, O.Counter,O.Employee, O.warehouse
                    from Order_Main O where O.O_Status='1' and O.delete_by = 'SYSADMIN' 
                    and O.O_Date >= @From_Date and O.O_Date < @To_Date
                and 0 < (select Count(*) from Order_Details od 
                            where O.Operation_Day =od.Operation_Day and
                                O.Operation_Day_Order_ID = Od.Operation_Day_Order_ID and 
                                O.O_ID = Od.O_ID and 
                                O.Counter =Od.Counter and
                                o.O_Date=od.Entry_Date )"
        sql = sql & " order by O.id desc"
        cmd = New SqlCommand(sql, con)
        ' Only the date part is used, so the range starts at midnight of the From day.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        ' The upper bound is the start of the day after To, so the whole of the To day is included.
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.AddDays(1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        sql = "SELECT  ID, Stock_ID, Entry_Date,Barcode, Description, Price, Qty,Total_Price, Item_Discount, Final_Price,Model
                FROM     Order_Details 
                Where 

 Operation_Day =@Operation_Day
 and  Operation_Day_Order_ID =@Operation_Day_Order_ID 
 and O_ID=@O_ID  
 and  Counter =@Counter 
 and Entry_Date=@Entry_Date "
        sql = sql & " order by id desc"

        cmd = New SqlCommand(sql, con)
        ' Key values are read by fixed column position from the first selected row, so a row must
        ' be selected, and reordering the grid's columns changes which values are matched.
        cmd.Parameters.AddWithValue("@Operation_Day", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString())
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", DG.Item(3, DG.SelectedRows(0).Index).Value.ToString())
        cmd.Parameters.AddWithValue("@O_ID", DG.Item(4, DG.SelectedRows(0).Index).Value.ToString())
        cmd.Parameters.AddWithValue("@Counter", DG.Item(5, DG.SelectedRows(0).Index).Value.ToString())
        cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(6, DG.SelectedRows(0).Index).Value.ToString())
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Details.DataSource = dt
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Load_Client.Click
        Frm_LookUp.Receiver = "Sales Restore"
        ' Show is non-modal, so this handler returns without waiting for a client to be chosen.
        Frm_LookUp.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory")
            Exit Sub
        End If

        ' With no selected row there is nothing to restore, so it exits without a message.
        If DG.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        ' It assigns the chosen client and sets Delete_Flag and O_Status to '0', targeting the one
        ' order whose id comes from column 1 of the selected row.
        sql = " Update Order_Main Set C_ID=@C_ID, Delete_Flag='0', O_Status='0' where id=@ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Order Restored, Check your open orders")
        ' Reruns the search with the current dates, so the restored order, whose status is now
        ' '0', drops out of the list.
        Button2_Click(Nothing, Nothing)
        C_ID = ""
        T_Client_Name.Text = "Select your client"
    End Sub

    Private Sub Frm_Operations_Retrieve_Deleted_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken by position as the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub
End Class
