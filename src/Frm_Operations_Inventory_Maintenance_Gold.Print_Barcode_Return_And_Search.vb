' Writes label rows for the current gold item into Z_Barcode, each print action also adding an
' inventory_Audit_log entry. It also returns an item to its supplier while adjusting the
' supplier's dollar and gold balances, and searches Purchase Order inventory into the DG grid. All
' database work goes through the shared sql, cmd, con and adp members: each statement builds a new
' SqlCommand on con, and con is opened and closed around each single execution. Price and weight
' text boxes are read as numbers with CDbl, and some of them are overwritten with normalized
' values (zeros, a rounded weight) before they are used. The return flow ends by re-running the
' search and clearing the form.
Imports System.Data.SqlClient
Imports BCrypt.Net
Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label values come straight from the form's text boxes; blank labor price fields are first
    ''' set to "0" so the CDbl comparisons below do not fail on them. An empty or non-numeric weight
    ''' makes CDbl throw, in which case Finally still closes the connection and the exception
    ''' reaches the caller.
    ''' </summary>
    Sub Print_Barcode()
        Try

        If T_Labor_Selling_Price_Fixed.Text = "" Then
            T_Labor_Selling_Price_Fixed.Text = "0"
        End If


        If T_Labor_Selling_Price_USD.Text = "" Then
            T_Labor_Selling_Price_USD.Text = "0"
        End If


        ' Line3 is the selling-price label: USD "0" with Fixed "20" gives "20"; USD "5" with Fixed
        ' "0" gives "L:5"; both nonzero give "L:5F:20". When both are zero the first branch wins
        ' and Line3 is the fixed text "0".
        Dim Line3 As String
        If CDbl(T_Labor_Selling_Price_USD.Text) = 0 Then

            Line3 = T_Labor_Selling_Price_Fixed.Text

        ElseIf CDbl(T_Labor_Selling_Price_Fixed.Text) = 0 Then

            Line3 = "L:" & T_Labor_Selling_Price_USD.Text

        Else

            Line3 = "L:" & T_Labor_Selling_Price_USD.Text & "F:" & T_Labor_Selling_Price_Fixed.Text

        End If

        ' The weight is rounded and written back before any parameter reads it, so 12.3456 becomes
        ' 12.35 in the box and in every value built from it.
        T_Weight_Gold.Text = Math.Round(CDbl(T_Weight_Gold.Text), 2)

        If T_Labor_Cost_Price_Fixed.Text = "" Then
            T_Labor_Cost_Price_Fixed.Text = "0"
        End If


        ' Line4 carries the fixed cost as "FC" plus its text, e.g. "FC15", only when it is
        ' positive; zero or a negative amount gives an empty line.
        Dim Line4 As String

        If CDbl(T_Labor_Cost_Price_Fixed.Text) > 0 Then

            Line4 = "FC" & T_Labor_Cost_Price_Fixed.Text

        Else

            Line4 = ""

        End If

        If T_Labor_Cost_Price_Usd.Text = "" Then
            T_Labor_Cost_Price_Usd.Text = "0"
        End If

        ' Line5 is the per-gram cost text unchanged (the empty strings around it add nothing) when
        ' positive, otherwise empty.
        Dim Line5 As String

        If CDbl(T_Labor_Cost_Price_Usd.Text) > 0 Then

            Line5 = "" & T_Labor_Cost_Price_Usd.Text & ""

        Else

            Line5 = ""

        End If

        ' Line1 has no local declaration here, so its value outlives this call; it repeats the
        ' "L:" USD selling price when that price is nonzero.
        If CDbl(T_Labor_Selling_Price_USD.Text) <> 0 Then
            Line1 = "L:" & T_Labor_Selling_Price_USD.Text

        Else
            Line1 = ""
        End If

        ' The hex form of the Barcode member feeds @Encoded_Barcode, while @Barcode keeps the
        ' plain value.
        Dim Encoded_Barcode As String = StringToHex(Barcode)

        ' One parameter set is built here and given to every Z_Barcode insert below, each of which
        ' references only a subset of it. The lambda closes over Line1, Line3 to Line5 and the
        ' encoded barcode computed above, and the "" & prefixes turn Nothing into an empty string.
        Dim Add_Barcode_Parameters = Sub(c As SqlCommand)
                                         c.Parameters.AddWithValue("@Encoded_Barcode", "" & Encoded_Barcode)
                                         c.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                                         c.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                                         c.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                                         c.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
                                         ' @Line3 strips "L:" and ".00", so "L:5.00F:20.00"
                                         ' becomes "5F:20", while @Price keeps the full Line3
                                         ' text.
                                         c.Parameters.AddWithValue("@Line3", Line3.Replace("L:", "").Replace(".00", ""))
                                         c.Parameters.AddWithValue("@Size", CB_SIZE.Text)
                                         c.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                                         c.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                                         c.Parameters.AddWithValue("@Description", T_Description.Text)
                                         c.Parameters.AddWithValue("@Barcode", "" & Barcode)
                                         c.Parameters.AddWithValue("@Weight_Tag", T_Weight_Gold.Text & Frm_Main.Diamond_PO_Gold_Tag_Display)
                                         c.Parameters.AddWithValue("@Weight_Gram", T_Weight_Gold.Text & "(g)")
                                         c.Parameters.AddWithValue("@Price", Line3)
                                         c.Parameters.AddWithValue("@Set_Pieces", CB_Set_Pieces.Text)
                                         c.Parameters.AddWithValue("@Loss", T_Loss_Percentage.Text)
                                         c.Parameters.AddWithValue("@Line4", Line4)
                                         c.Parameters.AddWithValue("@Line5", Line5)
                                         c.Parameters.AddWithValue("@Line1", "" & Line1)
                                         ' @Line6 is derived from the rounded weight: 12.34 g
                                         ' gives 1234 + 10000 = 11234, and CInt rounds any
                                         ' remaining fraction.
                                         c.Parameters.AddWithValue("@Line6", CStr(CInt(CDbl(T_Weight_Gold.Text) * 100 + 10000)))
                                         c.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
                                         c.Parameters.AddWithValue("@Color", CB_COLOR.Text)
                                         c.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                                     End Sub

        ' A blank, "0" or "1" quantity prints one label and logs Source "Print Barcode"; any other
        ' value goes to the loop below.
        If T_Qty_Print.Text = "" Or T_Qty_Print.Text = "0" Or T_Qty_Print.Text = "1" Then

            ' Only "Piece" items choose between layouts; every other item type uses the layout
            ' without weight columns.
            If CB_Item_Type.Text = "Piece" Then


                ' Stock type "Other" stores an empty Stock_Type and also copies @Line3 into Line7.
                ' A zero weight omits Weight_Gold and Line6; otherwise Weight_Gold receives
                ' @Weight_Tag, which is the weight followed by
                ' Frm_Main.Diamond_PO_Gold_Tag_Display.
                If CB_Stock_Type.Text = "Other" Then
                    sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection,Counter,Line3,Size,External_Ref_Number, External_URL,Type, Description,Barcode,Price,
