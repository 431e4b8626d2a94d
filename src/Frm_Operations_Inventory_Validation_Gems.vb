' Looks up a barcode entered with the Search button or Enter. A successful search fills the
' description, prefills the count boxes with the stock figures and keeps the category and
' warehouse in fields. Validate then records the count and subtracts it from stock with one reused
' command, and the grid of earlier counts is reloaded. Validate does nothing until a search has
' succeeded, because it checks the description label that only a successful search fills.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Gems inventory validation: the stones and carats counted for a barcode are recorded in
''' Inventory_Validation_Gems and taken off Stones_Inventory.Stones_Qty_Inv and Carat_Inv, which the
''' gems validation reset (Frm_Main) puts back and Frm_Operations_Inventory_Validation_Report_Gems lists.
''' </summary>
Public Class Frm_Operations_Inventory_Validation_Gems
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Set only by a successful search and read by Validate, so they describe the last item found.
    ''' </summary>
    Dim Category, Warehouse As String

    Private Sub Frm_Operations_Inventory_Validation_Gems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Load_Grid()
    End Sub

    Function Get_Table(ByVal query As String) As DataTable
        cmd = New SqlCommand(query, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text.Trim)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        Return dt
    End Function

    Sub Load_Grid()
        DG.DataSource = Get_Table(" select Entry_Date, Barcode, Category, Qty, Carat, Warehouse from Inventory_Validation_Gems
                where Delete_Flag=0 order by Entry_Date desc ")
        L_Count.Text = "Validated: " & DG.Rows.Count
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        Dim dt As DataTable = Get_Table(" select Category, Description, Stones_Qty_Inv, Carat_Inv, Warehouse from Stones_Inventory
                where Barcode=@Barcode and Delete_Flag='0' ")
        ' An unknown barcode clears the description, which keeps Validate from running.
        If dt.Rows.Count = 0 Then
            LocalizedMsgBox("Item not found: " & T_Barcode.Text)
            L_Description.Text = ""
            Exit Sub
        End If
        Category = dt.Rows(0)("Category").ToString
        Warehouse = dt.Rows(0)("Warehouse").ToString
        L_Description.Text = Category & " - " & dt.Rows(0)("Description").ToString
        T_Qty.Text = dt.Rows(0)("Stones_Qty_Inv").ToString
        T_Carat.Text = dt.Rows(0)("Carat_Inv").ToString
        T_Qty.Focus()
    End Sub

    Private Sub T_Barcode_KeyDown(sender As Object, e As KeyEventArgs) Handles T_Barcode.KeyDown
        If e.KeyCode = Keys.Enter Then B_Search_Click(Nothing, Nothing)
    End Sub

    Private Sub B_Validate_Click(sender As Object, e As EventArgs) Handles B_Validate.Click
        ' An empty description means no item has been found since the last save.
        If L_Description.Text = "" Then Exit Sub
        If Not IsNumeric(T_Qty.Text) Or Not IsNumeric(T_Carat.Text) Then
            LocalizedMsgBox("Qty and Carat must be numbers")
            Exit Sub
        End If
        sql = "insert into Inventory_Validation_Gems (Barcode, Category, Qty, Carat, Warehouse, Entry_Date, Delete_Flag)
                values (@Barcode, @Category, @Qty, @Carat, @Warehouse, @Entry_Date, 0)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text.Trim)
        cmd.Parameters.AddWithValue("@Category", Category)
        cmd.Parameters.AddWithValue("@Qty", CDbl(T_Qty.Text))
        cmd.Parameters.AddWithValue("@Carat", CDbl(T_Carat.Text))
        cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.DateTime).Value = Now
        con.Open()
        cmd.ExecuteNonQuery()
        ' Reuses the insert's command and parameters, so the same barcode, qty and carat are
        ' subtracted. Example: stock of 10 stones and 5.0 carats with a count of 3 and 1.2 leaves
        ' 7 and 3.8.
        cmd.CommandText = "Update Stones_Inventory set Stones_Qty_Inv = Stones_Qty_Inv - @Qty, Carat_Inv = Carat_Inv - @Carat
                where Barcode=@Barcode and Delete_Flag='0'"
        cmd.ExecuteNonQuery()
        con.Close()
        ' Clearing the description forces a new search before the next validation.
        L_Description.Text = ""
        T_Qty.Clear()
        T_Carat.Clear()
        T_Barcode.Clear()
        T_Barcode.Focus()
        Load_Grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
