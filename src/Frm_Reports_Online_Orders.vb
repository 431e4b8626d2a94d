' Queries online orders from SQL Server and shows the result in the single grid DG, in one of
' three views. Each button starts from a fixed SELECT, appends one condition per filled-in filter
' control, and then uses Add_Filter_Parameters, the connection created in Load, and the same
' clear, fill and bind steps. The order view lists orders with their client. The item view lists
' non-deleted order items with pictures. The summary view counts items per barcode. Load must run
' before any button, since it creates the connection.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Online_Orders
    Dim sql As String
    ''' <summary>
    ''' Created once in Load, then opened and closed around each query, so every button reuses it.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Reports_Online_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' Takes the first appSettings entry by position, so reordering the config entries changes
        ' which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


    End Sub

    ''' <summary>
    ''' Adds all six parameters every time, including ones whose condition was not appended to the
    ''' text. It must be called after cmd is replaced, or the parameters land on the previous
    ''' command.
    ''' </summary>
    Private Sub Add_Filter_Parameters()
        ' The dates go in as date values taken from the pickers,
        ' and the range runs from the start of From to 11:59:59 PM on To.
        cmd.Parameters.AddWithValue("@From", Me.DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", Me.DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        cmd.Parameters.AddWithValue("@Client", Me.T_Client.Text)
        cmd.Parameters.AddWithValue("@Order_ID", Me.T_Order_Number.Text)
        cmd.Parameters.AddWithValue("@Status", Me.CB_Status.Text)
        cmd.Parameters.AddWithValue("@Delivery_Company", Me.CB_DeliveredBy.Text)
    End Sub

    Private Sub B_Load_Order_Click(sender As Object, e As EventArgs) Handles B_Load_Order.Click

        ' "1=1" lets every optional filter start with "and". The comma join plus C.ID=O.C_ID drops
        ' orders that have no matching client.
        sql = "select   O.ID , O.C_ID,C.Name, O.Entry_Date as [Date],  O.Status, O.Total, O.Source, O.Delivery_Company, 
                 O.Payment_method, O.Package_Color, O.Remarks , O.Website_Order_Number
            from Online_Order_Main O, Clients C
     Where 1=1 and C.ID=O.C_ID "

        ' The date range applies only while the all-dates box is unchecked.
        If Me.CB_ALL_DATES.Checked = False Then
            sql &= " and  O.entry_date between @From and @To 
                  "
        End If

        If Me.T_Client.Text <> "" Then
            ' The client text is matched as a substring of either the name or the mobile. Any % or
            ' _ typed by the user still acts as a LIKE wildcard.
            sql &= " And  ( C.Name Like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%')   "

        End If
        If Me.T_Order_Number.Text <> "" Then
            sql &= "    and O.ID =@Order_ID  "

        End If

        ' An empty combo text means no status filter.
        If Me.CB_Status.Text <> "" Then
            sql &= "   and O.Status =@Status  "

        End If
        If Me.CB_DeliveredBy.Text <> "" Then
            sql &= "    and  O.Delivery_Company =@Delivery_Company  "

        End If


        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        dt.Clear()
        Me.DG.CancelEdit()
        ' Columns are cleared so that columns from a previous view, such as the picture column, do
        ' not linger.
        Me.DG.Columns.Clear()
        Me.DG.DataSource = Nothing
        Me.DG.Rows.Clear()
        ' The connection is opened outside Try, but the Finally block still closes it if the fill
        ' fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        Me.DG.DataSource = dt
        ' These lookups use the aliases in the SELECT, so renaming a selected column breaks them.
        Me.DG.Columns.Item("C_ID").Visible = False
        Me.DG.Columns.Item("Name").Width = 250
        Me.DG.Columns.Item("Date").Width = 150
        Me.DG.Columns.Item("Status").Width = 100
        Me.DG.Columns.Item("Total").Width = 100
        Me.DG.Columns.Item("Source").Width = 100
        Me.DG.Columns.Item("Delivery_Company").Width = 100
        Me.DG.Columns.Item("Payment_method").Width = 100
        Me.DG.Columns.Item("Package_Color").Width = 100
        Me.DG.Columns.Item("Remarks").Width = 250

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Delete_Flag='0' keeps only items not marked deleted. The three-way join gives one row
        ' per item.
        sql = "select   OD.Image_DB, O.ID ,C.Name, O.Entry_Date as [Date], OD.Barcode, OD.Item_Type, 
                  OD.Note, OD.Price, OD.Carat, OD.Color, OD.Size
            from Online_Order_Main O, Online_Order_Details OD, Clients C
     Where 1=1 and C.ID=O.C_ID and OD.O_ID=O.ID  and OD.Delete_Flag='0' "

        If Me.CB_ALL_DATES.Checked = False Then
            sql &= " and  O.entry_date between @From and @To 
                  "
        End If

        If Me.T_Client.Text <> "" Then
            sql &= " And  ( C.Name Like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%')   "

        End If
        If Me.T_Order_Number.Text <> "" Then
            sql &= "    and O.ID =@Order_ID  "

        End If

        If Me.CB_Status.Text <> "" Then
            sql &= "   and O.Status =@Status  "

        End If
        If Me.CB_DeliveredBy.Text <> "" Then
            sql &= "    and  O.Delivery_Company =@Delivery_Company  "

        End If


        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        dt.Clear()
        Me.DG.CancelEdit()
        Me.DG.Columns.Clear()
        Me.DG.DataSource = Nothing
        Me.DG.Rows.Clear()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        Me.DG.DataSource = dt
        ' Mono's grid makes no column for a byte() field (Windows makes an image column first): add it empty.
        Cls_Grid_Picture_Column.Add(Me.DG, "Image_DB")
        ' The cast assumes the column named Image_DB is an image column once the helper has run.
        CType(Me.DG.Columns.Item("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch


    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The CTE groups the filtered, non-deleted items by barcode and keeps each group's count
        ' and lowest ID. For example, a barcode on matching rows with IDs 7, 9 and 12 gives MinID
        ' 7 and Cnt 3. The filters go inside the CTE's WHERE, before its GROUP BY.
        sql = ";WITH CTE AS (
    SELECT 
        OD.Barcode, 
        MIN(OD.ID) AS MinID,
        COUNT(*) AS Cnt
    FROM 
        Online_Order_Details OD
        JOIN Online_Order_Main O ON OD.O_ID = O.ID
        JOIN Clients C ON C.ID = O.C_ID
    WHERE 
        OD.Delete_Flag = '0'"

        If Me.CB_ALL_DATES.Checked = False Then
            sql &= " and  O.entry_date between @From and @To 
                  "
        End If

        If Me.T_Client.Text <> "" Then
            sql &= " And  ( C.Name Like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%')   "

        End If
        If Me.T_Order_Number.Text <> "" Then
            sql &= "    and O.ID =@Order_ID  "

        End If

        If Me.CB_Status.Text <> "" Then
            sql &= "   and O.Status =@Status  "

        End If
        If Me.CB_DeliveredBy.Text <> "" Then
            sql &= "    and  O.Delivery_Company =@Delivery_Company  "

        End If

        ' The outer query takes the picture from the MinID row and groups on its bytes converted
        ' to VARBINARY(MAX). Because the CTE already has one row per barcode, SUM(CTE.Cnt) equals
        ' that barcode's count, so the earlier example shows Total Count 3.
        sql &= " GROUP BY 
        OD.Barcode
)
SELECT 
    CONVERT(VARBINARY(MAX), OD.Image_DB) AS Image, 
    OD.Barcode, 
    SUM(CTE.Cnt) AS [Total Count]
FROM 
    CTE
    JOIN Online_Order_Details OD ON CTE.MinID = OD.ID
GROUP BY 
    OD.Barcode, CONVERT(VARBINARY(MAX), OD.Image_DB)

 "
        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        dt.Clear()
        Me.DG.CancelEdit()
        Me.DG.Columns.Clear()
        Me.DG.DataSource = Nothing
        Me.DG.Rows.Clear()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        Me.DG.DataSource = dt
        ' Mono's grid makes no column for a byte() field (Windows makes an image column first): add it empty.
        Cls_Grid_Picture_Column.Add(Me.DG, "Image")
        ' "Image" is the alias given to the converted picture in the outer SELECT.
        CType(Me.DG.Columns.Item("Image"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch


    End Sub


End Class
