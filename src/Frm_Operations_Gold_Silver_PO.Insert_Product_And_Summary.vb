' Saves one purchase-order line, updates stock, offers barcode printing, and fills a per-order
' summary grid. Insert_Product writes a Purchase_Order_Details row and then takes one of two
' paths. When Inventory_ID is empty it creates an Inventory row, an audit entry and image records;
' otherwise it adds the entered weight and quantity to the existing Inventory row and logs that.
' All of this runs in one transaction on the form's shared con, cmd and transaction fields.
' Add_Sql_Text_Parameter always binds to whatever command cmd holds at that moment, so every
' statement assigns cmd before binding. Load_Summary groups the order's live lines by labor cost
' price.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the parameter to the command currently in the shared cmd field, so cmd must be assigned
    ''' first; Nothing becomes an empty string. Non-string arguments such as the Double weights or
    ''' POD_ID are converted to text at the call, so every value is sent as a string.
    ''' </summary>
    Private Sub Add_Sql_Text_Parameter(name As String, value As String)
        cmd.Parameters.AddWithValue(name, If(value, ""))
    End Sub

    ''' <summary>
    ''' Transaction_Failed is set to "0" on entry and to "1" in the Catch; the printing steps after
    ''' the Try run only while it is still "0".
    ''' </summary>
    Sub Insert_Product()

        Dim Inventory_Barcode As String
        Dim Audit_Barcode As String
        ' Records whether this call filled Inventory_ID, so that after a rollback the Catch can
        ' clear it. A retry then creates the Inventory row again instead of updating a row the
        ' rollback removed.
        Dim Inventory_Created As Boolean = False

        Try

            ' A transaction begins only when this call opens the connection; if con is already
            ' open, the existing transaction field is used as it stands.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction

            End If

            Transaction_Failed = "0"

            ' With the existing-barcode flag "1" the stored barcode is reused; otherwise it is
            ' Prefix followed by the reference number, so Prefix "GS" and reference "1045" give
            ' "GS1045".
            If Existing_Barcode_Flag = "1" Then
                BCode = Existing_Barcode
            Else
                BCode = Prefix & T_Ref_Number.Text
            End If

            ' SCOPE_IDENTITY returns the identity created by this insert, which ExecuteScalar
            ' hands back as POD_ID. The literal '0' Delete_Flag makes the row count in
            ' Load_Summary, which filters on delete_flag='0'.
            sql = "Insert into Purchase_Order_Details (Counter,Other1,Other2,Other3,Other4,Origin,Location,Default_Discount,Model,Collection,Existing_Barcode_Flag,Warehouse, Remarks,PO_ID, S_ID,
            Entry_Date, Ref_Number, CT_ID, Category, Description,Weight_Gold,Total_Gold,Stock_Type,Color,Size,Item_Type,  Labor_Cost_Price,Qty,Total_Labor,Labor_Cost_Fixed,Labor_Selling_Price,
                  Labor_Selling_Fixed,Margin_Profit, Image_File_Name, Image_File_Directory,
                  Delete_Flag,Set_Pieces,Loss ) values (  @Counter,@Other1,@Other2,@Other3,@Other4,@Origin,@Location,@Default_Discount,@Model,@Collection,@Existing_Barcode_Flag,@Warehouse,@Remarks,
                  @PO_ID,@S_ID,@Entry_Date,@Ref_Number,
                  @CT_ID,@Category,@Description,@Weight_Gold,
                  @Total_Gold,@Stock_Type,@Color,@Size,
                  @Item_Type,  @Labor_Cost_Price,@Qty,@Total_Labor,
                 @Labor_Cost_Fixed,@Labor_Selling_Price,
                 @Labor_Selling_Fixed,@Margin_Profit,
                 @Image_File_Name,@Image_File_Directory,'0',@Set_Pieces,
                 @Loss) ; SELECT SCOPE_IDENTITY()"

            ' A command on a connection with a pending local transaction must have its Transaction
            ' set, or execution throws; every command inside the Try repeats this binding.
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction
            ' The same Counter value scopes Load_Summary and the Z_Barcode cleanup before
            ' printing.
            Add_Sql_Text_Parameter("@Counter", Frm_Main.Counter)
            Add_Sql_Text_Parameter("@Other1", CB_Other1.Text)
            Add_Sql_Text_Parameter("@Other2", CB_Other2.Text)
            Add_Sql_Text_Parameter("@Other3", T_Other3.Text)
            Add_Sql_Text_Parameter("@Other4", T_Other4.Text)
            Add_Sql_Text_Parameter("@Origin", CB_Origin.Text)
            Add_Sql_Text_Parameter("@Location", CB_LOCATION.Text)
            Add_Sql_Text_Parameter("@Default_Discount", T_Default_Discount.Text)
            Add_Sql_Text_Parameter("@Model", T_Model.Text)
            Add_Sql_Text_Parameter("@Collection", CB_Collection.Text)
            Add_Sql_Text_Parameter("@Existing_Barcode_Flag", Existing_Barcode_Flag)
            Add_Sql_Text_Parameter("@Warehouse", CB_Warehouse.Text)
            Add_Sql_Text_Parameter("@Remarks", T_Remarks.Text)
            Add_Sql_Text_Parameter("@PO_ID", T_PO_ID.Text)
            Add_Sql_Text_Parameter("@S_ID", S_ID)
            Add_Sql_Text_Parameter("@Entry_Date", Entry_Date)
            Add_Sql_Text_Parameter("@Ref_Number", BCode)
            Add_Sql_Text_Parameter("@CT_ID", CT_ID)
            Add_Sql_Text_Parameter("@Category", CB_Category.Text)
            Add_Sql_Text_Parameter("@Description", T_Description.Text)
            Add_Sql_Text_Parameter("@Weight_Gold", T_Weight.Text)
            Add_Sql_Text_Parameter("@Total_Gold", Total_Gold)
            Add_Sql_Text_Parameter("@Stock_Type", CB_Stock_Type.Text)
            Add_Sql_Text_Parameter("@Color", CB_COLOR.Text)
            Add_Sql_Text_Parameter("@Size", CB_SIZE.Text)
            Add_Sql_Text_Parameter("@Item_Type", CB_Item_Type.Text)
            Add_Sql_Text_Parameter("@Labor_Cost_Price", T_Labor_Cost_Price_Usd.Text)
            Add_Sql_Text_Parameter("@Qty", T_Qty.Text)
            Add_Sql_Text_Parameter("@Total_Labor", Total_Labor)
            Add_Sql_Text_Parameter("@Labor_Cost_Fixed", T_Labor_Cost_Price_Fixed.Text)
            Add_Sql_Text_Parameter("@Labor_Selling_Price", T_Labor_Selling_Price_USD.Text)
            Add_Sql_Text_Parameter("@Labor_Selling_Fixed", T_Labor_Selling_Price_Fixed.Text)
            Add_Sql_Text_Parameter("@Margin_Profit", T_Margin_Profit_Percentage.Text)
            Add_Sql_Text_Parameter("@Image_File_Name", File_Name)
            ' The directory column is PO_Directory and File_Name joined directly, so PO_Directory
            ' must end with its path separator.
            Add_Sql_Text_Parameter("@Image_File_Directory", PO_Directory & File_Name)
            Add_Sql_Text_Parameter("@Set_Pieces", CB_Set_Pieces.Text)
            Add_Sql_Text_Parameter("@Loss", T_Loss_Percentage.Text)
            ' POD_ID links the Inventory row created below through @POD_ID.
            POD_ID = cmd.ExecuteScalar

            Update_DB_IMAGE_PO()

            ' Each check box becomes a "1" or "0" text flag; these three are bound only by the
            ' new-inventory insert.
            If CB_Show_In_Catalog.Checked = True Then
                Show_Catalog = "1"
            Else
                Show_Catalog = "0"
            End If

            If CB_Fixed_Cost_Price.Checked = True Then
                Fixed_Cost_Price = "1"
            Else
                Fixed_Cost_Price = "0"
            End If

            If CB_Prices_Secondary_Currency.Checked = True Then
                Secondary_Currency_Flag = "1"
            Else
                Secondary_Currency_Flag = "0"
            End If

            ' An empty Inventory_ID means no stock row exists yet for this item; a filled one
            ' sends the line to the update branch that adds to that row.
            If Inventory_ID = "" Then
                ' Either value being "1" selects the variant that stores fixed literals for Prefix
                ' and Ref_Number and takes the barcode from T_Barcode. The other variant binds
                ' Prefix and the reference number and builds the barcode from both.
                If Existing_Barcode = "1" Or Existing_Barcode_Flag = "1" Then

                    ' Qty_Pending and Weight_Pending start at '0', Inventory_Type is fixed, and
                    ' @Weight_Gold fills both G_Weight_Gold and G_Tagged_Weight_Gold.
                    sql = "Insert into Inventory (Other1,Other2,Other3,Other4,Item_Group,Brand,Origin,Location,Qty_Pending,Weight_Pending,Default_Discount,Model,Collection,Fixed_Cost_Price,Show_Catalog,External_URL,External_Ref_Number,Warehouse, Remarks,Gold_Ounce,Silver_Ounce,Platinum_Ounce,Inventory_Type,Qty,POD_ID,PO_ID, S_ID, Entry_Date,Prefix, Ref_Number,Barcode, CT_ID, Category, Description,G_Weight_Gold,G_Tagged_Weight_Gold,G_Stock_Type,G_Color,G_Size,G_Item_Type, G_Labor_Cost_Price,G_Labor_Cost_Fixed,G_Labor_Selling_Price,G_Labor_Selling_Fixed,G_Margin_Profit, Image_File_Name, Image_File_Directory,Delete_Flag,G_Set_Pieces,G_Loss, Secondary_Currency_Flag ) values (  @Other1,@Other2,@Other3,@Other4,@Item_Group,@Brand,@Origin,@Location,'0','0',@Default_Discount,@Model,@Collection, @Fixed_Cost_Price,@Show_Catalog,@External_URL,@External_Ref_Number,@Warehouse,@Remarks,@Gold_Ounce,@Silver_Ounce,@Platinum_Ounce,'Purchase Order',@Qty,@POD_ID,@PO_ID,@S_ID,@Entry_Date,'XXXXX','0',@Barcode,@CT_ID,@Category,@Description,@Weight_Gold,@Weight_Gold,@Stock_Type,@Color,@Size,@Item_Type,  @Labor_Cost_Price,@Labor_Cost_Fixed,@Labor_Selling_Price,@Labor_Selling_Fixed,@Margin_Profit,@Image_File_Name,@Image_File_Directory,'0',@Set_Pieces,@Loss,@Secondary_Currency_Flag)  ; SELECT SCOPE_IDENTITY() "
                    Inventory_Barcode = T_Barcode.Text
                Else
                    sql = "Insert into Inventory (Other1,Other2,Other3,Other4,Item_Group,Brand,Origin,Location,Qty_Pending,Weight_Pending,Default_Discount,Model,Collection,Fixed_Cost_Price,Show_Catalog,External_URL,External_Ref_Number,Warehouse, Remarks,Gold_Ounce,Silver_Ounce,Platinum_Ounce,Inventory_Type,Qty,POD_ID,PO_ID, S_ID, Entry_Date,Prefix, Ref_Number,Barcode, CT_ID, Category, Description,G_Weight_Gold,G_Tagged_Weight_Gold,G_Stock_Type,G_Color,G_Size,G_Item_Type, G_Labor_Cost_Price,G_Labor_Cost_Fixed,G_Labor_Selling_Price,G_Labor_Selling_Fixed,G_Margin_Profit, Image_File_Name, Image_File_Directory,Delete_Flag,G_Set_Pieces,G_Loss, Secondary_Currency_Flag ) values ( " & " @Other1,@Other2,@Other3,@Other4,@Item_Group,@Brand,@Origin,@Location,'0','0',@Default_Discount,@Model,@Collection, @Fixed_Cost_Price,@Show_Catalog,@External_URL,@External_Ref_Number, @Warehouse,@Remarks,@Gold_Ounce,@Silver_Ounce,@Platinum_Ounce,'Purchase Order',@Qty,@POD_ID,@PO_ID,@S_ID,@Entry_Date,@Prefix,@Ref_Number,@Barcode,@CT_ID,@Category,@Description,@Weight_Gold,@Weight_Gold,@Stock_Type,@Color,@Size,@Item_Type,  @Labor_Cost_Price,@Labor_Cost_Fixed,@Labor_Selling_Price,@Labor_Selling_Fixed,@Margin_Profit,@Image_File_Name,@Image_File_Directory,'0',@Set_Pieces,@Loss,@Secondary_Currency_Flag)  ; SELECT SCOPE_IDENTITY() "
                    Inventory_Barcode = Prefix & T_Ref_Number.Text
                End If

                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                Add_Sql_Text_Parameter("@Other1", CB_Other1.Text)
                Add_Sql_Text_Parameter("@Other2", CB_Other2.Text)
                Add_Sql_Text_Parameter("@Other3", T_Other3.Text)
                Add_Sql_Text_Parameter("@Other4", T_Other4.Text)
                Add_Sql_Text_Parameter("@Item_Group", CB_Group.Text)
                Add_Sql_Text_Parameter("@Brand", CB_Brand.Text)
                Add_Sql_Text_Parameter("@Origin", CB_Origin.Text)
                Add_Sql_Text_Parameter("@Location", CB_LOCATION.Text)
                Add_Sql_Text_Parameter("@Default_Discount", T_Default_Discount.Text)
                Add_Sql_Text_Parameter("@Model", T_Model.Text)
                Add_Sql_Text_Parameter("@Collection", CB_Collection.Text)
                Add_Sql_Text_Parameter("@Fixed_Cost_Price", Fixed_Cost_Price)
                Add_Sql_Text_Parameter("@Show_Catalog", Show_Catalog)
                Add_Sql_Text_Parameter("@External_URL", T_External_URL.Text)
                Add_Sql_Text_Parameter("@External_Ref_Number", T_External_Ref_Number.Text)
                Add_Sql_Text_Parameter("@Warehouse", CB_Warehouse.Text)
                Add_Sql_Text_Parameter("@Remarks", T_Remarks.Text)
                ' The metal ounce prices held by Frm_Main at save time are stored on the new row.
                Add_Sql_Text_Parameter("@Gold_Ounce", Frm_Main.Gold_Ounce)
                Add_Sql_Text_Parameter("@Silver_Ounce", Frm_Main.Silver_Ounce)
                Add_Sql_Text_Parameter("@Platinum_Ounce", Frm_Main.Platinum_Ounce)
                Add_Sql_Text_Parameter("@Qty", T_Qty.Text)
                Add_Sql_Text_Parameter("@POD_ID", POD_ID)
                Add_Sql_Text_Parameter("@PO_ID", T_PO_ID.Text)
                Add_Sql_Text_Parameter("@S_ID", S_ID)
                Add_Sql_Text_Parameter("@Entry_Date", Entry_Date)
                Add_Sql_Text_Parameter("@Prefix", Prefix)
                Add_Sql_Text_Parameter("@Ref_Number", T_Ref_Number.Text)
                Add_Sql_Text_Parameter("@Barcode", Inventory_Barcode)
                Add_Sql_Text_Parameter("@CT_ID", CT_ID)
                Add_Sql_Text_Parameter("@Category", CB_Category.Text)
                Add_Sql_Text_Parameter("@Description", T_Description.Text)
                Add_Sql_Text_Parameter("@Weight_Gold", T_Weight.Text)
                Add_Sql_Text_Parameter("@Stock_Type", CB_Stock_Type.Text)
                Add_Sql_Text_Parameter("@Color", CB_COLOR.Text)
                Add_Sql_Text_Parameter("@Size", CB_SIZE.Text)
                Add_Sql_Text_Parameter("@Item_Type", CB_Item_Type.Text)
                Add_Sql_Text_Parameter("@Labor_Cost_Price", T_Labor_Cost_Price_Usd.Text)
                Add_Sql_Text_Parameter("@Labor_Cost_Fixed", T_Labor_Cost_Price_Fixed.Text)
                Add_Sql_Text_Parameter("@Labor_Selling_Price", T_Labor_Selling_Price_USD.Text)
                Add_Sql_Text_Parameter("@Labor_Selling_Fixed", T_Labor_Selling_Price_Fixed.Text)
                Add_Sql_Text_Parameter("@Margin_Profit", T_Margin_Profit_Percentage.Text)
                Add_Sql_Text_Parameter("@Image_File_Name", File_Name)
                Add_Sql_Text_Parameter("@Image_File_Directory", PO_Directory & File_Name)
                Add_Sql_Text_Parameter("@Set_Pieces", CB_Set_Pieces.Text)
                Add_Sql_Text_Parameter("@Loss", T_Loss_Percentage.Text)
                Add_Sql_Text_Parameter("@Secondary_Currency_Flag", Secondary_Currency_Flag)
                ' Inventory_ID now holds the new row's identity, used by the directory update
                ' below; while it stays set, later calls take the update branch.
                Inventory_ID = cmd.ExecuteScalar
                Inventory_Created = True

                ' The audit barcode is chosen the same way as the inventory barcode above.
                If Existing_Barcode = "1" Or Existing_Barcode_Flag = "1" Then
                    ' Source is fixed to 'Purchase Order Add', and @Weight_Gold and @Qty each fill
                    ' two columns, so the movement and the stock figures match for a new row.
                    sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,Client,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,@Weight_Gold, @Client,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,
                @Qty,@Entry_Date,'Purchase Order Add' ,@Weight_Gold,@Qty) "
                    Audit_Barcode = T_Barcode.Text
                Else
                    sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,Client,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values ( " & " @Cost_Price,@Selling_Price, @Weight_Gold,@Client,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                @Description,@Qty,@Entry_Date,'Purchase Order Add' ,@Weight_Gold,@Qty) "
                    Audit_Barcode = Prefix & T_Ref_Number.Text
                End If

                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                ' Cost and selling text join the per-gram and fixed fields: 12 and 50 give "12/g -
                ' 50 Fixed".
                Add_Sql_Text_Parameter("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                Add_Sql_Text_Parameter("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                Add_Sql_Text_Parameter("@Weight_Gold", T_Weight.Text)
                Add_Sql_Text_Parameter("@Client", T_Supplier_Name.Text)
                Add_Sql_Text_Parameter("@External_URL", T_External_URL.Text)
                Add_Sql_Text_Parameter("@External_Ref_Number", T_External_Ref_Number.Text)
                Add_Sql_Text_Parameter("@Warehouse", CB_Warehouse.Text)
                Add_Sql_Text_Parameter("@Employee", Frm_Login.T_USER.Text)
                Add_Sql_Text_Parameter("@Remarks", T_Remarks.Text)
                Add_Sql_Text_Parameter("@Barcode", Audit_Barcode)
                Add_Sql_Text_Parameter("@Description", T_Description.Text)
                Add_Sql_Text_Parameter("@Qty", T_Qty.Text)
                ' The log date is the current time as text, not the Entry_Date used for the order
                ' and inventory rows.
                Add_Sql_Text_Parameter("@Entry_Date", CStr(Now))
                cmd.ExecuteNonQuery()

                ' For local images, a real file copies Monture_Directory from Frm_Main and creates
                ' the inventory image. No file, or "Empty.jpg", resets the name to "Empty.jpg" and
                ' points PO_Directory at a fixed gallery folder. When images are not local,
                ' Monture_Directory keeps its earlier value.
                If Frm_Main.Images_Location = "Local" Then
                    If File_Name <> "" And File_Name <> "Empty.jpg" Then
                        Monture_Directory = Frm_Main.Monture_Directory
                        Create_Image_Monture_Inventory()
                    Else
                        File_Name = "Empty.jpg"
                        PO_Directory = "C:\Backoffice\Gallery\"
                    End If
                End If

                Update_DB_IMAGE_Inventory()

                ' Rewrites the new row's image directory as Monture_Directory plus File_Name,
                ' replacing the PO_Directory-based value from the insert.
                sql = "Update Inventory set Image_File_Directory=@Image_File_Directory where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                Add_Sql_Text_Parameter("@Image_File_Directory", Monture_Directory & File_Name)
                Add_Sql_Text_Parameter("@ID", Inventory_ID)
                cmd.ExecuteNonQuery()

            Else

                ' Current_Weight and Current_Qty must already hold the existing row's figures. For
                ' "Piece" the weight is replaced by the entered weight and the quantity is summed;
                ' for other types both are summed. From 10 and 2, entering weight 3 and quantity 1
                ' gives 3 and 3 for Piece, or 13 and 3 otherwise. Non-numeric text makes CDbl
                ' throw, which rolls everything back.
                If CB_Item_Type.Text = "Piece" Then
                    Current_Weight = CDbl(T_Weight.Text)
                    Current_Qty = CDbl(Current_Qty) + CDbl(T_Qty.Text)
                Else
                    Current_Weight = CDbl(Current_Weight) + CDbl(T_Weight.Text)
                    Current_Qty = CDbl(Current_Qty) + CDbl(T_Qty.Text)
                End If
                sql = " Update Inventory set G_Weight_Gold=@Weight_Gold,  Qty=@Qty  where ID =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                Add_Sql_Text_Parameter("@Weight_Gold", Current_Weight)
                Add_Sql_Text_Parameter("@Qty", Current_Qty)
                Add_Sql_Text_Parameter("@ID", Inventory_ID)
                cmd.ExecuteNonQuery()

                ' The log keeps the entered weight and quantity in G_Weight_Gold and Qty, and the
                ' new totals in Weight_Gold and Stock_QTY.
                sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,Client,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_QTY) values ( " & " @Cost_Price,@Selling_Price,@G_Weight_Gold,@Client,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                @Description,@Qty,@Entry_Date,'Purchase Order Existing Additional',@Weight_Gold,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                Add_Sql_Text_Parameter("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                Add_Sql_Text_Parameter("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                Add_Sql_Text_Parameter("@G_Weight_Gold", T_Weight.Text)
                Add_Sql_Text_Parameter("@Client", T_Supplier_Name.Text)
                Add_Sql_Text_Parameter("@External_URL", T_External_URL.Text)
                Add_Sql_Text_Parameter("@External_Ref_Number", T_External_Ref_Number.Text)
                Add_Sql_Text_Parameter("@Warehouse", CB_Warehouse.Text)
                Add_Sql_Text_Parameter("@Employee", Frm_Login.T_USER.Text)
                Add_Sql_Text_Parameter("@Remarks", T_Remarks.Text)
                Add_Sql_Text_Parameter("@Barcode", Prefix & T_Ref_Number.Text)
                Add_Sql_Text_Parameter("@Description", T_Description.Text)
                Add_Sql_Text_Parameter("@Qty", T_Qty.Text)
                Add_Sql_Text_Parameter("@Entry_Date", CStr(Now))
                Add_Sql_Text_Parameter("@Weight_Gold", Current_Weight)
                Add_Sql_Text_Parameter("@Stock_Qty", Current_Qty)
                cmd.ExecuteNonQuery()
            End If

            ' Reached only if every statement succeeded; any exception skips the commit, so
            ' nothing is saved.
            transaction.Commit()

        Catch ex As Exception

            ' A SqlTransaction that has already been committed or rolled back has no Connection,
            ' so this check avoids a second rollback.
            If Not (transaction Is Nothing) AndAlso Not (transaction.Connection Is Nothing) Then
                transaction.Rollback()
            End If

            ' The Inventory insert was undone, so the identity it produced no longer points to a
            ' row.
            If Inventory_Created Then
                Inventory_ID = ""
            End If

            ' The Finally checks the state again, so the connection is closed only once.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            Transaction_Failed = "1"

            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

        Finally

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

        End Try

        ' Printing is offered only after a successful commit; a failure shows a message and skips
        ' it.
        If Transaction_Failed = "0" Then

            ' Bulk items ask one yes/no question. When printing goes to an external program, this
            ' counter's Z_Barcode rows are cleared first. Print_All_Barcode is always "0" here.
            If CB_Item_Type.Text = "Bulk" Then

                Dim question = "Do you want to print the barcode ?"
                Dim style = 4 + 272
                Dim title = "Confirm Print !"
                Dim response = Cls_Other_Functions.LocalizedMsgBox(question, style, title)

                If response = MsgBoxResult.Yes Then

                    If Frm_Main.Barcode_Print_From = "External" Then

                        ' Any error from Close is ignored so the cleanup can go on with a fresh
                        ' Open.
                        Try
                            con.Close()
                        Catch

                        End Try

                        sql = " delete Z_Barcode Where Counter=@Counter "
                        cmd = New SqlCommand(sql, con)
                        ' No transaction is bound because the earlier one has already ended.
                        Add_Sql_Text_Parameter("@Counter", Frm_Main.Counter)
                        Try
                            con.Open()
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' If the cleanup fails, the method ends here and no barcode is
                            ' printed.
                            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                            Exit Sub
                        Finally
                            If con.State = ConnectionState.Open Then
                                con.Close()
                            End If
                        End Try

                    End If

                    ' Automatic mode prints without another question and Prompt mode asks once
                    ' more; any other mode prints nothing for Bulk.
                    If Frm_Main.Barcode_Print_Mode = "Automatic" Then

                        Print_All_Barcode = "0"
                        Print_Barcode()

                    ElseIf Frm_Main.Barcode_Print_Mode = "Prompt" Then

                        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to print the barcode ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then

                            Print_All_Barcode = "0"
                            Print_Barcode()

                        End If
                    End If
                End If
            Else

                ' For other stock the user is always asked before printing, whatever the print
                ' mode. A quantity above 1 lets the user choose all labels ("1") or one ("0").
                ' T_Qty must convert to an integer, because CInt here is not inside a Try.
                If Other_Stock = "1" Then 'Other Stock

                    If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to print the barcode ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then

                        If CInt(T_Qty.Text) > 1 Then

                            If Cls_Other_Functions.LocalizedMsgBox("Click on YES if you want to print all barcode, or NO if you want to print 1 piece ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then

                                Print_All_Barcode = "1"

                            Else

                                Print_All_Barcode = "0"

                            End If
                        Else

                            Print_All_Barcode = "0"

                        End If

                        Print_Barcode()

                    End If

                    ' The external print program is started even if the user declined printing
                    ' above.
                    If Frm_Main.Barcode_Print_From = "External" Then

                        Try
                            ' A failure to start the external print program is shown; the saved
                            ' order stands.
                            Process.Start(Frm_Main.Print_External_Location)
                        Catch ex As Exception
                            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
                        End Try

                    End If

                Else

                    ' Automatic mode prints with no first confirmation; it asks only the
                    ' all-or-one question, and only when the quantity is above 1.
                    If Frm_Main.Barcode_Print_Mode = "Automatic" Then

                        If CInt(T_Qty.Text) > 1 Then

                            If Cls_Other_Functions.LocalizedMsgBox("Click on YES if you want to print all barcode, or NO if you want to print 1 piece ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then

                                Print_All_Barcode = "1"

                            Else

                                Print_All_Barcode = "0"

                            End If
                        Else

                            Print_All_Barcode = "0"

                        End If

                        Print_Barcode()

                        ' In Automatic mode the external program is started only after
                        ' Print_Barcode has run.
                        If Frm_Main.Barcode_Print_From = "External" Then

                            Try
                                Process.Start(Frm_Main.Print_External_Location)
                            Catch ex As Exception
                                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
                            End Try

                        End If

                    ElseIf Frm_Main.Barcode_Print_Mode = "Prompt" Then

                        ' Prompt mode asks first and then repeats the all-or-one choice used by
                        ' the other branches.
                        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to print the barcode ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then

                            If CInt(T_Qty.Text) > 1 Then

                                If Cls_Other_Functions.LocalizedMsgBox("Click on YES if you want to print all barcode, or NO if you want to print 1 piece ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then

                                    Print_All_Barcode = "1"

                                Else

                                    Print_All_Barcode = "0"

                                End If
                            Else

                                Print_All_Barcode = "0"

                            End If

                            Print_Barcode()

                        End If

                        ' In Prompt mode the external program is started whether or not the user
                        ' confirmed printing.
                        If Frm_Main.Barcode_Print_From = "External" Then

                            Try
                                Process.Start(Frm_Main.Print_External_Location)
                            Catch ex As Exception
                                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
                            End Try

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Per labor cost price, Piece rows add Weight_Gold times Qty and Bulk rows add Weight_Gold,
    ''' while any other item type adds 0; #Pieces sums Qty. A Piece row with weight 2 and quantity 3
    ''' plus a Bulk row with weight 5 and quantity 1 at the same price give 11 and 4. Only live rows
    ''' of this order and counter are included.
    ''' </summary>
    Sub Load_Summary()

        sql = " SELECT 
    Labor_Cost_Price,
    SUM(CASE 
            WHEN item_type = 'Piece' THEN Weight_Gold * Qty
            WHEN item_type = 'Bulk' THEN Weight_Gold
            ELSE 0
        END) AS [Total Weight],
    SUM(Qty) AS [#Pieces]  from Purchase_Order_Details  where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter Group by Labor_Cost_Price "

        cmd = New SqlCommand(sql, con)
        Add_Sql_Text_Parameter("@PO_ID", T_PO_ID.Text)
        Add_Sql_Text_Parameter("@Counter", Frm_Main.Counter)
        adp = New SqlDataAdapter(cmd)
        Dim table As DataTable = New DataTable()
        Try
            con.Open()
            ' The SELECT runs here and again in Fill. Because con is opened before Fill, Fill
            ' leaves it open, and the Finally closes it.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(table)
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

        ' An empty table is bound too, clearing the grid. A database error is not caught here and
        ' passes to the caller after the connection closes.
        DG_Summary.DataSource = table

    End Sub

    ''' <summary>
    ''' Closing the form does not touch the database; anything not yet saved by Insert_Product is
    ''' not written.
    ''' </summary>
    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click

        Me.Close()

    End Sub

End Class