Set_Pieces,Loss,Line4,Line5,Line1,Stock_Type,Color,Remarks,Line7) values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode,@Price,@Set_Pieces,
                                   @Loss,@Line4,@Line5,@Line1,'',@Color,@Remarks,@Line3)"
                ElseIf CDbl(T_Weight_Gold.Text) = 0 Then

                    sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection,Counter,Line3,Size,External_Ref_Number, External_URL,Type, Description,Barcode,Price,
Set_Pieces,Loss,Line4,Line5,Line1,Stock_Type,Color,Remarks) values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode,@Price,@Set_Pieces,
                                   @Loss,@Line4,@Line5,@Line1,@Stock_Type,@Color,@Remarks)"

                Else
                    sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection,Counter,Line3,Size,External_Ref_Number, External_URL,Type, Description,Barcode,Weight_Gold,
Price,Set_Pieces,Loss,
                        Line4,Line5,Line1,Line6,Stock_Type,Color,Remarks) values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode,@Weight_Tag,@Price,
                                   @Set_Pieces,@Loss,@Line4,@Line5,@Line1,
                                   @Line6,@Stock_Type,@Color,@Remarks)"
                End If


            Else
                sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection,Counter,Line3,Size,External_Ref_Number, External_URL,Type, Description,Barcode,Price,Set_Pieces,
