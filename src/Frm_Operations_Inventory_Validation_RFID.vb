' Saves each tag in the text box once, for the chosen warehouse and location, by copying its
' Inventory row with a quantity of 1. After saving, the remaining list is rebuilt from the
' in-stock pieces of that warehouse that have no live validation row. That query text is kept in
' Public_SQL so the print form runs what the grid shows.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' RFID inventory validation: the tags the reader typed (one barcode a line) are recorded in
''' Inventory_Validation_RFID; Remaining Items lists the pieces of the warehouse not read yet, and
''' Print hands that query (Public_SQL) to Frm_Print_Remaining_Items_Reportvb.
''' </summary>
Public Class Frm_Operations_Inventory_Validation_RFID
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Public_SQL As String

    Private Sub Frm_Operations_Inventory_Validation_RFID_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' The union adds a blank choice, so a count can be saved with no location.
        CB_Location.DataSource = Get_Table(" select '' as Location union all select Location FROM Setup_Location where Delete_Flag='0' order by Location asc ")
        CB_Location.DisplayMember = "Location"
        CB_Warehouse.DataSource = Get_Table(" select Warehouse FROM Setup_Warehouses where Delete_Flag='0' order by ID asc ")
        CB_Warehouse.DisplayMember = "Warehouse"
        CB_Warehouse.Text = Frm_Main.Default_Warehouse
    End Sub

    Function Get_Table(ByVal query As String) As DataTable
        cmd = New SqlCommand(query, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        Return dt
    End Function

    Private Sub B_Validate_Click(sender As Object, e As EventArgs) Handles B_Validate.Click
        Dim Count As Integer = 0
        ' Copies from Inventory only when the barcode is live in the selected warehouse and has no
        ' live validation there yet, so unknown or repeated tags insert nothing.
        sql = "insert into Inventory_Validation_RFID (Barcode, Category, Qty, Location, Warehouse, Entry_Date, Delete_Flag, Import_Date, Import_User, Import_Counter_Name)
                select Barcode, Category, 1, @Location, Warehouse, @Entry_Date, 0, @Entry_Date, @User, @Counter from Inventory
                where Barcode=@Barcode and Warehouse=@Warehouse and Delete_Flag='0' and Barcode not in
                (select Barcode from Inventory_Validation_RFID where Delete_Flag=0 and Warehouse=@Warehouse)"
        con.Open()
        ' Lines are trimmed, blanks dropped and repeats removed before any insert. Example: "A1",
        ' " A1 ", "" and "B2" give two commands, for A1 and B2.
        For Each Tag As String In T_Tags.Lines.Select(Function(x) x.Trim).Where(Function(x) x <> "").Distinct
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", Tag)
            cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.DateTime).Value = Now
            cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
            ' ExecuteNonQuery returns 1 for an inserted tag and 0 for a skipped one, so Count is
            ' the number of new validations. If B2 above was already read, the message says 1.
            Count += cmd.ExecuteNonQuery()
        Next
        con.Close()
        T_Tags.Clear()
        LocalizedMsgBox(Count & " items validated", MsgBoxStyle.Information, "")
        B_Remaining_Click(Nothing, Nothing)
    End Sub

    Private Sub B_Remaining_Click(sender As Object, e As EventArgs) Handles B_Remaining.Click
        ' Frm_Print_Remaining_Items_Reportvb runs Public_SQL as it is, so the warehouse is written
        ' into the text (quotes doubled); columns as in Frm_Operations_Inventory_Validation_Report.
        Dim Warehouse As String = "'" & CB_Warehouse.Text.Replace("'", "''") & "'"
        ' Qty_Remaining and Qty in Stock both come from Qty, and Qty_Validated is always 0, since
        ' every listed piece is unread.
        Public_SQL = " Select Barcode, External_Ref_Number, Category, Description, Qty as [Qty_Remaining], 0 as [Qty_Validated],
                Qty as [Qty in Stock], G_Weight_Gold, T_Total_Selling, Inventory_Type " & If(CB_SHOW_IMAGES.Checked, ", Image_DB ", "") & "
                From Inventory Where Delete_Flag='0' and Qty > 0 and Warehouse=" & Warehouse & "
                and Barcode not in (select Barcode from Inventory_Validation_RFID where Delete_Flag=0 and Warehouse=" & Warehouse & ")
                Order By Barcode asc"
        DG.DataSource = Get_Table(Public_SQL)
        ' The image column exists only when Show Images is checked. It stays in the data for the
        ' report but is hidden in the grid.
        If DG.Columns.Contains("Image_DB") Then DG.Columns("Image_DB").Visible = False
        L_Count.Text = "Remaining: " & DG.Rows.Count
    End Sub

    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        ' Rebuilds Public_SQL first, so the report uses the current warehouse and image choice.
        B_Remaining_Click(Nothing, Nothing)
        Frm_Print_Remaining_Items_Reportvb.receiver = "RFID"
        Frm_Print_Remaining_Items_Reportvb.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
