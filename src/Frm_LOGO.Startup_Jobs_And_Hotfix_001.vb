' Runs one-off and daily maintenance jobs against the form's shared SQL connection `con`. One job
' exports stored inventory images to JPEG files under a fixed folder. Another writes one
' stock-and-balance snapshot row per day. A third applies a numbered set of schema steps and logs
' each outcome through Create_DB_Version. Every method opens and closes `con` around each command,
' so each one expects the connection to be closed when it starts. Execute_HF_1 must assign
' `sql_Statement` before each call to Create_DB_Version, because that method just executes
' whatever text the field holds.
Imports SyriLix.Model
Imports System.Linq.Expressions
Imports SyriLix.Check_Camera
Imports SyriLix.Data_Base.Helpers
Imports SyriLix.Data_Base
Imports DevExpress.Utils.Menu
Imports FaceSDK.NET

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every non-deleted item that has a stored image, together with its category name, then
    ''' fetches each image by barcode and writes it as a JPEG named after the barcode. Existing
    ''' files are skipped, so running this again only fills in images that are missing on disk.
    ''' </summary>
    Public Sub Auto_Download_Images_Now()
        ' This root folder is kept when grouping is off; when grouping is on, each row replaces it
        ' with a category subfolder.
        Dim folderPath As String = "C:\Backoffice\Images\"

        If Not IO.Directory.Exists(folderPath) Then
            IO.Directory.CreateDirectory(folderPath)
        End If

        ' The WHERE clause acts as an inner join, so items whose CT_ID has no matching
        ' Setup_Category row are not exported.
        Dim barcodeQuery As String = "SELECT I.Barcode, SC.Category FROM Inventory I, Setup_Category SC 
            WHERE I.Delete_Flag='0' AND I.Image_DB IS NOT NULL and SC.ID=I.CT_ID "
        Dim barcodeCmd As New SqlClient.SqlCommand(barcodeQuery, con)
        Dim barcodeAdp As New SqlClient.SqlDataAdapter(barcodeCmd)
        Dim barcodeDt As New DataTable()

        ' Finally closes the shared connection even if Fill throws, but the exception still leaves
        ' the method, so a failed barcode query ends the whole export.
        Try
            con.Open()
            barcodeCmd.CommandTimeout = 360
            barcodeAdp.Fill(barcodeDt)
        Finally
            con.Close()
        End Try

        If barcodeDt.Rows.Count > 0 Then
            For Each row As DataRow In barcodeDt.Rows

                Dim barcode As String = row("Barcode").ToString()
                ' Splitting on the invalid file-name characters and joining with "_" replaces each
                ' such character with an underscore: "AB/12" becomes "AB_12". Barcodes that differ
                ' only in those characters map to the same file, and only the first one is
                ' written.
                Dim fileName As String = String.Join("_", barcode.Split(IO.Path.GetInvalidFileNameChars()))
                Dim categ As String = row("Category").ToString()

                ' Trim lets " 1" count as on; any other value keeps every file in the root folder.
                If Download_Images_Grouped_By_Category.Trim() = "1" Then
                    folderPath = "C:\Backoffice\Images\" & categ & "\"

                    ' If the category folder cannot be created, for example because the category
                    ' name has characters a path cannot hold, only that row is skipped and the
                    ' loop goes on.
                    Try
                        If Not IO.Directory.Exists(folderPath) Then
                            IO.Directory.CreateDirectory(folderPath)
                        End If
                    Catch ex As Exception
                        Continue For
                    End Try
                End If

                Dim imagePath As String = IO.Path.Combine(folderPath, fileName & ".jpg")

                ' Existence is the only check, so an image that later changes in the database is
                ' not rewritten while its file exists.
                If Not IO.File.Exists(imagePath) Then
                    Try
                        ' The image is fetched in a second query per barcode so that the first
                        ' query stays small. If several non-deleted rows share a barcode, only the
                        ' first returned row's image is used.
                        Dim imgQuery As String = "SELECT Image_DB FROM Inventory WHERE Delete_Flag='0' AND Barcode=@Barcode"
                        Dim imgCmd As New SqlClient.SqlCommand(imgQuery, con)
                        imgCmd.Parameters.AddWithValue("@Barcode", barcode)
                        Dim imgAdp As New SqlClient.SqlDataAdapter(imgCmd)
                        Dim imgDt As New DataTable()
                        Try
                            con.Open()
                            imgCmd.CommandTimeout = 360
                            imgAdp.Fill(imgDt)
                        Finally
                            con.Close()
                        End Try

                        If imgDt.Rows.Count > 0 Then
                            ' TryCast yields Nothing for a DBNull or non-byte value, so such rows
                            ' and empty arrays are skipped instead of failing in FromStream.
                            Dim bytes As Byte() = TryCast(imgDt.Rows(0)("Image_DB"), Byte())
                            If bytes Is Nothing OrElse bytes.Length = 0 Then
                                Continue For
                            End If
                            Using ms As New IO.MemoryStream(bytes)
                                ' GDI+ needs the source stream to stay open for the life of the
                                ' Image, so the save happens inside both Using blocks. Bytes that
                                ' are not a valid image make FromStream throw; the empty Catch
                                ' below swallows that, so one bad image does not stop the loop.
                                Using img As Image = Image.FromStream(ms)
                                    SaveImage(img, imagePath)
                                End Using
                            End Using
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Always encodes as JPEG, whatever format the bytes held. Errors are swallowed, so the caller
    ''' cannot tell whether the file was written; a failed file stays absent and is retried on the
    ''' next run.
    ''' </summary>
    Private Sub SaveImage(ByVal image As Image, ByVal path As String)
        Try
            image.Save(path, Imaging.ImageFormat.Jpeg)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes at most one Inventory_SnapShot row per day. The snapshot holds gold weights in 18K
    ''' terms, gem carats and values, the latest safe gold figure, and summed client, supplier and
    ''' other-account balances.
    ''' </summary>
    Public Sub Inventory_SnapShot_Trigger()
        Try

        ' The count check and the final insert both use Today, so once today's row exists, later
        ' calls on the same day do nothing.
        sql = "Select Count(*) from Inventory_SnapShot Where Entry_Date ='" & Today & "' "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Everything below runs only when no snapshot row exists for today.
        If dt.Rows(0).ItemArray(0) = 0 Then
            ' Builds three UNION ALL parts whose rows are read by position below. Part one is the
            ' stored 18K equivalent times quantity for Diamond PO, Production and Gold PO items.
            ' Part two is Purchase Order pieces, where weight is multiplied by quantity. Part
            ' three is Purchase Order bulk, where weight is taken without quantity.
            sql = " Select sum(T_Equivalent_Gold_18K*Qty) 
        From Inventory I Where delete_flag='0' 
                    and Inventory_Type in ('Diamond PO','Production','Gold PO') "
            ' Each karat's weight is scaled by its ratio over 750 to express it in 18K terms. For
            ' example, 10 g of 14K with qty 2 gives 10*2*585/750 = 15.6; 18K passes unchanged, and
            ' unlisted stock types add 0. Pieces add the same conversion for the second metal slot
            ' (G_Stock_Type2, G_Weight_Gold2).
            sql += "Union All Select sum((case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*375/750 when '14K' then G_Weight_Gold*qty*585/750 when '16K' then G_Weight_Gold*qty*667/750  when '17K' then G_Weight_Gold*qty*708/750  when '10K' then G_Weight_Gold*qty*417/750 when '21K' then G_Weight_Gold*qty*875/750 when '22K' then G_Weight_Gold*qty*916/750 when '24K' then G_Weight_Gold*qty*999.99/750 Else 0 END )) +  sum((case G_Stock_Type2 when  '18k' then G_Weight_Gold2*qty when '9K' then G_Weight_Gold2*qty*375/750 when '14K' then G_Weight_Gold2*qty*585/750 when '16K' then G_Weight_Gold2*qty*667/750  when '17K' then G_Weight_Gold2*qty*708/750  when '10K' then G_Weight_Gold2*qty*417/750 when '21K' then G_Weight_Gold2*qty*875/750 when '22K' then G_Weight_Gold2*qty*916/750 when '24K' then G_Weight_Gold2*qty*999.99/750 Else 0 END ))
       From Inventory I Where delete_flag='0'
                       and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Piece' "
            sql += "Union All Select sum((case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*375/750 when '16K' then G_Weight_Gold*667/750  when '17K' then G_Weight_Gold*708/750  when '10K' then G_Weight_Gold*417/750 when '14K' then G_Weight_Gold*585/750  when '21K' then G_Weight_Gold*875/750 when '22K' then G_Weight_Gold*916/750 when '24K' then G_Weight_Gold*999.99/750 Else 0 END ) )
     From Inventory I Where delete_flag='0'
                   and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Bulk' "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Total_Gold As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Total_Gold)
            con.Close()

            ' A NULL sum arrives as DBNull, which makes the conversion throw, so each Try skips
            ' that part and keeps the running total. Parts of 100, NULL and 20 give "120".
            Dim total As String = "0"
            Try
                total = Total_Gold.Rows(0).ItemArray(0)
            Catch : End Try
            Try
                total = CDbl(total) + CDbl(Total_Gold.Rows(1).ItemArray(0))
            Catch : End Try
            Try
                total = CDbl(total) + CDbl(Total_Gold.Rows(2).ItemArray(0))
            Catch : End Try

            ' Each figure starts at "0" and is set back to "0" when its query yields NULL, because
            ' DBNull.ToString gives "". This way the insert never receives an empty value.
            Dim Gold_Weight_Piece As String = "0"
            Dim Gold_Weight_Bulk As String = "0"
            Dim Gold_PO As String = "0"
            Dim Diamond_PO As String = "0"
            Dim Funds As String = "0"
            Dim Gems_Certified As String = "0"
            Dim Gems_Certified_Value As String = "0"
            Dim Gems_Loose As String = "0"
            Dim Gems_Loose_Value As String = "0"
            Dim Clients_Money As String = "0"
            Dim Clients_Gold As String = "0"
            Dim Supplier_Money As String = "0"
            Dim Supplier_Gold As String = "0"
            Dim Expenses_Money As String = "0"
            ' These guarded Close calls are repeated after each query so that the next Open starts
            ' from a closed connection.
            Try
                con.Close()
            Catch : End Try

            ' Gold_PO and Diamond_PO split the first union part, so together they equal its value;
            ' total is their sum plus Gold_Weight_Piece and Gold_Weight_Bulk whenever no part is
            ' NULL.
            sql = " Select sum(T_Equivalent_Gold_18K*Qty) 
        From Inventory I Where delete_flag='0' 
                    and Inventory_Type in ('Gold PO') "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Gold_PO_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Gold_PO_dt)
            con.Close()
            Try
                Gold_PO = Gold_PO_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            Try
                con.Close()
            Catch : End Try
            If Gold_PO = "" Then Gold_PO = "0"

            sql = " Select sum(T_Equivalent_Gold_18K*Qty) 
        From Inventory I Where delete_flag='0' 
                    and Inventory_Type in ('Diamond PO','Production') "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Diamond_PO_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Diamond_PO_dt)
            con.Close()
            Try
                Diamond_PO = Diamond_PO_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            Try
                con.Close()
            Catch : End Try
            If Diamond_PO = "" Then Diamond_PO = "0"

            ' Same piece formula as the second union part, stored on its own.
            sql = "Select sum((case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*375/750 when '14K' then G_Weight_Gold*qty*585/750 when '16K' then G_Weight_Gold*qty*667/750  when '17K' then G_Weight_Gold*qty*708/750  when '10K' then G_Weight_Gold*qty*417/750 when '21K' then G_Weight_Gold*qty*875/750 when '22K' then G_Weight_Gold*qty*916/750 when '24K' then G_Weight_Gold*qty*999.99/750 Else 0 END )) +  sum((case G_Stock_Type2 when  '18k' then G_Weight_Gold2*qty when '9K' then G_Weight_Gold2*qty*375/750 when '14K' then G_Weight_Gold2*qty*585/750 when '16K' then G_Weight_Gold2*qty*667/750  when '17K' then G_Weight_Gold2*qty*708/750  when '10K' then G_Weight_Gold2*qty*417/750 when '21K' then G_Weight_Gold2*qty*875/750 when '22K' then G_Weight_Gold2*qty*916/750 when '24K' then G_Weight_Gold2*qty*999.99/750 Else 0 END ))
       From Inventory I Where delete_flag='0'
                       and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Piece' "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Gold_Weight_Piece_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Gold_Weight_Piece_dt)
            con.Close()
            Try
                Gold_Weight_Piece = Gold_Weight_Piece_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            If Gold_Weight_Piece = "" Then Gold_Weight_Piece = "0"

            Try
                con.Close()
            Catch : End Try

            ' Same bulk formula as the third union part; quantity is not applied here.
            sql = "Select sum((case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*375/750 when '16K' then G_Weight_Gold*667/750  when '17K' then G_Weight_Gold*708/750  when '10K' then G_Weight_Gold*417/750 when '14K' then G_Weight_Gold*585/750  when '21K' then G_Weight_Gold*875/750 when '22K' then G_Weight_Gold*916/750 when '24K' then G_Weight_Gold*999.99/750 Else 0 END ) )
     From Inventory I Where delete_flag='0'
                   and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Bulk' "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Gold_Weight_Bulk_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Gold_Weight_Bulk_dt)
            con.Close()
            Try
                Gold_Weight_Bulk = Gold_Weight_Bulk_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            If Gold_Weight_Bulk = "" Then Gold_Weight_Bulk = "0"
            Try
                con.Close()
            Catch : End Try


            ' Takes the Safe_Gold_995 value from the row with the highest id, not a sum over the
            ' table.
            sql = "Select Top (1) Safe_Gold_995 from funds order by id desc"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Funds_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Funds_dt)
            con.Close()
            Try
                Funds = Funds_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            If Funds = "" Then Funds = "0"
            Try
                con.Close()
            Catch : End Try


            ' Certified gems are rows with Certificate_Flag '1' that are still in stock. For
            ' stones not sold per piece that means Carat > 0; for per-piece stones it means
            ' Stones_Qty > 0. The second column values them as carat times the discounted price
            ' per carat.
            sql = "   Select Sum(Carat), Sum(Purchase_Price_Carat_After_Discount*Carat)
                 From Stones_Inventory G, suppliers S, Setup_Category C ,Display  
                  where S.Id = G.S_ID And 
                    C.ID = G.CT_ID And g.delete_flag='0' and Certificate_Flag='1'
         and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Gems_Certified_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Gems_Certified_dt)
            con.Close()
            Try
                Gems_Certified = Gems_Certified_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            Try
                Gems_Certified_Value = Gems_Certified_dt.Rows(0).ItemArray(1).ToString
            Catch : End Try
            If Gems_Certified = "" Then Gems_Certified = "0"
            If Gems_Certified_Value = "" Then Gems_Certified_Value = "0"
            Try
                con.Close()
            Catch : End Try


            ' Same filter with Certificate_Flag <> '1'. A row whose flag is NULL matches neither
            ' this query nor the certified one.
            sql = "   Select Sum(Carat), Sum(Purchase_Price_Carat_After_Discount*Carat)
                 From Stones_Inventory G, suppliers S, Setup_Category C ,Display  
                  where S.Id = G.S_ID And 
                    C.ID = G.CT_ID And g.delete_flag='0' and Certificate_Flag <> '1'
         and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Gems_Loose_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Gems_Loose_dt)
            con.Close()
            Try
                Gems_Loose = Gems_Loose_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            If Gems_Loose = "" Then Gems_Loose = "0"

            Try
                Gems_Loose_Value = Gems_Loose_dt.Rows(0).ItemArray(1).ToString
            Catch : End Try
            If Gems_Loose_Value = "" Then Gems_Loose_Value = "0"
            Try
                con.Close()
            Catch : End Try


            ' Money and gold balances of non-deleted clients, each summed separately.
            sql = "Select Sum(account_balance),Sum(Account_Balance_Gold) from Clients where Delete_Flag='0'"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Clients_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Clients_dt)
            con.Close()
            Try
                Clients_Money = Clients_dt.Rows(0).ItemArray(0).ToString
                Clients_Gold = Clients_dt.Rows(0).ItemArray(1).ToString
            Catch : End Try
            If Clients_Money = "" Then Clients_Money = "0"
            If Clients_Gold = "" Then Clients_Gold = "0"
            Try
                con.Close()
            Catch : End Try


            ' Same two sums over non-deleted suppliers.
            sql = "Select Sum(account_balance),Sum(Account_Balance_Gold) from Suppliers where Delete_Flag='0'"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Suppliers_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Suppliers_dt)
            con.Close()
            Try
                Supplier_Money = Suppliers_dt.Rows(0).ItemArray(0).ToString
                Supplier_Gold = Suppliers_dt.Rows(0).ItemArray(1).ToString
            Catch : End Try
            If Supplier_Money = "" Then Supplier_Money = "0"
            If Supplier_Gold = "" Then Supplier_Gold = "0"
            Try
                con.Close()
            Catch : End Try


            ' The summed Other_Accounts balance is stored in the snapshot as Expenses_Money.
            sql = "Select Sum(account_balance) from Other_Accounts where Delete_Flag='0'"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Expenses_dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Expenses_dt)
            con.Close()
            Try
                Expenses_Money = Expenses_dt.Rows(0).ItemArray(0).ToString
            Catch : End Try
            If Expenses_Money = "" Then Expenses_Money = "0"
            Try
                con.Close()
            Catch : End Try

            ' Every value is inserted as a quoted string built from the text gathered above,
            ' leaving the column types to convert it. Supplier_Gold is listed before
            ' Supplier_Money in both the column list and the values, and that pairing must stay
            ' aligned.
            sql = " Insert into  Inventory_SnapShot (Entry_Date,Total_Gold,
                                    Gold_Weight_Piece, Gold_Weight_Bulk, 
                                    Gold_PO, Diamond_PO, 
                                    Funds,
                                    Gems_Certified,   Gems_Certified_Value,
                                    Gems_Loose, Gems_Loose_Value,
                                    Clients_Money,
                                     Clients_Gold,
                                     Supplier_Gold, 
                                    Supplier_Money, 
                                    Expenses_Money) Values ('" & Today & "',
                                    '" & total & "'
                                    ,'" & Gold_Weight_Piece & "'
                                    ,'" & Gold_Weight_Bulk & "'
                                    ,'" & Gold_PO & "'
                                    ,'" & Diamond_PO & "'
                                    ,'" & Funds & "'
                                    ,'" & Gems_Certified & "' ,'" & Gems_Certified_Value & "'
                                    ,'" & Gems_Loose & "','" & Gems_Loose_Value & "'
                                    ,'" & Clients_Money & "'
                                    ,'" & Clients_Gold & "'
                                    ,'" & Supplier_Gold & "'
                                    ,'" & Supplier_Money & "'
                                    ,'" & Expenses_Money & "' ) "
            cmd = New SqlClient.SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
        Finally
            ' Runs even when a query throws, so the shared connection is left closed; the
            ' exception itself still reaches the caller.
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Executes whatever text `sql_Statement` currently holds. It closes first because a failed
    ''' step in Execute_HF_1 can leave `con` open after its Open succeeded, and opening an already
    ''' open connection would throw.
    ''' </summary>
    Public Sub Create_DB_Version()
        Try
            con.Close()
        Catch : End Try
        con.Open()
        Dim cmd As New SqlClient.SqlCommand(sql_Statement, con)
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    ''' <summary>
    ''' Runs five independent schema steps. Each is logged to HF_LOG with HF_ID '1', sub-IDs '1' to
    ''' '5', and status 'Ok' or 'FAILURE', and a failure does not stop later steps. On a second run,
    ''' the three ALTER ... ADD steps fail because the columns exist and are logged as FAILURE,
    ''' while both Updates succeed again without changing anything.
    ''' </summary>
    Public Sub Execute_HF_1()
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("Alter table Inventory Add Show_Catalog char(10)", con)
            cmd.ExecuteNonQuery()
            con.Close()
            ' The timestamp uses the pattern yyyy-MM-ddTHH:mm:ss with the invariant culture, so
            ' the stored text does not depend on the machine's regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','1','Ok')"
            Create_DB_Version()
        Catch
            ' An exception thrown by Create_DB_Version inside a Catch is not handled here, so it
            ' ends the method and the later steps do not run.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Fills the new column with '1' on existing rows; only NULLs are touched, so values
            ' already set are kept. This step depends on step 1 having added the column, otherwise
            ' it fails and is logged as sub-step 2 FAILURE.
            Dim cmd As New SqlClient.SqlCommand("Update Inventory Set Show_Catalog ='1' where Show_Catalog is null  ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','2','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Same pattern as steps 1 and 2, for Production_Details.
            Dim cmd As New SqlClient.SqlCommand("Alter table Production_Details Add Show_Prod_Sheet char(10)", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','3','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','3','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Backfills Show_Prod_Sheet with '1' only where it is NULL, which requires the column
            ' from step 3.
            Dim cmd As New SqlClient.SqlCommand("Update Production_Details Set Show_Prod_Sheet ='1' where Show_Prod_Sheet is null ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','4','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','4','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Adds Gold_Ounce as text without a backfill, so existing Z_Invoice rows keep NULL in
            ' it.
            Dim cmd As New SqlClient.SqlCommand("Alter Table Z_Invoice Add Gold_Ounce nvarchar(50) ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','5','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1','5','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub

End Class