Loss,Line4,Line5,Line1,Stock_Type,Color,Remarks) values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode,
                            @Price,@Set_Pieces,@Loss,@Line4,@Line5,@Line1,@Stock_Type,@Color,@Remarks)"
            End If

            cmd = New SqlCommand(sql, con)
            Add_Barcode_Parameters(cmd)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' One audit row is written per print action, with Qty and G_Weight_Gold fixed at '0'.
            ' Prices are stored as text such as "3/g - 15 Fixed", and Barcode comes from T_Barcode
            ' rather than the Barcode member used on the labels.
            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,External_URL,External_Ref_Number,Warehouse,Employee,Remarks, Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,'0',@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,'0',@Entry_Date,'Print Barcode',@Weight_Gold,@Stock_Qty )"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
            cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
            cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
            cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            Dim I As Integer = 0

            Do

                If CB_Item_Type.Text = "Piece" Then

                    ' When Barcode_Print_From is "VELTENIX", labels never carry the weight fields, even
                    ' for a nonzero weight.
                    If Frm_Main.Barcode_Print_From <> "VELTENIX" Then
                        ' Unlike the single-label path, this path writes @Weight_Gram (the weight
                        ' plus "(g)") into Weight_Gold and has no separate "Other" stock-type
                        ' layout.
                        If CDbl(T_Weight_Gold.Text) = 0 Then
                            sql = "insert into Z_Barcode (Type,Encoded_Barcode,Origin,Location,Collection,Counter,Line3,Size,External_Ref_Number, External_URL, Description,Barcode,Price,Set_Pieces,Loss,Line4,Line5,line1,Stock_Type,Color,Remarks) values ('Gold',@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,@Description,@Barcode,
                                   @Price,@Set_Pieces,@Loss,@Line4,@Line5,@Line1,@Stock_Type,@Color,@Remarks)"
                            cmd = New SqlCommand(sql, con)
                            Add_Barcode_Parameters(cmd)
                            con.Open()
                            cmd.ExecuteNonQuery()
                            con.Close()
                        Else
                            sql = "insert into Z_Barcode (Type,Encoded_Barcode,Origin,Location,Collection, Counter,Line3,Size,External_Ref_Number, External_URL,Description,Barcode,Weight_Gold,Price,Set_Pieces,Loss,Line4,Line5,Line1,Line6,Stock_Type,Color,Remarks) values ('Gold',@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,@Description,@Barcode,
                                   @Weight_Gram,@Price,@Set_Pieces,
                                   @Loss,@Line4,@Line5,@Line1,@Line6,@Stock_Type,@Color,@Remarks)"

                            cmd = New SqlCommand(sql, con)
                            Add_Barcode_Parameters(cmd)
                            con.Open()
                            cmd.ExecuteNonQuery()
                            con.Close()
                        End If
                    Else
                        sql = "insert into Z_Barcode (Type,Encoded_Barcode,Origin,Location,Collection,Counter,Line3,Size,External_Ref_Number, External_URL, Description,Barcode,Price,Set_Pieces,Loss,Line4,Line5,Line1,Stock_Type,Color,Remarks) values ('Gold',@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,@Description,@Barcode,
                            @Price,@Set_Pieces,@Loss,@Line4,@Line5,@Line1,@Stock_Type,@Color,@Remarks)"

                        cmd = New SqlCommand(sql, con)
                        Add_Barcode_Parameters(cmd)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If
                Else
                    sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection,Counter,Line3,Size,External_Ref_Number, External_URL,Type, Description,Barcode,Price,Set_Pieces,
