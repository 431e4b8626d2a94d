Imports System.Data.SqlClient
Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a comma separated file whose first line names the columns; short lines are padded
    ''' with empty fields and extra fields are dropped.
    ''' </summary>
    Private Function Read_CSV(Path As String) As DataTable
        Dim dt As New DataTable
        Using reader As New System.IO.StreamReader(Path)
            For Each h As String In reader.ReadLine().Split(","c)
                dt.Columns.Add(h.Trim)
            Next
            While Not reader.EndOfStream
                Dim f As String() = reader.ReadLine().Split(","c)
                If f.Length = 1 AndAlso f(0).Trim = "" Then Continue While
                Dim r As DataRow = dt.NewRow()
                For c As Integer = 0 To Math.Min(f.Length, dt.Columns.Count) - 1
                    r(c) = f(c).Trim
                Next
                dt.Rows.Add(r)
            End While
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Loads the diamond item file in T_Directory into DG, its columns in the order
    ''' Save_Diamond_Stock_Old reads them.
    ''' </summary>
    Sub Import_Diamond_CSV()
        DG.DataSource = Read_CSV(T_Directory.Text)
    End Sub

    ''' <summary>
    ''' Points Shape_Directory at the picture of the row's cut in
    ''' the Gem_Shapes folder (Other.png for a cut with no picture).
    ''' </summary>
    Sub Shape_Trigger()
        Dim Shape As String
        Select Case Cut
            Case "Round", "Round Brilliant" : Shape = "Round"
            Case "Asshcer Sq.Emerald" : Shape = "Asscher_Sq_Emerald"
            Case "Cushion(All)" : Shape = "Cushion_ALL"
            Case "Princess", "Emerald", "Asscher", "Radiant", "Square Radiant", "Cushion Brilliant", "Cushion Modified", "Pear", "Oval", "Marquise", "Heart", "Tapered Baguette", "Baguette", "European Cut", "Old Miner", "Star", "Rose", "Half Moon", "Square", "Bullets", "Tapered Bullet", "Trapezoid", "Flanders", "Briolette", "Pentagonal", "Hexagonal", "Octagonal", "Triangular", "Trilliant", "Calf", "Sheild", "Lozenge", "Kite"
                Shape = Cut.Replace(" ", "_")
            Case Else : Shape = "Other"
        End Select
        Shape_Directory = Frm_Main.Gem_Shapes & Shape & ".png"
    End Sub

    ' Inventory columns a gold file may fill by naming them in its first line.
    Private Shared ReadOnly Gold_Columns As String() = {"Description", "Qty", "G_Item_Type", "G_Stock_Type", "G_Weight_Gold", "G_Loss", "G_Size", "G_Color", "G_Labor_Cost_Fixed", "G_Labor_Cost_Price", "G_Labor_Selling_Fixed", "G_Labor_Selling_Price", "G_Set_Pieces", "T_Total_Cost", "T_Total_Selling", "T_Profit_Percentage", "Fixed_Cost_Price", "Fixed_Selling_Price", "Origin", "Location", "Collection", "External_Ref_Number", "Remarks"}

    ''' <summary>
    ''' Adds every row of the gold file in DG to Inventory as a gold item of supplier S_ID in the
    ''' chosen warehouse, as Inventory New takes one in (a Purchase Order item whose blank margin is
    ''' 1 in Multiplier mode, 0 otherwise), so that Sales New sells it by weight. The category is the
    ''' third field; each item gets the next reference and barcode of its category prefix.
    ''' </summary>
    Sub Save_Gold_Stock()
        If S_ID = "" Or DG.DataSource Is Nothing Then
            LocalizedMsgBox("Supplier and file are mandatory")
            Exit Sub
        End If
        Dim dt As DataTable = CType(DG.DataSource, DataTable)
        Dim cols As New List(Of String)
        For Each c As DataColumn In dt.Columns
            Dim n As String = Array.Find(Gold_Columns, Function(x) String.Equals(x, c.ColumnName, StringComparison.OrdinalIgnoreCase))
            If n IsNot Nothing Then cols.Add(n)
        Next
        ' The columns a file leaves out that Inventory New always stores: its labour cost, fixed labour and cost flags.
        Dim Defaults As New Dictionary(Of String, String) From {{"G_Labor_Cost_Price", "0"}, {"G_Labor_Cost_Fixed", "0"}, {"G_Labor_Selling_Fixed", "0"}, {"Fixed_Cost_Price", "0"},
            {"Secondary_Currency_Flag", If(Frm_Main.Inventory_PO_Secondary_Currency = "1" AndAlso Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1", "1", "0")}}
        cols.AddRange(Defaults.Keys.Except(cols).ToList())
        Entry_Date = Now
        For Each r As DataRow In dt.Rows
            cmd = New SqlCommand("Select ID,Prefix FROM Setup_Category where Category=@Category and delete_flag='0'", con)
            cmd.Parameters.AddWithValue("@Category", r(2).ToString)
            Dim ct As New DataTable
            adp = New SqlDataAdapter(cmd)
            adp.Fill(ct)
            If ct.Rows.Count = 0 Then Continue For
            Dim Prefix As String = ct.Rows(0)("Prefix").ToString
            cmd = New SqlCommand("select Max(Ref_Number) FROM Inventory where Prefix=@Prefix", con)
            cmd.Parameters.AddWithValue("@Prefix", Prefix)
            con.Open()
            Dim Ref As Integer = CInt(Val(cmd.ExecuteScalar().ToString)) + 1
            con.Close()
            If Ref < 101 Then Ref = 101
            sql = "Insert into Inventory (S_ID,Entry_Date,Prefix,Ref_Number,Barcode,CT_ID,Category,Inventory_Type,Delete_Flag,Warehouse,G_Margin_Profit" & String.Concat(cols.Select(Function(c) "," & c)) &
                ") values (@S_ID,@Entry_Date,@Prefix,@Ref_Number,@Barcode,@CT_ID,@Category,'Purchase Order','0',@Warehouse,@G_Margin_Profit" & String.Concat(cols.Select(Function(c) ",@" & c)) & ")"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Prefix", Prefix)
            cmd.Parameters.AddWithValue("@Ref_Number", CStr(Ref))
            cmd.Parameters.AddWithValue("@Barcode", Prefix & Ref)
            cmd.Parameters.AddWithValue("@CT_ID", ct.Rows(0)("ID").ToString)
            cmd.Parameters.AddWithValue("@Category", r(2).ToString)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@G_Margin_Profit", If(Frm_Main.Conf_Margin_Profit.Trim = "Multiplier", "1", "0"))
            For Each c As String In cols
                cmd.Parameters.AddWithValue("@" & c, If(dt.Columns.Contains(c), r(c).ToString, Defaults(c)))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Next
        LocalizedMsgBox("Gold Stock Imported Successfully", MsgBoxStyle.Information)
        DG.DataSource = Nothing
    End Sub

    Private Sub BP_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Supplier Gold Bulk Import"
        Frm_LookUp.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then T_IMAGES_DIRECTORY.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub B_Migration_Save_Click(sender As Object, e As EventArgs) Handles B_Migration_Save.Click
        SaveStock()
    End Sub

    ''' <summary>
    ''' Picks a gems file and loads it into DG by its column names, ready for B_Save_Gems.
    ''' </summary>
    Private Sub B_Import_Gems_File_Click(sender As Object, e As EventArgs) Handles B_Import_Gems_File.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        T_Directory.Text = OpenFileDialog1.FileName
        T_File_Name.Text = OpenFileDialog1.SafeFileName
        DG.DataSource = Read_CSV(T_Directory.Text)
    End Sub
End Class
