' Supports the production inventory form with three jobs: saving an item's image into a per-item
' folder, filling the form's drop-down lists from setup tables, and queuing a barcode label for
' printing. Each list is read through the shared sql, cmd, adp and con fields, bound briefly to
' the grid DG_Temp, and copied row by row into one or more combo boxes. Printing replaces the
' Z_Barcode row for the current Frm_Main.Counter, writes an entry to inventory_Audit_log, then
' hands off to the route named in Frm_Main.Barcode_Print_From. The queued row also carries a hex
' form of Line1 built by StringToHex.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the image whose path is in the Directory field into a folder named after Inv_Id,
    ''' creating that folder first if needed.
    ''' </summary>
    Public Sub Create_Image_Monture_Inventory()
        ' The shared field itself is extended, so after the call it holds the per-item folder; for
        ' example "Images\" with Inv_Id "125" becomes "Images\125\".
        Monture_Directory = Monture_Directory + Inv_Id + "\"

        If IO.Directory.Exists(Monture_Directory) = False Then
            IO.Directory.CreateDirectory(Monture_Directory)
        End If

        ' When the source path already equals the target file, the image is already in place, so
        ' no compressed copy is written over its own source.
        If Directory = Monture_Directory + File_Name Then
            Exit Sub
        End If

        Cls_Image_Compress_Save.Image_Compress_Save(Directory, Monture_Directory, File_Name)
    End Sub
    ''' <summary>
    ''' Rebuilds every lookup list on the form. Each block clears its combo boxes, runs one ordered
    ''' select on the shared connection, binds the result to DG_Temp and reads column 0 row by row.
    ''' </summary>
    Public Sub load_drop_down_lists()

        CB_S_Category.Items.Clear()
        CB_Category.Items.Clear()
        ' Only categories whose delete_Flag is '0' and whose Group_Name is empty or DIAMONDS are
        ' offered, and the same list fills both the search and the edit category boxes.
        sql = " select Category FROM Setup_Category where delete_Flag='0'  
                and (Group_Name ='' or Group_Name ='DIAMONDS') 
            Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG_Temp.DataSource = Dt
        ' Any exception while reading ends that list's fill without a message and keeps the items
        ' already added; the next block still runs.
        Try
            Dim i As Integer = 0
            ' The body runs once before the test, and the loop stops when i reaches
            ' DG_Temp.Rows.Count - 1, so the last grid row is not read; with no rows the first
            ' read throws and is caught, leaving the box empty.
            Do
                CB_S_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                CB_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        ' The same prefix list feeds all three prefix boxes; unlike most lists here it has no
        ' delete_Flag filter.
        CB_Prefix1.Items.Clear()
        CB_Prefix2.Items.Clear()
        CB_Prefix3.Items.Clear()
        sql = " select Prefix FROM Setup_Prefix  Order by Prefix asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Prefix As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Prefix)
        con.Close()
        DG_Temp.DataSource = Dt_Prefix
        Try
            Dim i As Integer = 0
            Do
                CB_Prefix1.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                CB_Prefix2.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                CB_Prefix3.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        CB_COLOR.Items.Clear()
        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Color As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Color)
        con.Close()
        DG_Temp.DataSource = Dt_Color
        Try
            Dim i As Integer = 0
            Do
                CB_COLOR.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        CB_Brand.Items.Clear()
        sql = " select Brand FROM Setup_Brand where delete_Flag='0' Order by Brand asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Brand As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Brand)
        con.Close()
        DG_Temp.DataSource = Dt_Brand
        Try
            Dim i As Integer = 0
            Do
                CB_Brand.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try


        CB_Origin.Items.Clear()
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Origin As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Origin)
        con.Close()
        DG_Temp.DataSource = Dt_Origin
        Try
            Dim i As Integer = 0
            Do
                CB_Origin.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        CB_LOCATION.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Location As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Location)
        con.Close()
        DG_Temp.DataSource = Dt_Location
        Try
            Dim i As Integer = 0
            Do
                CB_LOCATION.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        ' Suppliers come from the Suppliers table itself, filtered to rows whose delete_flag is
        ' '0'.
        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Sup As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Sup)
        con.Close()
        DG_Temp.DataSource = Dt_Sup
        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        ' Collections fill both the search and the edit collection boxes, with no delete_Flag
        ' filter.
        CB_Collection.Items.Clear()
        CB_S_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Collection As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Collection)
        con.Close()
        DG_Temp.DataSource = Dt_Collection
        Try
            Dim i As Integer = 0
            Do
                CB_S_Collection.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                CB_Collection.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        ' Remarks keep their ID order rather than alphabetical order.
        sql = " select Appraisal_Remarks FROM Setup_Appraisal_Remarks  Order by ID asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Remarks As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Remarks)
        con.Close()
        T_Appraisal_Remarks.Items.Clear()
        Try
            Dim K As Integer = 0
            ' This loop reads the DataTable directly up to Rows.Count, so every remark row is
            ' added; an empty table throws on Rows(0) and is caught.
            Do
                T_Appraisal_Remarks.Items.Add(DT_Remarks.Rows(K).Item(0).ToString)
                K = K + 1
            Loop Until K = DT_Remarks.Rows.Count
        Catch

        End Try

        ' Other1, Other2 and Other3 each list only rows whose delete_Flag is '0'.
        CB_Other1.Items.Clear()
        sql = " select Other1 FROM Setup_Other1 where delete_Flag='0' Order by Other1 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Other1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Other1)
        con.Close()
        DG_Temp.DataSource = Dt_Other1
        Try
            Dim i As Integer = 0
            Do
                CB_Other1.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        CB_Other2.Items.Clear()
        sql = " select Other2 FROM Setup_Other2 where delete_Flag='0' Order by Other2 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Other2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Other2)
        con.Close()
        DG_Temp.DataSource = Dt_Other2
        Try
            Dim i As Integer = 0
            Do
                CB_Other2.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try

        CB_Other3.Items.Clear()
        sql = " select Other3 FROM Setup_Other3 where delete_Flag='0' Order by Other3 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Other3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Other3)
        con.Close()
        DG_Temp.DataSource = Dt_Other3
        Try
            Dim i As Integer = 0
            Do
                CB_Other3.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Queues one production label, records the action in the audit log, then starts printing by
    ''' the configured route. The database writes happen before the route is chosen, so they remain
    ''' even when printing fails or no route matches.
    ''' </summary>
    Public Sub Print_Barcode_PRD()

        ' The hex form of Line1 is stored as Encoded_Barcode in the queue row.
        Dim Encode_Line1 = StringToHex(T_Line1.Text)

        ' Deleting before inserting leaves exactly one Z_Barcode row per counter value after this
        ' method completes.
        sql = " delete Z_Barcode Where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        ' If Frm_Main.Counter is Nothing, the empty string is used, so the delete and the insert
        ' below target the same key.
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Type is fixed to 'Production', marking these rows apart from other label sources that
        ' share Z_Barcode.
        sql = "insert into Z_Barcode (Loss,Encoded_Barcode,Collection,Counter,External_Ref_Number, External_URL,Type,Description,Line1,Line2,Line3,Line4,Line5,Line6) values (@Loss,@Encoded_Barcode,@Collection,@Counter,@External_Ref_Number,@External_URL,'Production',@Description,@Line1,@Line2,@Line3,@Line4,@Line5,@Line6)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Loss", T_Loss.Text)
        cmd.Parameters.AddWithValue("@Encoded_Barcode", Encode_Line1)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
        cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
        cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
        cmd.Parameters.AddWithValue("@Line4", T_Line4.Text)
        cmd.Parameters.AddWithValue("@Line5", T_Line5.Text)
        cmd.Parameters.AddWithValue("@Line6", T_Line6.Text)
        con.Open()
        ' Finally closes the connection even if the insert throws; the exception still propagates,
        ' so the audit entry and printing are skipped.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        'AUDIT LOGS
        sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,
                        Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                    @Description,'0',@Entry_Date,'Print Barcode Production',@Weight_Gold,
                    @Weight_Silver,@Weight_Platinum,@Stock_Qty )"
        ' The audit entry records Qty as '0' and Source as 'Print Barcode Production', since
        ' printing moves no stock; the current on-hand quantity goes in Stock_Qty instead.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
        cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        ' The date is stored as text formatted by the current culture.
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        ' Missing metal equivalents are logged as empty strings rather than nulls.
        cmd.Parameters.AddWithValue("@Weight_Gold", If(Equivalent_18K, ""))
        cmd.Parameters.AddWithValue("@Weight_Silver", If(Equivalent_Silver, ""))
        cmd.Parameters.AddWithValue("@Weight_Platinum", If(Equivalent_Platinum, ""))
        cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Any value other than Bartender, External or VELTENIX prints nothing after the rows are
        ' written.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            PrintJobStatusMonitor.Receiver = "Production"
            ' Show followed at once by Hide lets the monitor form run its show-time work for the
            ' Production receiver without staying visible.
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            ' Failures to start the external tool are shown. The queue and audit rows stay
            ' written.
            Try
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' Line1 text is passed both as the first line and again in the seventh position, with
            ' the external URL last.
            Call Cls_Print_PRN_File.Print_PRN(T_Line1.Text, T_Line2.Text, T_Line3.Text, T_Line4.Text, T_Line5.Text, T_Line6.Text, T_Line1.Text, T_External_URL.Text)
        End If

    End Sub
    ''' <summary>
    ''' Converts each character to its character code in hex and joins them; for example "AB1" gives
    ''' 41, 42 and 31, so the result is "414231", and an empty input returns an empty string.
    ''' </summary>
    Public Function StringToHex(ByVal input As String) As String
        Dim result As String = ""

        For Each c As Char In input
            ' X2 pads each code to at least two hex digits, so every code up to 255 adds exactly
            ' two characters.
            result &= Asc(c).ToString("X2")
        Next

        Return result
    End Function

End Class