Loss,Line4,Line5,Line1,Stock_Type,Color,Remarks) values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@Line3,@Size,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode,
                            @Price,@Set_Pieces,@Loss,@Line4,@Line5,@Line1,@Stock_Type,@Color,@Remarks)"
                    cmd = New SqlCommand(sql, con)
                    Add_Barcode_Parameters(cmd)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                I = I + 1

            Loop Until I >= CInt(T_Qty_Print.Text)


            ' This audit row is logged once after all copies are inserted, with Source naming the
            ' count, e.g. "Print 3 Barcodes".
            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,External_URL,External_Ref_Number,Warehouse,Employee,Remarks, Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,'0',@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,'0',@Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
            cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
            cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Source", "Print " & T_Qty_Print.Text & " Barcodes")
            cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
            cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If

        Finally
            ' Closing here covers any exception thrown between an Open and its matching Close.
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Digits (Char.IsNumber, which also accepts other Unicode numeric characters) and Backspace
    ''' pass; every other key is swallowed. KeyPress filtering does not apply to pasted text.
    ''' </summary>
    Private Sub CB_Set_Pieces_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Set_Pieces.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only a Yes answer proceeds; DefaultButton2 makes No the default choice.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim A As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to return the item to the supplier:" & T_Supplier_Name.Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")

        If A = vbYes Then
            Try

            If T_Labor_Cost_Price_Usd.Text = "" Then
                T_Labor_Cost_Price_Usd.Text = "0"
            End If

            ' The item is flagged both returned and deleted, so the search, which filters on
            ' delete_flag='0', no longer lists it. Delete_Date comes from the Entry_Date member,
            ' not from the current time.
            sql = "update Inventory set Return_Flag='1',Delete_Flag='1',Delete_Date=@Delete_Date,Delete_By=@Delete_By   where ID =@ID "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", "" & Entry_Date)
            cmd.Parameters.AddWithValue("@Delete_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", "" & Inventory_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Gold debit in grams: a weight of 10 gives 10 * 750 / 995 ≈ 7.538, and a Loss_old of
            ' 2 then adds 2% for about 7.688. Values are held as strings between steps and
            ' converted again with CDbl.
            Dim X1 As String = CDbl(T_Weight_Gold.Text) * 750 / 995

            X1 = CDbl(X1) + (CDbl(X1) * 0.01 * CDbl(Loss_old))


            ' The dollar debit is weight times per-gram labor cost: 10 g at 3 gives 30, and a
            ' Supplier_USD of 500 leaves Y = 470.
            Dim X As String = CDbl(T_Weight_Gold.Text) * CDbl(T_Labor_Cost_Price_Usd.Text)
            Dim Y As String = CDbl(Supplier_USD) - CDbl(X)

            ' The new balances are computed from the Supplier_USD and Supplier_Gold members, not
            ' re-read from Suppliers.
            Dim Y1 As String = CDbl(Supplier_Gold) - CDbl(X1)

            sql = "update Suppliers set Account_Balance=@Account_Balance,Account_Balance_Gold=@Account_Balance_Gold where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", Y)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Y1)
            cmd.Parameters.AddWithValue("@ID", "" & S_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The statement row records the debit and the before and after balances in both
            ' dollars and grams, with the barcode as R_ID. Each statement runs on its own, so a
            ' failure here leaves the Inventory and Suppliers updates already applied.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Gold Inv Ret',@S_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit_Dollar", X)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", "" & Supplier_USD)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Y)
            cmd.Parameters.AddWithValue("@Debit_Grams", X1)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", "" & Supplier_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Y1)
            cmd.Parameters.AddWithValue("@S_ID", "" & S_ID)
            cmd.Parameters.AddWithValue("@R_ID", T_Barcode.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Re-running the search with Nothing arguments refreshes the grid before the form
            ' fields are cleared.
            B_Search_Click(Nothing, Nothing)
            Clear_Fields()

            Finally
                con.Close()
            End Try
        End If
    End Sub

    Private Sub T_Loss_Percentage_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Loss_Percentage.KeyPress
        ' Digits, Backspace and one '.' (Asc 46) are accepted; a second '.' is rejected once the
        ' text already contains one.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Loss_Percentage.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same one-decimal-point rule as the loss field applies to the fixed labor cost.
    ''' </summary>
    Private Sub T_Labor_Cost_Price_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Fixed.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Cost_Price_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same one-decimal-point rule applies to the fixed selling price.
    ''' </summary>
    Private Sub T_Labor_Selling_Price_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_Fixed.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling_Price_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Every key except Backspace is swallowed, so the item type can only be picked from the list,
    ''' not typed.
    ''' </summary>
    Private Sub CB_Item_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Item_Type.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' "Piece" resets the modified quantity to "0", "Bulk" enables its box, and any other value
    ''' changes nothing.
    ''' </summary>
    Private Sub CB_Item_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Item_Type.SelectedIndexChanged
        If CB_Item_Type.Text = "Piece" Then
            T_Modified_Qty.Text = "0"
        ElseIf CB_Item_Type.Text = "Bulk" Then
            T_Modified_Qty.Enabled = True
        End If
    End Sub

    Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' con is closed first, ignoring any error, in case an earlier call left it open, since
        ' Open below fails on an already open connection.
        Try
            con.Close()
        Catch

        End Try

        ' The first column is the stored image when images live in the database, otherwise the
        ' file name. The grid column positions set below depend on this column order.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select   Image_DB, Image_File_Directory, "
        Else
            sql = " select   Image_File_Name, Image_File_Directory,  "
        End If

        sql = sql & " ID,Barcode, CT_ID, Category,'',Sub_Category, Description,G_Weight_Gold,
            G_Stock_Type,G_Labor_Cost_Price,G_Labor_Selling_Price,G_Margin_Profit,G_Color,G_Size,G_Item_Type,qty,
            G_Set_Pieces,S_ID,PO_ID,G_Loss,G_Labor_Cost_Fixed, G_Labor_Selling_Fixed,Warehouse,
                External_URL,External_Ref_Number,Show_Catalog,
            Fixed_Cost_Price,Collection,Model,Remarks,Secondary_Currency_Flag,Default_Discount,Origin,Location,Brand,Item_Group,Other1,Other2,Other3,Other4    from Inventory  where delete_flag='0' and Inventory_Type ='Purchase Order' "

        ' Each filter is appended only when its input is filled, and all conditions are joined
        ' with AND.
        If T_S_Barcode.Text <> "" Then
            sql = sql & " and Barcode=@Barcode "
        End If

        If T_S_External_Ref_Number.Text <> "" Then
            sql = sql & " and External_Ref_Number =@External_Ref_Number "
        End If

        If SS_ID <> "" Then
            sql = sql & " and S_ID=@S_ID "
        End If


        ' Description and Model match anywhere in the text: "ring" is sent as "%ring%".
        If T_S_Description.Text <> "" Then

            sql = sql & "  And    Description Like @Description  "

        End If

        If T_S_Model.Text <> "" Then

            sql = sql & "  And    Model Like @Model  "

        End If


        If CB_Warehouse_Search.Text <> "" Then

            sql = sql & " And warehouse=@Warehouse "

        End If

        If CB_S_Category.Text <> "" Then

            sql = sql & " and CT_ID=@CT_ID "

        End If
        If CB_S_Collection.Text <> "" Then

            sql = sql & " and Collection=@Collection "

        End If

        ' The "qty > 0" option takes precedence over the "less than" option, which also needs
        ' T_NUM to be filled.
        If RB_QTY_Greater_Zero.Checked = True Then

            sql = sql & " and qty >0 "

        ElseIf RB_QTY_Less_1.Checked = True And T_NUM.Text <> "" Then

            sql = sql & " and qty <  @Qty "

        End If

        ' When "all dates" is unchecked, fixed time strings are appended to the pickers' text so
        ' the range runs from the start of the From day to the end of the To day.
        If CB_ALL_DATES.Checked = False Then

            sql = sql & "  and entry_date between @Date_From and @Date_To "

        End If

        ' The weight filter needs both bounds. They are normalized through CDbl, and text that
        ' cannot be parsed is left as typed and passed to the query unchanged.
        If T_Weight_MAX.Text <> "" And T_Weight_MIN.Text <> "" Then

            Try
                T_Weight_MIN.Text = CDbl(T_Weight_MIN.Text)

                T_Weight_MAX.Text = CDbl(T_Weight_MAX.Text)
            Catch

            End Try


            If CB_Weight_Range.Checked = True Then

                sql = sql & " And  G_Weight_Gold   BETWEEN @Weight_Min and @Weight_Max "
            Else
                sql = sql & " AND G_Weight_Gold   BETWEEN @Weight_Min and @Weight_Max "

            End If


        End If

        ' Every parameter is added whether or not its filter was appended; those the query text
        ' does not reference go unused.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_S_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@S_ID", "" & SS_ID)
        cmd.Parameters.AddWithValue("@Description", "%" & T_S_Description.Text & "%")
        cmd.Parameters.AddWithValue("@Model", "%" & T_S_Model.Text & "%")
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Search.Text)
        cmd.Parameters.AddWithValue("@CT_ID", "" & S_CT_ID)
        cmd.Parameters.AddWithValue("@Collection", CB_S_Collection.Text)
        cmd.Parameters.AddWithValue("@Qty", T_NUM.Text)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@Weight_Min", T_Weight_MIN.Text)
        cmd.Parameters.AddWithValue("@Weight_Max", T_Weight_MAX.Text)

        adp = New SqlClient.SqlDataAdapter(cmd)
        ' The timeout of 360 seconds applies to both executions of this command below.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' In database mode the image column is handed to Cls_Grid_Picture_Column before the
        ' fixed-index column settings below are applied.
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DG.Columns(0).Width = 100
        DG.Columns(1).Width = 120
        DG.Columns(2).Width = 120
        DG.Columns(3).Visible = False
        DG.Columns(4).Visible = False

        DG.Columns(6).Visible = False
        DG.Columns(8).Visible = False
        DG.Columns(9).Visible = False
        DG.Columns(21).Visible = False

        Monture_Directory = Frm_Main.Monture_Directory

        If Frm_Main.Images_Location = "DB" Then

            DG.Columns(1).Visible = False
            DG.Columns(2).Visible = True
            CType(DG.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch


        Else

            ' For file-based images, each row's picture is loaded into column 1 from the path held
            ' in column 3. A row whose file fails to load keeps its value, and any other error
            ' ends the loop through the outer Try.
            If dt.Rows.Count > 0 Then

                DG.Columns(2).Visible = False

                Try
                    Dim I As Integer = 0
                    Do
                        Try
                            DG.Rows(I).Cells(1).Value = Image.FromFile(DG(3, I).Value.ToString())
                        Catch
                        End Try

                        I = I + 1
                    Loop Until I = DG.Rows.Count - 1

                Catch

                End Try


                CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch


            End If

        End If

        ' A row count of 2 is treated as a single match: its row is selected and
        ' DG_CellContentClick is called to load it into the form.
        If DG.RowCount = 2 Then
            DG.Rows(0).Selected = True
            DG_CellContentClick(Nothing, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Receiver is set before Show so the lookup form can tell which caller requested a supplier.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Update_Supplier.Click
        Frm_LookUp.Receiver = "Supplier Gold Maintenance"
        Frm_LookUp.Show()
    End Sub

End Class
