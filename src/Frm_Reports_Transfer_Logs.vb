' Shows a searchable report of branch transfer logs and opens printing for one transfer or for all
' of them. On load it creates the shared connection from the first appSettings entry and fills
' both warehouse combo boxes. The search button builds a SELECT against either the diamond log
' table or the gems log table, adds one condition per filled-in filter, and binds the result to
' the grid. Clicking a grid cell or checking Print All shows the print panel, whose buttons pass a
' REF# or ALL to one of two print forms, chosen by a main-form setting. Load must run before any
' search because it is the only place the connection is created.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Transfer_Logs
    Dim sql As String
    Public SQLREPORT As String
    ''' <summary>
    ''' Created once in Load and shared by the warehouse lookup and every search; each query opens
    ''' it and then closes it again.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Currency As String
    Public Equivalent_LBP As String
    Public Receiver As String
    Public Email As String
    Public Cost_Price As String
    Public Inventory_ID_Source As String
    Public Inventory_ID_Target As String

    Private currencies As New List(Of CurrencyInfo)

    Dim T_ID As String
    Dim Barcode As String
    Dim Warehouse As String
    Dim Weight As String
    Dim Quantity As String
    Dim Description As String
    ''' <summary>
    ''' Reused by every search, so the grid always shows only the latest result.
    ''' </summary>
    Dim ds As New DataTable
    Dim Count As Integer
    Dim Target_Qty_Pending_In_Stock As String
    Dim Target_Weight_Pending_In_Stock As String
    Dim OD_ID As String
    Dim R_ID As String
    Dim Item_Type As String
    Dim Check_Trigger As String
    Dim Check_Stop_Discount As String
    Dim Carat As String
    Dim Inventory_Type As String
    Dim Qty As String
    Dim Qty_Stock As String
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String

    Dim Stock_ID As Integer
    Dim save As Integer
    Dim Skip_Close_Confirmation As Integer

    Dim W_Qty_In_Stock As String
    Dim W_Stock_ID As String
    Dim W_Weight_In_Stock As String
    Dim Counter As String

    Private Sub B_SEARCH_Click(sender As Object, e As EventArgs) Handles B_SEARCH.Click

        ' The Diamond option reads Transfer_Branch_Log, with weight, quantity and an
        ' External_Ref_Number taken from the first Inventory row that has the same barcode. Any
        ' other choice reads Transfer_Branch_Log_Gems, with carat and stone quantity. In both
        ' queries the Approval_Required codes 2, 1 and 999 get their own status text, and every
        ' other code shows as RECEIVED NO APPROVAL.
        If RB_Inventory_Type_Diamond.Checked = True Then

            ' The where 1=1 lets each filter below add its own " and ..." without checking whether
            ' it is the first condition.
            sql = " Select TO_ID as [REF#],Transferred_by,Entry_Date AS [Transfer Date],Source, 
                Target, Barcode,
            (select Top 1 External_Ref_Number from Inventory where Barcode=Transfer_Branch_Log.Barcode) as [External_Ref_Number],
                    Description,  Weight, QTY, 
                    case Approval_Required when '2' then 'RECEIVED WITH APPROVAL' when '1' then 'APPROVAL REQUIRED' when '999' then 'PRODUCTION REVOKE' ELSE 'RECEIVED NO APPROVAL' END as [STATUS],
                    Received_By, Received_Date  AS [Received Date]
                    From  Transfer_Branch_Log where 1=1 "
        Else
            sql = " Select TO_ID as [REF#],Transferred_by,Entry_Date AS [Transfer Date],Source, 
                Target, Barcode, Description,  Carat, Stones_QTY, 
                    case Approval_Required when '2' then 'RECEIVED WITH APPROVAL' when '1' then 'APPROVAL REQUIRED' when '999' then 'PRODUCTION REVOKE' ELSE 'RECEIVED NO APPROVAL' END as [STATUS],
                    Received_By, Received_Date  AS [Received Date]
                    From  Transfer_Branch_Log_Gems where 1=1 "
        End If

        ' An empty box adds no condition. Doubling each single quote keeps the typed text inside
        ' the SQL literal, so a value such as O'Neil is sent as O''Neil.
        If CB_Warehouse_Source.Text <> "" Then
            sql = sql & " and Source ='" & CB_Warehouse_Source.Text.Replace("'", "''") & "' "
        End If
        If T_Barcode.Text <> "" Then
            sql = sql & " and Barcode ='" & T_Barcode.Text.Replace("'", "''") & "' "
        End If
        If CB_Warehouse_Target.Text <> "" Then
            sql = sql & " and Target ='" & CB_Warehouse_Target.Text.Replace("'", "''") & "' "
        End If
        If T_TO_ID.Text <> "" Then
            sql = sql & " and TO_ID ='" & T_TO_ID.Text.Replace("'", "''") & "' "
        End If

        If CB_ALL_DATES.Checked = False Then
            ' The dates go to SQL Server as ISO 8601 text (yyyy-MM-ddThh:mm:ss), which the server reads
            ' the same way under any date setting. T00:00:00 and T23:59:59 make
            ' both end days count in full.
            sql = sql & "  and entry_date between '" & DTP_From.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T00:00:00' and '" & DTP_TO.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T23:59:59' "
        End If

        ' Only these three texts add a condition. Any other text, including PRODUCTION REVOKE,
        ' leaves the status unfiltered.
        If CB_STATUS.Text <> "" Then
            If CB_STATUS.Text = "APPROVAL REQUIRED" Then
                sql = sql & "  and Approval_Required ='1' "
            ElseIf CB_STATUS.Text = "RECEIVED NO APPROVAL" Then
                sql = sql & "  and Approval_Required ='0' "
            ElseIf CB_STATUS.Text = "RECEIVED WITH APPROVAL" Then
                sql = sql & "  and Approval_Required ='2' "
            End If

        End If

        ' The % on both sides matches any name that contains the typed text anywhere, not just
        ' names equal to it.
        If T_RECEIVED_BY.Text <> "" Then
            sql = sql & " and Received_By  Like '%" & T_RECEIVED_BY.Text.Replace("'", "''") & "%' "
        End If

        If T_TRANSFER_BY.Text <> "" Then
            sql = sql & " and Transferred_By  Like '%" & T_TRANSFER_BY.Text.Replace("'", "''") & "%' "
        End If


        ' Keeps the final query text in the public SQLREPORT field after every search.
        SQLREPORT = sql

        ' Clear removes the rows and Columns.Clear the columns, so a search of the other type
        ' starts from an empty schema.
        ds.Clear()
        ds.Columns.Clear()
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Try
            ' The Finally closes the connection even when the query throws, and the exception
            ' still reaches the caller.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try

        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(ds)


    End Sub

    Private Sub CB_Print_All_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Print_All.CheckedChanged
        ' Checking only ever shows the panel; unchecking does not hide it again.
        If CB_Print_All.Checked = True Then
            P_PRINT.Visible = True
        End If
    End Sub

    Private Sub CB_Warehouse_Source_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Source.SelectedIndexChanged

    End Sub

    Private Sub CB_Warehouse_Target_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Target.SelectedIndexChanged

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' When Dynamic_Print_Layouts is "1", the template comes from the radio buttons. If neither
        ' of them is checked, receiver keeps whatever value it last held. TO_ID "ALL" asks the
        ' print form for every transfer instead of a single REF#.
        If Frm_Main.Dynamic_Print_Layouts = "1" Then
            If CR_TEMPLATE2.Checked Then
                Frm_Print_Transfer_Dynamic.receiver = "Template2"
            ElseIf CR_TEMPLATE3.Checked Then
                Frm_Print_Transfer_Dynamic.receiver = "Template3"
            End If
            Frm_Print_Transfer_Dynamic.Order_By = CB_Order_By.Text
            Frm_Print_Transfer_Dynamic.TO_ID = "ALL"
            Frm_Print_Transfer_Dynamic.Show()
        Else
            Frm_Print_Transfer_Branch.TO_ID = "ALL"
            Frm_Print_Transfer_Branch.Show()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If DG.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        If Frm_Main.Dynamic_Print_Layouts = "1" Then
            If CR_TEMPLATE2.Checked Then
                Frm_Print_Transfer_Dynamic.receiver = "Template2"
            ElseIf CR_TEMPLATE3.Checked Then
                Frm_Print_Transfer_Dynamic.receiver = "Template3"
            End If
            Frm_Print_Transfer_Dynamic.Order_By = CB_Order_By.Text
            ' Needs a selected row; without one nothing is printed. P_PRINT only appears after a grid
            ' cell click or a Print All check.
            Frm_Print_Transfer_Dynamic.TO_ID = DG.Item("REF#", DG.SelectedRows(0).Index).Value.ToString()
            Frm_Print_Transfer_Dynamic.Show()
        Else
            Frm_Print_Transfer_Branch.TO_ID = DG.Item("REF#", DG.SelectedRows(0).Index).Value.ToString()
            Frm_Print_Transfer_Branch.Show()
        End If

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on any cell's content is enough to show the print panel.
        P_PRINT.Visible = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Transfer_Logs_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Language, layout and hover translations are applied before the connection and the data
        ' are set up.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Counter = Frm_Main.Counter

        CB_Warehouse_Source.Items.Clear()
        CB_Warehouse_Target.Items.Clear()

        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds12 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds12)
        con.Close()
        ' The warehouse names go through the hidden grid DG_DROP before they reach the combo
        ' boxes.
        DG_DROP.DataSource = ds12
        Try
            Dim k As Int32 = 0
            ' Each pass copies one name into both combo boxes and stops once k reaches the grid's
            ' row count minus one. For example, with 4 grid rows, k takes the values 0, 1 and 2,
            ' so three names are added. Any exception raised while reading a cell ends the fill
            ' without a message.
            Do
                CB_Warehouse_Source.Items.Add(DG_DROP.Item(0, k).Value.ToString)
                CB_Warehouse_Target.Items.Add(DG_DROP.Item(0, k).Value.ToString)
                k = k + 1
            Loop Until k = DG_DROP.Rows.Count - 1
        Catch

        End Try
        ' With access OFF the date pickers cannot be changed, so a search uses whatever dates they
        ' already hold, or no date condition at all if All Dates is checked.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub


End Class
