' Fills drop-down lists of active suppliers, service types and users, then on request lists
' finished jobs whose start date falls in a chosen range, with totals of cost, selling price,
' their difference and weight lost. Choosing a supplier turns its name into an ID kept in S_ID.
' That ID and the service-type text decide which optional filters B_Load_Click adds. All handlers
' share one connection, command and adapter, opening and closing the connection around each query.
' The connection is built in the Load handler, so every other handler relies on the form having
' loaded first.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Repairs_Services_Details
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public Frm As String
    ''' <summary>
    ''' Holds the chosen supplier's ID. An empty string means no supplier filter. Both supplier
    ''' handlers set it.
    ''' </summary>
    Public S_ID As String

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Repairs_Services_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry by position, not by key, so the order of entries in
        ' the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        'FILL THE SUPPLIER 
        '=====================================
        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_DROP serves as a staging grid; the combo items are read back from the grid's cells,
        ' not from the DataTable.
        DG_DROP.DataSource = dt
        Try
            Dim i = 0
            ' The check comes after each add, so filling stops once i reaches Rows.Count - 1 and
            ' the grid's last row is not added. Any read error, such as on an empty result, ends
            ' the filling silently through the empty Catch.
            Do
                CB_Supplier.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
        '=====================================================

        'FILL THE TYPE OF SERVICES
        '=====================================
        Try
            CB_Type_Of_Service.Items.Clear()
            ' Merges service types from setup with active repair descriptions. DISTINCT keeps a
            ' name found in both lists only once, so "Polish" in each table yields one item.
            sql = " Select Distinct(Temp.Service_Type)_ from (
select Type_Service  as [Service_Type] 
FROM Setup_Type_Service 
Union all
select description from SETUP_DESCRIPTION_REPAIRS where Delete_Flag='0'
) as temp
order by Temp.Service_Type asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        Try
            Dim i = 0
            Do
                CB_Type_Of_Service.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try
        Catch
            ' Runs if the merged query fails anywhere. It closes the connection if it is still
            ' open, then rebuilds the list from Setup_Type_Service alone.
            Try : con.Close() : Catch : End Try
            CB_Type_Of_Service.Items.Clear()
            sql = " Select Distinct(Temp.Service_Type)_ from (
select Type_Service  as [Service_Type] 
FROM Setup_Type_Service 

) as temp
order by Temp.Service_Type asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            Try
                Dim i = 0
                Do
                    CB_Type_Of_Service.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                    i += 1
                Loop Until i = DG_Temp.Rows.Count - 1
            Catch
            End Try
        End Try
        '======================================


        'FILL THE EMPLOYEE
        '=====================================
        CB_EMPLOYEE.Items.Clear()
        sql = " select User_Name  FROM Users  where delete_flag='0' order by User_Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        ' Rebinding replaces the supplier rows in the staging grid; the supplier combo already
        ' holds its copies, so nothing is lost.
        DG_DROP.DataSource = dt2
        Try
            Dim i = 0
            Do
                CB_EMPLOYEE.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
        '=====================================================
    End Sub

    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            ' Turns the selected name into the supplier's ID.
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            ' If several active suppliers share a name, only the first returned ID is kept.
            S_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            con.Close()
            ' Clearing the text raises TextChanged, which repeats the lookup with an empty name
            ' and leaves S_ID empty.
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        sql = "select S.Name, Type_Service,Product,Description, Start_Date,Weight_Before, Status, Weight_After, Loss,
                Supplier_Usd, Supplier_Gold, Item_Cost_Price,Item_Selling_Price, Finish_Date
          from Product_Details P, Suppliers S where  S.ID = p.S_ID and P.Status = 'Finished'
                           and  p.delete_flag='0'  and p.Start_date between @From and @To "
        ' Optional filters are appended only when set. Their parameters are added under the same
        ' conditions further down, so every placeholder in the text has a value.
        If S_ID <> "" Then
            sql = sql & " and S.ID=@S_ID "
        End If
        If CB_Type_Of_Service.Text <> "" Then
            sql = sql & " and Type_Service =@Type_Service "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' The dates are sent as dates, not as text. The end time makes the last day count up to
        ' its final second.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        If S_ID <> "" Then
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
        End If
        If CB_Type_Of_Service.Text <> "" Then
            cmd.Parameters.AddWithValue("@Type_Service", CB_Type_Of_Service.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Finally closes the connection even when the query fails; the exception still reaches the
        ' caller.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

        ' Sums over exactly the same filters as the list above, so the totals match the grid. The
        ' third column adds each row's selling minus cost, e.g. cost 100 and selling 150 give 50.
        ' The fourth adds weight before minus weight after.
        sql = "select Sum (Item_Cost_Price) ,Sum (Item_Selling_Price) , Sum (Item_Selling_Price  - Item_Cost_Price ) ,sum(weight_Before-weight_After) from Product_Details P, Suppliers S where  S.ID = p.S_ID and P.Status = 'Finished'
                           and  p.delete_flag='0' and p.Start_date between @From and @To "
        If S_ID <> "" Then
            sql = sql & " and S.ID=@S_ID "
        End If
        If CB_Type_Of_Service.Text <> "" Then
            sql = sql & " and Type_Service =@Type_Service "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        If S_ID <> "" Then
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
        End If
        If CB_Type_Of_Service.Text <> "" Then
            cmd.Parameters.AddWithValue("@Type_Service", CB_Type_Of_Service.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
        Finally
            con.Close()
        End Try
        ' If reading the result row fails, the empty Catch leaves the boxes as they were.
        Try
            ' With no matching rows the sums are NULL and the boxes are shown empty.
            T_Total_Cost.Text = dt1.Rows(0).ItemArray(0).ToString
            T_Total_Selling.Text = dt1.Rows(0).ItemArray(1).ToString
            T_Total_Revenue.Text = dt1.Rows(0).ItemArray(2).ToString
            T_Total_Loss.Text = dt1.Rows(0).ItemArray(3).ToString
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Fires on every keystroke and on any change made in code. A name with no active match lands
    ''' in the Catch, which clears S_ID so the supplier filter is dropped. Unlike
    ''' SelectedIndexChanged, it leaves the typed text in place.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            S_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            con.Close()
            S_ID = ""
        End Try
    End Sub
End Class
