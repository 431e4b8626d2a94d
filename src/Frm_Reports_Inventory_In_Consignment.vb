' Shows one client's pending consignment items in the grid DG. The form's Load event localizes the
' form and creates the connection, which the Load button later uses. The button builds a
' parameterized query over consignment headers, details, clients and per-barcode stone weights,
' optionally narrows it by barcode and description, and binds the result to DG.
Imports System.Data.SqlClient
Public Class Frm_Reports_Inventory_In_Consignment

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Receiver As String
    ''' <summary>
    ''' Set by the caller before loading; when Nothing, it is sent as an empty string and matches no
    ''' client ID.
    ''' </summary>
    Public C_ID As String

    Dim Barcode As String
    Dim Qty As String
    Dim Item_Discount As String
    Dim Final_Price As String

    Dim ID As String
    Dim Item_Type As String
    Dim Inventory_Type As String

    Dim Weight_Gold As String
    Dim Weight_Silver As String
    Dim Weight_Diamond_A As String
    Dim Weight_Diamond_B As String
    Dim Weight_OS As String

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        ' Final Price After Return prices only the returned quantity, less the percentage
        ' discount: for Price 100, qty_R 2 and Item_Discount 10, it gives 200 - 200*0.01*10 = 180.
        ' Cost multiplies unit cost by qty only for Piece items. In the subquery, blank carat
        ' values count as 0.
        sql = " Select od.Item_Type, od.Inventory_Type, od.Barcode, C.Name, o.I_ID As [Consignment#],
       O.O_Date as [Date], o.O_ID As [Order#], Description, Price, od.Qty, od.qty_R,
       od.total_Price, od.Item_Discount, od.Final_Price,
       ((Price * qty_R) - (Price * qty_R) * 0.01 * (Item_Discount)) As [Final Price After Return],
       Weight_Gold,
       CASE WHEN od.item_type = 'Piece' THEN (od.Cost_price * od.qty) ELSE od.cost_price END as [Cost],
       Stock_Type, Inventory_Type, Weight_Gold, Weight_Silver, Weight_Diamond_A as [Total_Stone_Weight], 
       COALESCE(Diamond_Weight, 0) As Diamond_Weight,
       COALESCE(Non_Diamond_Weight, 0) As Non_Diamond_Weight,o.Counter, o.Employee

From Consignment_Main O
Join Consignment_Details OD ON OD.Entry_Date = O.O_Date and OD.O_ID = O.O_ID
Join Clients C ON C.ID = O.C_ID
Left Join(
    --Subquery to get Diamond_Weight And Non_Diamond_Weight
    Select isd.Barcode,
           SUM(CASE WHEN isd.Stone_Type = 'White Diamond'
                    THEN CAST(ISNULL(NULLIF(isd.carat, ''), '0') AS FLOAT)
                    Else 0 End) As Diamond_Weight,
           SUM(CASE WHEN isd.Stone_Type <> 'White Diamond'
                    THEN CAST(ISNULL(NULLIF(isd.carat, ''), '0') AS FLOAT)
                    Else 0 End) As Non_Diamond_Weight
    From inventory_stone_details isd
    Where isd.delete_flag = '0'
    GROUP BY isd.Barcode
) AS StoneWeights ON StoneWeights.Barcode = OD.Barcode

WHERE od.Status = 'Pending'
  And C.ID = @C_ID
  And Od.Entry_Date BETWEEN @From_Date AND @To_Date
  And od.delete_Flag = '0' "

        ' Each optional filter is appended here and its parameter is added below under the same
        ' condition. Keep both in step, or the query names an undeclared parameter.
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If
        If T_Description_Filter.Text <> "" Then
            sql = sql & "  and description like '%' + @Description + '%'  "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = If(C_ID, "")
        cmd.Parameters.Add("@From_Date", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' BETWEEN is inclusive, so ending at 23:59:59 keeps the whole last day in range.
        cmd.Parameters.Add("@To_Date", SqlDbType.DateTime).Value = DTP_TO.Value.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
        If T_Barcode_Filter.Text <> "" Then
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode_Filter.Text
        End If
        If T_Description_Filter.Text <> "" Then
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Filter.Text
        End If
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim t As New DataTable()
        con.Open()
        ' Finally closes the connection even when the query throws.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(t)
        Finally
            con.Close()
        End Try
        DG.DataSource = t

        If DG.Rows.Count > 0 Then
            ' Clears the grid's default selection of the first row.
            DG.Rows(0).Selected = False
        End If
    End Sub

    Private Sub Frm_Reports_Inventory_In_Consignment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is the first appSettings entry by position, not by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

End Class
