' Saves one stone entered on the purchase order form, both as a purchase order line and as stock,
' inside one SQL transaction. The Search button's handler first checks the required fields in a
' fixed order and fills blank numeric fields with defaults. It then either merges the stone into
' the inventory row that already carries Existing_Barcode, recomputing carat-weighted costs, or
' inserts a new inventory row linked to the new order line. Each path also writes a Gems_Audit_Log
' row. All commands share the form's con, cmd, adp and transaction fields. Only after a commit
' does it reload the grid, print the barcode and clear the form.
Imports System.Data.SqlClient
Imports System.IO
Imports BCrypt.Net
Imports System.Drawing.Imaging
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Drawing2D

Partial Public Class Frm_Operations_PO_Gems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relies on form state set before the click: S_ID and CT_ID, whose emptiness is reported as
    ''' Supplier and Category; Existing_Barcode_Flag, Existing_Barcode and Existing_ST for merges;
    ''' New_Barcode_Flag and New_Barcode for generated codes; and the after-discount prices
    ''' Pruchase_Price_Carat_After_Discount and Selling_Price_Carat_After_Discount. Numeric text is
    ''' converted with CDbl inside the Try, so a value that is not a number, such as a carat typed
    ''' as letters, raises an exception and rolls the whole save back.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' When Certificate_Flag is "0" the certificate fields are emptied first. This means no
        ' leftover certificate number is saved, and the duplicate-certificate check inside the
        ' transaction is skipped, because that check only runs for a non-empty number.
        If Certificate_Flag = "0" Then
            Me.T_Certificate_Number.Clear()
            Me.CB_Certificate_Type.Text = ""
        End If
        ' The checks form one ElseIf chain: only the first missing value is reported, and nothing
        ' below runs until every check passes, so no connection is opened for an incomplete entry.
        ' The tests compare against "", so a field holding only spaces passes.
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")

        ElseIf Me.T_Ref_Number.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Reference Number is mandatory", MsgBoxStyle.Information, "")
        ElseIf Me.T_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", MsgBoxStyle.Information, "")
        ElseIf CB_Cut.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cut is mandatory", MsgBoxStyle.Information, "")
        ElseIf CT_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Category is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Stones_Count.Text = "" And CB_No_Stones.Checked = False Then
            Cls_Other_Functions.LocalizedMsgBox("#Stone is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Purchase_Price_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat Purchase price is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Selling_Price_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat Selling price is mandatory", MsgBoxStyle.Information, "")

        ElseIf CB_Group.Text = "" And Frm_Main.Item_Group_Mandatory = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Item Group is mandatory", MsgBoxStyle.Information, "")
        ElseIf CB_Warehouse.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse is mandatory", MsgBoxStyle.Information, "")
        Else
            ' Calls the discount button's handler directly, with no sender or event arguments,
            ' before any value is read for saving. Anything that handler changes on the form is
            ' therefore in place before the values below are taken.
            If CB_Update_Total_Cost.Checked Then
                B_Cal_Discount_Click(Nothing, Nothing)
            End If
            ' Blank optional numeric fields get defaults here, before the transaction, so the
            ' inserts store "0" (or "ct" for the unit) rather than empty text. T_Stone_Size,
            ' T_Purchase_Discount, T_Selling_Discount and T_Cachette_Number are handled the same
            ' way.
            If Me.T_Stones_Count.Text = "" Then
                Me.T_Stones_Count.Text = "0"
            End If
            If Me.T_Stone_Size.Text = "" Then
                Me.T_Stone_Size.Text = "0"
            End If
            If CB_Unit.Text = "" Then
                CB_Unit.Text = "ct"
            End If
            ' Check boxes become the strings "1" and "0". Parcel, NoStones_Flag,
            ' Sell_Stone_Per_Piece and LASER are all written in that form to the tables below.
            If CB_Parcel.Checked Then
                Parcel = "1"
            Else
                Parcel = "0"
            End If

            ' With local image storage, a chosen picture is prepared by
            ' Create_Image_Purchase_Order; without one, the order line points at the placeholder
            ' Empty.jpg in the fixed gallery folder. PO_Directory and File_Name are later joined
            ' into Image_File_Directory for the order line. When Images_Location is anything other
            ' than "Local", both keep the values they already held.
            If Frm_Main.Images_Location = "Local" Then
                If File_Name <> "" Then
                    ' preparing file image name and directory
                    Create_Image_Purchase_Order()
                Else
                    File_Name = "Empty.jpg"
                    PO_Directory = "C:\Backoffice\Gallery\"
                End If
            End If


            If Me.T_Purchase_Discount.Text = "" Then
                Me.T_Purchase_Discount.Text = "0"
            End If
            If Me.T_Selling_Discount.Text = "" Then
                Me.T_Selling_Discount.Text = "0"
            End If
            If Me.T_Cachette_Number.Text = "" Then
                Me.T_Cachette_Number.Text = "0"
            End If

            If Me.CB_No_Stones.Checked Then
                NoStones_Flag = "1"
            Else
                NoStones_Flag = "0"
            End If
            If CB_Sell_By_Piece.Checked Then
                Sell_Stone_Per_Piece = "1"
            Else
                Sell_Stone_Per_Piece = "0"
            End If

            ' Trim can fail only when Existing_Barcode_Flag is Nothing, and the empty Catch
            ' swallows that. Because Nothing compares equal to "" in VB string comparison, the
            ' flag then selects the new-stone path.
            Try
                Existing_Barcode_Flag = Existing_Barcode_Flag.Trim
            Catch
            End Try

            If CB_LASER.Checked Then
                LASER = "1"
            Else
                LASER = "0"
            End If
            Try

                ' transaction is reset before opening so that, if Open or BeginTransaction throws,
                ' the Catch block sees Nothing and skips Rollback. Closing an already open
                ' connection first means the transaction always begins on a freshly opened
                ' connection.
                transaction = Nothing
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                con.Open()
                transaction = con.BeginTransaction()
                ' Transaction_Failed stays "0" unless the Catch block runs. The code after the Try
                ' reads it to decide whether to refresh, print and clear.
                Transaction_Failed = "0"

                ' Counts the non-deleted inventory rows that already carry this certificate
                ' number. A match only warns: answering Yes continues the save, and No leaves the
                ' handler before anything is written.
                If T_Certificate_Number.Text <> "" Then
                    ' validate certificate number
                    sql = " select Count(*) FROM Stones_Inventory where Delete_Flag='0' and Certificate_Number=@Certificate_Number "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Certificate_Number", Me.T_Certificate_Number.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim dtCount As New DataTable
                    ' The command is given the transaction before it runs because SqlClient
                    ' refuses to execute a command that lacks it on a connection with a pending
                    ' local transaction. Every command below repeats this step.
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()

                    adp.Fill(dtCount)
                    ' Count(*) always returns exactly one row, so Rows(0) exists. Any count above
                    ' zero counts as a duplicate; for example, 2 existing rows trigger the prompt.
                    If dtCount.Rows(0).ItemArray(0) > 0 Then
                        If Cls_Other_Functions.LocalizedMsgBox("Attention!!! " & vbCrLf & " An Item with the same Certificate already Exist, Do you want to proceed ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = vbYes Then
                        Else
                            ' Exit Sub inside the Try still runs the Finally block, which closes
                            ' the connection while the transaction holds no writes yet. The
                            ' refresh, print and clear steps come after the Try, so they are
                            ' skipped.
                            Exit Sub
                        End If

                    End If
                End If

                ' T_Total_Selling_Price is filled only when it is blank, as selling price per
                ' carat times carat, rounded to two decimals. For example, 1000 per carat and 1.25
                ' ct give 1250. A typed value is kept.
                If Not Me.T_Total_Selling_Price.Text = "" Then
                Else
                    Me.T_Total_Selling_Price.Text = Math.Round(CDbl(Me.T_Selling_Price_Carat.Text) * CDbl(Me.T_Carat.Text), 2)
                End If
                ' Existing_Barcode_Flag "1" merges this purchase into the inventory row whose
                ' Barcode is Existing_Barcode; any other value creates a new inventory row. Both
                ' paths first record the purchase in Purchase_Order_Details.
                If Existing_Barcode_Flag = "1" Then

                    ' adding to an existing barcode using existing flow
                    ' inserting into PO details
                    sql = "Insert into Purchase_Order_Details (Counter,TD_Percentage, Table_Percentage, 
                  Laser,Parcel,Remarks,Unit,Sell_Stone_Per_Piece,Stone_Type, Warehouse,PO_ID, S_ID, Entry_Date, Ref_Number, Carat, Cut, Clarity, Color, CT_ID, Category, 
                    Description,  Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, 
                                Total_Cost_Price, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Total_Selling_Price, 
                Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, Image_File_Name,
            Image_File_Directory,Delete_Flag
            ,NoStones_Flag,FL,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,Shape_Directory,Collection, Dimension_Length, Dimension_Width, Dimension_Depth,Origin

            
            ) values (  @Counter, @TD_Percentage, @Table_Percentage, @Laser, @Parcel, @Remarks, @Unit, @Sell_Stone_Per_Piece, @Stone_Type, @Warehouse, @PO_ID, @S_ID, @Entry_Date, @Ref_Number,
            @Carat, @Cut, @Clarity, @Color, @CT_ID, @Category,
            @Description, @Stone_Size, '0', @Stones_Qty, @Purchase_Price_Carat, @Discount_Cost, @Purchase_Price_Carat_After_Discount,
            @Total_Cost_Price, @Selling_Price_Carat,
            @Discount_Selling, 
             @Selling_Price_Carat_After_Discount, @Total_Selling_Price,
             @Certificate_Flag, @Certificate_Type, @Certificate_Number, @Cachette_Number,
             @Image_File_Name, @Image_File_Directory, '0',
             @NoStones_Flag, @FL, @Finish_Cut, @Finish_Polish,
             @Finish_Symmetry, @Shades, @Shape_Directory, @Collection
                , @Dimension_Length, @Dimension_Width, @Dimension_Depth, @Origin
            )  ; SELECT SCOPE_IDENTITY()"
                    ' The order-line insert has the same columns in both paths and the same values
                    ' except Ref_Number. ST_A_ID and Delete_Flag are fixed at '0' in the SQL
                    ' itself.
                    cmd = New SqlCommand(sql, con)
                    ' Appending "" turns a Nothing field into an empty string, because SqlClient
                    ' treats a parameter whose Value is Nothing as not supplied and fails the
                    ' command. AddWithValue infers NVarChar from each string, so numeric columns
                    ' receive text and depend on the server converting it.
                    cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
                    cmd.Parameters.AddWithValue("@TD_Percentage", Me.T_TD_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Table_Percentage", Me.T_TABLE_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Laser", LASER.Trim)
                    cmd.Parameters.AddWithValue("@Parcel", Parcel)
                    cmd.Parameters.AddWithValue("@Remarks", Me.T_REMARKS.Text)
                    cmd.Parameters.AddWithValue("@Unit", CB_Unit.Text)
                    cmd.Parameters.AddWithValue("@Sell_Stone_Per_Piece", Sell_Stone_Per_Piece)
                    cmd.Parameters.AddWithValue("@Stone_Type", Me.CB_Stone_Name.Text)
                    cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
                    ' In this path the order line's Ref_Number is the existing barcode rather than
                    ' the reference typed on the form, which ties the line to the stock row being
                    ' merged into.
                    cmd.Parameters.AddWithValue("@Ref_Number", Existing_Barcode & "")
                    cmd.Parameters.AddWithValue("@Carat", Me.T_Carat.Text)
                    cmd.Parameters.AddWithValue("@Cut", Me.CB_Cut.Text)
                    cmd.Parameters.AddWithValue("@Clarity", Me.CB_Clarity.Text)
                    cmd.Parameters.AddWithValue("@Color", Me.CB_Color.Text)
                    cmd.Parameters.AddWithValue("@CT_ID", CT_ID & "")
                    cmd.Parameters.AddWithValue("@Category", Me.CB_Category.Text)
                    cmd.Parameters.AddWithValue("@Description", Me.T_Description.Text)
                    cmd.Parameters.AddWithValue("@Stone_Size", Me.T_Stone_Size.Text)
                    cmd.Parameters.AddWithValue("@Stones_Qty", Me.T_Stones_Count.Text)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat", Me.T_Purchase_Price_Carat.Text)
                    cmd.Parameters.AddWithValue("@Discount_Cost", Me.T_Purchase_Discount.Text)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat_After_Discount", Pruchase_Price_Carat_After_Discount & "")
                    cmd.Parameters.AddWithValue("@Total_Cost_Price", Me.T_Total_Cost_Price_CT.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat", Me.T_Selling_Price_Carat.Text)
                    cmd.Parameters.AddWithValue("@Discount_Selling", Me.T_Selling_Discount.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat_After_Discount", Selling_Price_Carat_After_Discount & "")
                    cmd.Parameters.AddWithValue("@Total_Selling_Price", Me.T_Total_Selling_Price_CT.Text)
                    cmd.Parameters.AddWithValue("@Certificate_Flag", Certificate_Flag & "")
                    cmd.Parameters.AddWithValue("@Certificate_Type", Me.CB_Certificate_Type.Text)
                    cmd.Parameters.AddWithValue("@Certificate_Number", T_Certificate_Number.Text)
                    cmd.Parameters.AddWithValue("@Cachette_Number", Me.T_Cachette_Number.Text)
                    cmd.Parameters.AddWithValue("@Image_File_Name", File_Name & "")
                    ' Image_File_Directory holds the full path, PO_Directory followed by
                    ' File_Name, while Image_File_Name holds the bare name.
                    cmd.Parameters.AddWithValue("@Image_File_Directory", PO_Directory & File_Name)
                    cmd.Parameters.AddWithValue("@NoStones_Flag", NoStones_Flag)
                    cmd.Parameters.AddWithValue("@FL", Me.CB_FL.Text)
                    cmd.Parameters.AddWithValue("@Finish_Cut", CB_Finish_Cut.Text)
                    cmd.Parameters.AddWithValue("@Finish_Polish", CB_Finish_Polish.Text)
                    cmd.Parameters.AddWithValue("@Finish_Symmetry", CB_Finish_Symmetry.Text)
                    cmd.Parameters.AddWithValue("@Shades", CB_Shades.Text)
                    cmd.Parameters.AddWithValue("@Shape_Directory", Shape_Directory & "")
                    cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Length", T_DIMENSIONS_LENGTH.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Width", T_DIMENSIONS_WIDTH.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Depth", T_DIMENSIONS_DEPTH.Text)
                    cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                    cmd.Transaction = transaction
                    ' The trailing SELECT SCOPE_IDENTITY() makes ExecuteScalar return the identity
                    ' of the order line just inserted. POD_ID is assigned before
                    ' Update_DB_IMAGE_PO is called.
                    POD_ID = cmd.ExecuteScalar
                    ' Uploading image to DB

                    Update_DB_IMAGE_PO()

                    ' The merged stone total comes from Existing_ST as held on the form; the
                    ' merged carat is taken from the row read below. So 1.5 ct added to 2 ct
                    ' gives a carat balance of 3.5. These totals are also logged as the
                    ' balances in the audit row.
                    Dim Total_ST As String = CDbl(Me.T_Stones_Count.Text) + CDbl(Existing_ST)
                    ' getting existing values
                    sql = " Select Carat,Purchase_Price_Carat, Discount_Cost, 
                  Purchase_Price_Carat_After_Discount from Stones_Inventory   Where Barcode=@Barcode and Delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", Existing_Barcode & "")
                    adp = New SqlDataAdapter(cmd)
                    Dim Dataset5 As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()

                    adp.Fill(Dataset5)
                    ' The merge needs the existing stock row. If no non-deleted row has
                    ' Existing_Barcode, Rows(0) throws and the Catch rolls back the order line
                    ' already inserted. A NULL in any of the four columns also throws on the
                    ' String conversion, with the same rollback.
                    Dim EX_Carat As String = Dataset5.Rows(0)("Carat")
                    Dim EX_Purchase_Price_Carat As String = Dataset5.Rows(0)("Purchase_Price_Carat")
                    Dim EX_Discount_Cost As String = Dataset5.Rows(0)("Discount_Cost")
                    Dim EX_selling_Price_Carat_After_Discount As String = Dataset5.Rows(0)("Purchase_Price_Carat_After_Discount")

                    Dim New_Carat As String = CDbl(EX_Carat) + CDbl(Me.T_Carat.Text)
                    Dim New_Carat_Price As String = CDbl(EX_Purchase_Price_Carat) + CDbl(Me.T_Purchase_Price_Carat.Text)
                    Dim New_Discount As String = CDbl(EX_Discount_Cost) + CDbl(Me.T_Purchase_Discount.Text)
                    Dim New_Carat_Price_After_Discount As String = CDbl(EX_selling_Price_Carat_After_Discount) + CDbl(Me.Pruchase_Price_Carat_After_Discount)

                    ' Weighted average cost per carat after the merge. Example: 2 ct held at
                    ' 100 plus 3 ct bought at 200 gives (2*100 + 3*200) / 5 = 160. The divisor
                    ' is New_Carat, built from EX_Carat as just read, the same existing weight
                    ' as in the numerator. A zero divisor raises no error
                    ' in Double arithmetic; the result becomes NaN or infinity and is sent as
                    ' text.
                    Dim WaP_price_Carat As String = ((CDbl(EX_Purchase_Price_Carat) * CDbl(EX_Carat)) + (CDbl(Me.T_Purchase_Price_Carat.Text) * CDbl(Me.T_Carat.Text))) / CDbl(New_Carat)
                    ' Discounts are averaged by carat in the same way. For example, 2 ct at a
                    ' discount of 10 and 3 ct at 5 give (2*10 + 3*5) / 5 = 7.
                    Dim WaP_Discount As String = ((CDbl(EX_Discount_Cost) * CDbl(EX_Carat)) + (CDbl(Me.T_Purchase_Discount.Text) * CDbl(Me.T_Carat.Text))) / CDbl(New_Carat)
                    ' The after-discount cost is weighted the same way, using
                    ' Pruchase_Price_Carat_After_Discount for the new stones. For example, 2 ct at
                    ' 90 plus 3 ct at 190 gives (180 + 570) / 5 = 150.
                    Dim WaP_Carat_Price_After_Discount As String = ((CDbl(EX_selling_Price_Carat_After_Discount) * CDbl(EX_Carat)) + (CDbl(Me.Pruchase_Price_Carat_After_Discount) * CDbl(Me.T_Carat.Text))) / CDbl(New_Carat)

                    ' updating stones inventory
                    sql = " Update Stones_Inventory set TD_Percentage=@TD_Percentage,Table_Percentage=@Table_Percentage,Laser=@Laser,Parcel=@Parcel,Remarks =@Remarks,Unit=@Unit,Collection =@Collection,Sell_Stone_Per_Piece=@Sell_Stone_Per_Piece,
                  Carat=@Carat, Stones_Qty=@Stones_Qty,
                  Purchase_Price_Carat=@Purchase_Price_Carat, 
                  Discount_Cost=@Discount_Cost, 
                  Purchase_Price_Carat_After_Discount =@Purchase_Price_Carat_After_Discount,
                    Selling_Price_Carat=@Selling_Price_Carat, 
                  Discount_Selling=@Discount_Selling, 
                  selling_Price_Carat_After_Discount =@Selling_Price_Carat_After_Discount

                    Where Barcode=@Barcode and Delete_Flag='0' "
                    ' Carat, stone count and the three purchase costs receive the merged values
                    ' computed above. Remarks, flags, unit, collection, the TD and table
                    ' percentages and all three selling values are replaced by this form's values.
                    ' The existing row's warehouse, description and certificate columns are left
                    ' unchanged. Every non-deleted row with the barcode is updated, and the return
                    ' of ExecuteScalar is not used.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@TD_Percentage", Me.T_TD_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Table_Percentage", Me.T_TABLE_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Laser", LASER.Trim)
                    cmd.Parameters.AddWithValue("@Parcel", Parcel)
                    cmd.Parameters.AddWithValue("@Remarks", Me.T_REMARKS.Text)
                    cmd.Parameters.AddWithValue("@Unit", Me.CB_Unit.Text)
                    cmd.Parameters.AddWithValue("@Collection", Me.CB_Collection.Text)
                    cmd.Parameters.AddWithValue("@Sell_Stone_Per_Piece", Sell_Stone_Per_Piece)
                    cmd.Parameters.AddWithValue("@Carat", New_Carat)
                    cmd.Parameters.AddWithValue("@Stones_Qty", Total_ST)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat", WaP_price_Carat)
                    cmd.Parameters.AddWithValue("@Discount_Cost", WaP_Discount)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat_After_Discount", WaP_Carat_Price_After_Discount)
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat", Me.T_Selling_Price_Carat.Text)
                    cmd.Parameters.AddWithValue("@Discount_Selling", Me.T_Selling_Discount.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat_After_Discount", Selling_Price_Carat_After_Discount & "")
                    cmd.Parameters.AddWithValue("@Barcode", Existing_Barcode & "")
                    cmd.Transaction = transaction
                    cmd.ExecuteScalar()
                    ' Gems Audit Log Query
                    sql = " Insert into Gems_Audit_Log (Purchase_Price_Per_Carat, Total_Purchase_Price, Selling_Price_Per_Carat, Total_Selling_Price,
                    TD_Percentage, Table_Percentage, 
                  Laser,Parcel,Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Purchase_Price_Per_Carat, @Total_Purchase_Price, @Selling_Price_Per_Carat, @Total_Selling_Price, @TD_Percentage, @Table_Percentage, 
                  @Laser,@Parcel,@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    ' The audit row records the added amounts in CT and Stones and the merged
                    ' totals as balances, while Description carries the supplier name. Entry_Date
                    ' is Now formatted as text in the current culture, and Modified_By is the
                    ' login name in upper case.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Existing_Barcode
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Add To Existing Purchase Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Me.T_Carat.Text
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Me.T_Stones_Count.Text
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = New_Carat
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Total_ST
                    cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Supplier_Name.Text
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Me.CB_Warehouse.Text
                    cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = Me.T_REMARKS.Text
                    cmd.Parameters.Add("@Parcel", SqlDbType.VarChar).Value = Parcel
                    cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = Me.T_TD_PERCENTAGE.Text
                    cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = Me.T_TABLE_PERCENTAGE.Text
                    cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = LASER
                    cmd.Parameters.Add("@Purchase_Price_Per_Carat", SqlDbType.VarChar).Value = Pruchase_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Purchase_Price", SqlDbType.VarChar).Value = Me.T_Total_Cost_Price_CT.Text
                    cmd.Parameters.Add("@Selling_Price_Per_Carat", SqlDbType.VarChar).Value = Selling_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.VarChar).Value = Me.T_Total_Selling_Price_CT.Text

                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Else
                    ' if barcode is blank, then admin has no refrence number, then it will be automatically generated 
                    If New_Barcode_Flag = "1" Then
                        Prefix = ""

                        Me.T_Ref_Number.Text = New_Barcode
                    End If

                    ' PO details table query 
                    sql = "Insert into Purchase_Order_Details (Counter,TD_Percentage, Table_Percentage, Laser,Parcel,Remarks,Unit, Sell_Stone_Per_Piece,Stone_Type,Warehouse,PO_ID, S_ID, Entry_Date, Ref_Number, Carat, Cut, Clarity, Color, CT_ID, Category, 
                    Description,  Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, 
                                Total_Cost_Price, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Total_Selling_Price, 
                Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, Image_File_Name,
            Image_File_Directory,Delete_Flag
            ,NoStones_Flag,FL,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,Shape_Directory,Collection, Dimension_Length, Dimension_Width, Dimension_Depth,Origin

            
            ) values (  @Counter, @TD_Percentage, @Table_Percentage, @Laser, @Parcel, @Remarks, @Unit, @Sell_Stone_Per_Piece, @Stone_Type, @Warehouse, @PO_ID, @S_ID, @Entry_Date, @Ref_Number,
            @Carat, @Cut, @Clarity, @Color, @CT_ID, @Category,
            @Description, @Stone_Size, '0', @Stones_Qty, @Purchase_Price_Carat, @Discount_Cost, @Purchase_Price_Carat_After_Discount,
            @Total_Cost_Price, @Selling_Price_Carat,
            @Discount_Selling, 
             @Selling_Price_Carat_After_Discount, @Total_Selling_Price,
             @Certificate_Flag, @Certificate_Type, @Certificate_Number, @Cachette_Number,
             @Image_File_Name, @Image_File_Directory, '0',
             @NoStones_Flag, @FL, @Finish_Cut, @Finish_Polish,
             @Finish_Symmetry, @Shades, @Shape_Directory, @Collection
                    , @Dimension_Length, @Dimension_Width, @Dimension_Depth, @Origin
            )  ; SELECT SCOPE_IDENTITY()"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
                    cmd.Parameters.AddWithValue("@TD_Percentage", Me.T_TD_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Table_Percentage", Me.T_TABLE_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Laser", LASER.Trim)
                    cmd.Parameters.AddWithValue("@Parcel", Parcel)
                    cmd.Parameters.AddWithValue("@Remarks", Me.T_REMARKS.Text)
                    cmd.Parameters.AddWithValue("@Unit", CB_Unit.Text)
                    cmd.Parameters.AddWithValue("@Sell_Stone_Per_Piece", Sell_Stone_Per_Piece)
                    cmd.Parameters.AddWithValue("@Stone_Type", Me.CB_Stone_Name.Text)
                    cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
                    ' Ref_Number is Prefix joined to the typed reference; with Prefix "GM" and
                    ' reference "105" the stored value is "GM105". The same join becomes the
                    ' inventory Barcode and the audit Barcode.
                    cmd.Parameters.AddWithValue("@Ref_Number", Prefix & T_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@Carat", Me.T_Carat.Text)
                    cmd.Parameters.AddWithValue("@Cut", Me.CB_Cut.Text)
                    cmd.Parameters.AddWithValue("@Clarity", Me.CB_Clarity.Text)
                    cmd.Parameters.AddWithValue("@Color", Me.CB_Color.Text)
                    cmd.Parameters.AddWithValue("@CT_ID", CT_ID & "")
                    cmd.Parameters.AddWithValue("@Category", Me.CB_Category.Text)
                    cmd.Parameters.AddWithValue("@Description", Me.T_Description.Text)
                    cmd.Parameters.AddWithValue("@Stone_Size", Me.T_Stone_Size.Text)
                    cmd.Parameters.AddWithValue("@Stones_Qty", Me.T_Stones_Count.Text)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat", Me.T_Purchase_Price_Carat.Text)
                    cmd.Parameters.AddWithValue("@Discount_Cost", Me.T_Purchase_Discount.Text)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat_After_Discount", Pruchase_Price_Carat_After_Discount & "")
                    cmd.Parameters.AddWithValue("@Total_Cost_Price", Me.T_Total_Cost_Price_CT.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat", Me.T_Selling_Price_Carat.Text)
                    cmd.Parameters.AddWithValue("@Discount_Selling", Me.T_Selling_Discount.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat_After_Discount", Selling_Price_Carat_After_Discount & "")
                    cmd.Parameters.AddWithValue("@Total_Selling_Price", Me.T_Total_Selling_Price_CT.Text)
                    cmd.Parameters.AddWithValue("@Certificate_Flag", Certificate_Flag & "")
                    cmd.Parameters.AddWithValue("@Certificate_Type", Me.CB_Certificate_Type.Text)
                    cmd.Parameters.AddWithValue("@Certificate_Number", Me.T_Certificate_Number.Text)
                    cmd.Parameters.AddWithValue("@Cachette_Number", Me.T_Cachette_Number.Text)
                    cmd.Parameters.AddWithValue("@Image_File_Name", File_Name & "")
                    cmd.Parameters.AddWithValue("@Image_File_Directory", PO_Directory & File_Name)
                    cmd.Parameters.AddWithValue("@NoStones_Flag", NoStones_Flag)
                    cmd.Parameters.AddWithValue("@FL", Me.CB_FL.Text)
                    cmd.Parameters.AddWithValue("@Finish_Cut", CB_Finish_Cut.Text)
                    cmd.Parameters.AddWithValue("@Finish_Polish", CB_Finish_Polish.Text)
                    cmd.Parameters.AddWithValue("@Finish_Symmetry", CB_Finish_Symmetry.Text)
                    cmd.Parameters.AddWithValue("@Shades", CB_Shades.Text)
                    cmd.Parameters.AddWithValue("@Shape_Directory", Shape_Directory & "")
                    cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Length", T_DIMENSIONS_LENGTH.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Width", T_DIMENSIONS_WIDTH.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Depth", T_DIMENSIONS_DEPTH.Text)
                    cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                    cmd.Transaction = transaction
                    ' POD_ID must be set here, before the inventory insert, because that row
                    ' stores it to link the stock item to this order line.
                    POD_ID = cmd.ExecuteScalar
                    ' Uploading image to DB

                    Update_DB_IMAGE_PO()
                    ' price in secondary currency
                    Dim Secondary_Currency_Flag As String
                    ' Secondary_Currency_Flag is written only to a new inventory row; the merge
                    ' path does not touch it.
                    If CB_Prices_Secondary_Currency.Checked Then
                        Secondary_Currency_Flag = "1"
                    Else
                        Secondary_Currency_Flag = "0"
                    End If
                    ' stone inventory query
                    Dim Ref_Number_Inventory As String
                    ' The prefix reset repeats the earlier one so that Prefix is "" again for the
                    ' inventory row. Generated codes store Ref_Number "0" and keep the code only
                    ' in Barcode. Typed references store the reference in Ref_Number and Prefix
                    ' plus the reference in Barcode.
                    If New_Barcode_Flag = "1" Then
                        Prefix = ""

                        Me.T_Ref_Number.Text = New_Barcode
                        Ref_Number_Inventory = "0"
                    Else
                        Ref_Number_Inventory = Me.T_Ref_Number.Text
                    End If
                    sql = "Insert into Stones_Inventory (Item_Group,TD_Percentage, Table_Percentage, Laser,Parcel,Carat_Pending, Stones_Qty_Pending,Remarks,Unit,Sell_Stone_Per_Piece,Stone_Type,Secondary_Currency_Flag,Warehouse,QTY,POD_ID, PO_ID, S_ID, Entry_Date, Prefix,Ref_Number,Barcode, Carat, Cut, 
                Clarity, Color, CT_ID, Category, Description,  Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, 
                Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type, 
                Certificate_Number, Cachette_Number, Image_File_Name, Image_File_Directory,Delete_Flag
              ,NoStones_Flag,FL,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,Shape_Directory,Collection, 
                  Dimension_Length, Dimension_Width, Dimension_Depth,Brand,Origin,Stone_Treatment

              ) values (  @Item_Group, @TD_Percentage, @Table_Percentage, @Laser, @Parcel, '0', '0', @Remarks, @Unit, @Sell_Stone_Per_Piece, @Stone_Type, @Secondary_Currency_Flag, @Warehouse, '1', @POD_ID, @PO_ID, @S_ID, @Entry_Date, @Prefix,
              @Ref_Number, @Barcode, @Carat, @Cut
              , @Clarity, @Color, @CT_ID, @Category, @Description,
              @Stone_Size, '0', @Stones_Qty, @Purchase_Price_Carat, @Discount_Cost, @Purchase_Price_Carat_After_Discount,
              @Selling_Price_Carat, @Discount_Selling, @Selling_Price_Carat_After_Discount, @Certificate_Flag,
               @Certificate_Type, @Certificate_Number, @Cachette_Number, @Image_File_Name,
               @Image_File_Directory, '0',
               @NoStones_Flag, @FL, @Finish_Cut, @Finish_Polish, 
               @Finish_Symmetry, @Shades, @Shape_Directory, @Collection
                         , @Dimension_Length, @Dimension_Width, @Dimension_Depth, @Brand, @Origin, @Stone_Treatment
                    ) ; SELECT SCOPE_IDENTITY()"
                    ' Fixed literals in the insert give each new stock row QTY 1, zero pending
                    ' carat and stones, ST_A_ID 0 and Delete_Flag 0.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                    cmd.Parameters.AddWithValue("@TD_Percentage", Me.T_TD_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Table_Percentage", Me.T_TABLE_PERCENTAGE.Text)
                    cmd.Parameters.AddWithValue("@Laser", LASER.Trim)
                    cmd.Parameters.AddWithValue("@Parcel", Parcel)
                    cmd.Parameters.AddWithValue("@Remarks", Me.T_REMARKS.Text)
                    cmd.Parameters.AddWithValue("@Unit", CB_Unit.Text)
                    cmd.Parameters.AddWithValue("@Sell_Stone_Per_Piece", Sell_Stone_Per_Piece)
                    cmd.Parameters.AddWithValue("@Stone_Type", Me.CB_Stone_Name.Text)
                    cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", Secondary_Currency_Flag)
                    cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@POD_ID", POD_ID & "")
                    cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
                    cmd.Parameters.AddWithValue("@Prefix", Prefix & "")
                    cmd.Parameters.AddWithValue("@Ref_Number", Ref_Number_Inventory)
                    cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@Carat", Me.T_Carat.Text)
                    cmd.Parameters.AddWithValue("@Cut", Me.CB_Cut.Text)
                    cmd.Parameters.AddWithValue("@Clarity", Me.CB_Clarity.Text)
                    cmd.Parameters.AddWithValue("@Color", Me.CB_Color.Text)
                    cmd.Parameters.AddWithValue("@CT_ID", CT_ID & "")
                    cmd.Parameters.AddWithValue("@Category", Me.CB_Category.Text)
                    cmd.Parameters.AddWithValue("@Description", Me.T_Description.Text)
                    cmd.Parameters.AddWithValue("@Stone_Size", Me.T_Stone_Size.Text)
                    cmd.Parameters.AddWithValue("@Stones_Qty", Me.T_Stones_Count.Text)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat", Me.T_Purchase_Price_Carat.Text)
                    cmd.Parameters.AddWithValue("@Discount_Cost", Me.T_Purchase_Discount.Text)
                    cmd.Parameters.AddWithValue("@Purchase_Price_Carat_After_Discount", Pruchase_Price_Carat_After_Discount & "")
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat", Me.T_Selling_Price_Carat.Text)
                    cmd.Parameters.AddWithValue("@Discount_Selling", Me.T_Selling_Discount.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price_Carat_After_Discount", Selling_Price_Carat_After_Discount & "")
                    cmd.Parameters.AddWithValue("@Certificate_Flag", Certificate_Flag & "")
                    cmd.Parameters.AddWithValue("@Certificate_Type", Me.CB_Certificate_Type.Text)
                    cmd.Parameters.AddWithValue("@Certificate_Number", Me.T_Certificate_Number.Text)
                    cmd.Parameters.AddWithValue("@Cachette_Number", Me.T_Cachette_Number.Text)
                    cmd.Parameters.AddWithValue("@Image_File_Name", File_Name & "")
                    ' This uses Stone_Directory as it stands before the insert. The final
                    ' inventory path is decided further down and written onto this row by its id.
                    cmd.Parameters.AddWithValue("@Image_File_Directory", Stone_Directory & File_Name)
                    cmd.Parameters.AddWithValue("@NoStones_Flag", NoStones_Flag)
                    cmd.Parameters.AddWithValue("@FL", Me.CB_FL.Text)
                    cmd.Parameters.AddWithValue("@Finish_Cut", CB_Finish_Cut.Text)
                    cmd.Parameters.AddWithValue("@Finish_Polish", CB_Finish_Polish.Text)
                    cmd.Parameters.AddWithValue("@Finish_Symmetry", CB_Finish_Symmetry.Text)
                    cmd.Parameters.AddWithValue("@Shades", CB_Shades.Text)
                    cmd.Parameters.AddWithValue("@Shape_Directory", Shape_Directory & "")
                    cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Length", T_DIMENSIONS_LENGTH.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Width", T_DIMENSIONS_WIDTH.Text)
                    cmd.Parameters.AddWithValue("@Dimension_Depth", T_DIMENSIONS_DEPTH.Text)
                    cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                    cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                    cmd.Parameters.AddWithValue("@Stone_Treatment", CB_Stone_Treatment.Text)
                    cmd.Transaction = transaction
                    ' Inventory_ID takes the new row's identity from SCOPE_IDENTITY, and the later
                    ' path update finds the row through it.
                    Inventory_ID = cmd.ExecuteScalar
                    Update_DB_IMAGE_Inventory()
                    ' Gems Audit Log Query
                    sql = " Insert into Gems_Audit_Log (Purchase_Price_Per_Carat, Total_Purchase_Price, Selling_Price_Per_Carat, Total_Selling_Price,
        TD_Percentage, Table_Percentage, Laser,Parcel,Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Purchase_Price_Per_Carat, @Total_Purchase_Price, @Selling_Price_Per_Carat, @Total_Selling_Price, 
        @TD_Percentage, @Table_Percentage, @Laser,@Parcel,@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    ' For a new stone the balances equal the amounts entered, since nothing was
                    ' held under this barcode before. The Action text "Purchase Order" separates
                    ' these audit rows from merges.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Prefix & T_Ref_Number.Text
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Purchase Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Me.T_Carat.Text
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Me.T_Stones_Count.Text
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Me.T_Carat.Text
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Me.T_Stones_Count.Text

                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Me.CB_Warehouse.Text
                    cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = Me.T_REMARKS.Text
                    cmd.Parameters.Add("@Parcel", SqlDbType.VarChar).Value = Parcel
                    cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = Me.T_TD_PERCENTAGE.Text
                    cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = Me.T_TABLE_PERCENTAGE.Text
                    cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = LASER
                    cmd.Parameters.Add("@Purchase_Price_Per_Carat", SqlDbType.VarChar).Value = Pruchase_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Purchase_Price", SqlDbType.VarChar).Value = Me.T_Total_Cost_Price_CT.Text
                    cmd.Parameters.Add("@Selling_Price_Per_Carat", SqlDbType.VarChar).Value = Selling_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.VarChar).Value = Me.T_Total_Selling_Price_CT.Text

                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    ' Only for local storage is Stone_Directory reset to Frm_Main.Stones_Directory
                    ' and the inventory image prepared. A missing image, or the placeholder set
                    ' for the order line, falls back to Empty.jpg in the gallery folder. For other
                    ' storage modes Stone_Directory is unchanged, so the update below rewrites the
                    ' same path the insert used.
                    If Frm_Main.Images_Location = "Local" Then
                        Stone_Directory = Frm_Main.Stones_Directory
                        If File_Name <> "" And File_Name <> "Empty.jpg" Then
                            Create_Image_Stone_Inventory()
                        Else
                            File_Name = "Empty.jpg"
                            Stone_Directory = "C:\Backoffice\Gallery\"
                        End If
                    End If

                    ' This update runs in the same transaction, so the inventory row and its final
                    ' image path are committed together or not at all.
                    sql = "Update Stones_Inventory set Image_File_Directory=@Image_File_Directory where id=@id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Image_File_Directory", Stone_Directory & File_Name)
                    cmd.Parameters.AddWithValue("@id", Inventory_ID & "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

                ' Commit is the single point where the order line, the inventory change and the
                ' audit row become permanent. Any exception before it lands in Catch and undoes
                ' all of them.
                transaction.Commit()

            Catch ex As Exception
                ' transaction is Nothing only if opening the connection or starting the
                ' transaction failed, so Rollback is skipped in that case. The exception detail is
                ' discarded, and the user sees a generic failure message.
                If Not transaction Is Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                ' The flag keeps the entered values on the form, because the refresh, printing and
                ' clearing below run only for "0".
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            Finally
                ' Finally closes the connection on success, on failure and on the early exit after
                ' the certificate prompt.
                If con.State = ConnectionState.Open Then con.Close()

            End Try
            ' Load_Stones_Grid runs first, then barcode printing. Clear_Fields comes last, so the
            ' form still holds this stone's values while Print_Barcode runs.
            If Transaction_Failed = "0" Then
                Load_Stones_Grid()


                ' "Automatic" prints without asking, "Prompt" asks with No as the default button,
                ' and any other mode prints nothing.
                If Frm_Main.Barcode_Print_Mode = "Automatic" Then
                    Print_Barcode()
                ElseIf Frm_Main.Barcode_Print_Mode = "Prompt" Then
                    If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to print the barcode ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = vbYes Then
                        Print_Barcode()
                    End If
                End If
                Clear_Fields()
            End If
        End If

    End Sub


End Class
