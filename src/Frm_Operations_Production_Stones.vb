' Records one stone line of a production order and writes it to Production_Details. The stone
' comes either from hand entry or from a stock barcode import. Loading builds the pick lists,
' decides which of the order's Line3 to Line6 summary slots are still free, and pre-fills the
' starting weight from the order's newest detail row. Edits to carat, size, prices and discounts
' recompute the discounted per-carat prices and totals through Cal_Purchase_Price_After_Discount
' and Cal_Selling_Price_After_Discount, and may pull a per-carat price from Gems_Rappaport. Every
' query shares one connection, opened and closed around each statement, and reuses the cmd, adp
' and DG_Temp fields as scratch. An import deducts stock at once, so the form will not close after
' an import until Save has run.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Math
Imports System.Convert
Imports System.Security.Cryptography
Imports System.Configuration
Public Class Frm_Operations_Production_Stones
    ''' <summary>
    ''' Public so other forms can set them before showing this one; here S_ID is overwritten by an
    ''' import, BARCODE is filled by an import, Certificate_Flag follows the certificate checkbox
    ''' and Entry_Date is stamped at load.
    ''' </summary>
    Public Receiver, Type, PO_ID, S_ID, BARCODE, Certificate_Flag, Entry_Date, Abbreviation As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Line3 to Line6 hold "0" or "1" for the insert; NoStones_Flag holds the inventory item's flag
    ''' read during import.
    ''' </summary>
    Dim Line3, Line4, Line5, Line6, NoStones_Flag As Object
    ''' <summary>
    ''' Filled by Cal_Purchase_Price_After_Discount and stays Nothing until that has run once, which
    ''' is why Save wraps it in If(..., "").
    ''' </summary>
    Dim Purchase_Price_Carat_After_Discount As Object
    Dim Selling_Price_After_Discount, Selling_Price_Carat_After_Discount As String
    ''' <summary>
    ''' Scratch values for Supplier_Balance_Update, kept as strings and converted with CDbl only
    ''' where arithmetic is needed.
    ''' </summary>
    Dim Supplier_Balance_Before, Supplier_Balance_Before_Gold As String
    Dim Supplier_Gold, Supplier_USD As String
    Dim Supplier_Balance_After_Gold, Supplier_Balance_After As String
    Public Directory As String
    Public File_Name As String
    Public CT_ID, ST_A_ID, POD_ID, PO_Directory, Stone_Directory As String
    ''' <summary>
    ''' Save_Flag becomes "1" only after a successful insert and is read by the FormClosing guard.
    ''' </summary>
    Dim Save_Flag, ST_A_ID_Balance_Before, ST_A_ID_Balance_After As String
    Dim OpenFileDialog1 As New OpenFileDialog()
    Dim Inventory_ID, Inventory_Ref_Number, Prefix As String
    ''' <summary>
    ''' Reset to the base folder at the start of every Stone_Shape_Check before a file name is
    ''' appended, so names never accumulate.
    ''' </summary>
    Dim Shape_Directory As String = Frm_Main.Gem_Shapes
    ''' <summary>
    ''' When this is 1, Cal_Purchase_Price_After_Discount does nothing; it starts at 0.
    ''' </summary>
    Dim CalDiscount As Integer = 0
    ''' <summary>
    ''' Import_Flag starts as "0" at load and turns "1" only once stock has been deducted; Save and
    ''' FormClosing both branch on it.
    ''' </summary>
    Dim Show_Prod_Sheet, Item_Type, Import_Flag As String
    ''' <summary>
    ''' Validates the mandatory fields, fills blanks with defaults, works out the Line3 to Line6
    ''' flags, inserts one Production_Details row, credits the supplier for hand-entered stones,
    ''' refreshes the order form and closes. Every validation exits before anything is written, so a
    ''' rejected save leaves the database untouched.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        End If
        If T_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Stone_Size.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stone Size is mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Purchase_Price_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat Purchase price is mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Selling_Price_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat Selling price is mandatory", vbInformation, "")
            Exit Sub
        End If
        ' A certificate needs both a number and a type, but only while the checkbox is ticked.
        If CB_Certificate.Checked = True And T_Certificate_Number.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Certificate Number is mandatory", vbInformation, "")
            Exit Sub
        End If
        If CB_Certificate.Checked = True And CB_Certificate_Type.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Certificate Type is mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Selling_Price_Carat.Text = "" And T_Selling_Discount.Text = "" And T_Total_Selling_Price_CT.Text = "" Then
            T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text
            T_Selling_Discount.Text = T_Purchase_Discount.Text
            T_Total_Selling_Price_CT.Text = T_Total_Cost_Price_CT.Text
        End If
        ' Blank numeric boxes become "0" so the insert stores a number rather than an empty
        ' string.
        If T_Cachette_Number.Text = "" Then T_Cachette_Number.Text = "0"
        If T_Stone_Count.Text = "" Then T_Stone_Count.Text = "0"
        ' Certificate_Flag is "0" only after the checkbox has been unticked. Its certificate
        ' fields are then wiped so stale values are not saved. If the box was never toggled the
        ' flag is Nothing, this block is skipped, and the insert stores "" for the flag.
        If Certificate_Flag = "0" Then
            T_Certificate_Number.Clear()
            CB_Certificate_Type.Text = ""
            T_Cachette_Number.Text = "0"
        End If
        If T_Purchase_Discount.Text = "" Then T_Purchase_Discount.Text = "0"
        If T_Selling_Discount.Text = "" Then T_Selling_Discount.Text = "0"
        ' A disabled slot was already claimed by another detail row of this order at load, so it
        ' is stored as "0". A ticked slot is stored as "1" and writes a summary onto the order
        ' form. For example, Abbreviation "D", carat 1.25 and 10 stones give "D 1.25(ct)-10(st)".
        If CB_Line3.Enabled = False Then
            Line3 = "0"
        Else
            If CB_Line3.Checked = True Then
                Line3 = "1"
                Frm_Operations_Production_Order.T_Line3.Text = Abbreviation + " " + T_Carat.Text + "(ct)-" + T_Stone_Count.Text + "(st)"
            Else
                Line3 = "0"
            End If

        End If
        ' Same slot rule as Line3, applied to Line4.
        If CB_Line4.Enabled = False Then
            Line4 = "0"
        Else
            If CB_Line4.Checked = True Then
                Line4 = "1"
                Frm_Operations_Production_Order.T_Line4.Text = Abbreviation + " " + T_Carat.Text + "(ct)-" + T_Stone_Count.Text + "(st)"
            Else
                Line4 = "0"
            End If

        End If
        ' Same slot rule as Line3, applied to Line5.
        If CB_Line5.Enabled = False Then
            Line5 = "0"
        Else
            If CB_Line5.Checked = True Then
                Line5 = "1"
                Frm_Operations_Production_Order.T_Line5.Text = Abbreviation + " " + T_Carat.Text + "(ct)-" + T_Stone_Count.Text + "(st)"
            Else
                Line5 = "0"
            End If

        End If
        ' Same slot rule as Line3, applied to Line6.
        If CB_Line6.Enabled = False Then
            Line6 = "0"
        Else
            If CB_Line6.Checked = True Then
                Line6 = "1"
                Frm_Operations_Production_Order.T_Line6.Text = Abbreviation + " " + T_Carat.Text + "(ct)-" + T_Stone_Count.Text + "(st)"
            Else
                Line6 = "0"
            End If
        End If
        If CB_Show_Production_Sheet.Checked = True Then Show_Prod_Sheet = "1" Else Show_Prod_Sheet = "0"
        ' Weight fields default to "0" when blank; T_Carat_TextChanged normally keeps Weight_After
        ' filled.
        If T_Weight_Before.Text = "" Then T_Weight_Before.Text = "0"
        If T_Weight_After.Text = "" Then T_Weight_After.Text = "0"
        ' A row saved without a status is recorded as Pending.
        If CB_Status.Text = "" Then CB_Status.Text = "Pending"
        ' @Type is bound to both Type and Stone_Type. Delete_Flag, Stone_Cost_Price and
        ' Stone_Selling_Price are written as the literal '0'. Ref_Number and Cachette_Number come
        ' from the import boxes, while Cachette_Number_New comes from the certificate cachette
        ' box.
        sql = "Insert into Production_Details ( Weight_Before,Weight_AFter,Show_Prod_Sheet,PO_ID, Entry_Date, Modified_By, Delete_Flag ,Type,Import_Flag,S_ID,Ref_Number,Cachette_Number,Carat,Cut,Clarity,Color, Stone_Type,Stone_Size,Stones_Qty, " &
         "Purchase_Price_Carat,Discount_Cost,Purchase_Price_Carat_After_Discount,Stone_Cost_Price,Total_Cost_Price, " &
         "Selling_Price_Carat,Discount_Selling,Selling_Price_Carat_After_Discount,Stone_Selling_Price,Total_Selling_Price, Certificate_Flag,Certificate_Type, Certificate_Number,Cachette_Number_New,Stone_Name, Line3,Line4,Line5,Line6,Status ) Values " &
         "( @Weight_Before,@Weight_After,@Show_Prod_Sheet,@PO_ID,@Entry_Date,@Modified_By,'0',@Type,@Import_Flag,@S_ID,@Ref_Number,@Cachette_Number, " &
         "@Carat , @Cut , @Clarity , @Color , " &
         "@Type ,@Stone_Size , @Stones_Qty , " &
         "@Purchase_Price_Carat , @Discount_Cost , @Purchase_Price_Carat_After_Discount , '0' ,@Total_Cost_Price , " &
         "@Selling_Price_Carat , @Discount_Selling , @Selling_Price_Carat_After_Discount , '0' ,@Total_Selling_Price , " &
         "@Certificate_Flag , @Certificate_Type , " &
         "@Certificate_Number , @Cachette_Number_New, @Stone_Name, " &
         " @Line3,@Line4,@Line5,@Line6,@Status) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Weight_Before", T_Weight_Before.Text)
        cmd.Parameters.AddWithValue("@Weight_After", T_Weight_After.Text)
        cmd.Parameters.AddWithValue("@Show_Prod_Sheet", Show_Prod_Sheet)
        ' If(x, "") turns a Nothing field into an empty string, because AddWithValue with Nothing
        ' leaves the parameter without a value and the command fails.
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        ' The date is stored as text in the current culture's format, not as a typed date.
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Type", If(Type, ""))
        cmd.Parameters.AddWithValue("@Import_Flag", If(Import_Flag, ""))
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Import_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Cachette_Number", T_Import_Cachette.Text)
        cmd.Parameters.AddWithValue("@Carat", T_Carat.Text)
        cmd.Parameters.AddWithValue("@Cut", CB_Cut.Text)
        cmd.Parameters.AddWithValue("@Clarity", CB_Clarity.Text)
        cmd.Parameters.AddWithValue("@Color", CB_Color.Text)
        cmd.Parameters.AddWithValue("@Stone_Size", T_Stone_Size.Text)
        cmd.Parameters.AddWithValue("@Stones_Qty", T_Stone_Count.Text)
        cmd.Parameters.AddWithValue("@Purchase_Price_Carat", T_Purchase_Price_Carat.Text)
        cmd.Parameters.AddWithValue("@Discount_Cost", T_Purchase_Discount.Text)
        cmd.Parameters.AddWithValue("@Purchase_Price_Carat_After_Discount", If(Purchase_Price_Carat_After_Discount, ""))
        cmd.Parameters.AddWithValue("@Total_Cost_Price", T_Total_Cost_Price_CT.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_Carat", T_Selling_Price_Carat.Text)
        cmd.Parameters.AddWithValue("@Discount_Selling", T_Selling_Discount.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_Carat_After_Discount", If(Selling_Price_Carat_After_Discount, ""))
        cmd.Parameters.AddWithValue("@Total_Selling_Price", T_Total_Selling_Price_CT.Text)
        cmd.Parameters.AddWithValue("@Certificate_Flag", If(Certificate_Flag, ""))
        cmd.Parameters.AddWithValue("@Certificate_Type", CB_Certificate_Type.Text)
        cmd.Parameters.AddWithValue("@Certificate_Number", T_Certificate_Number.Text)
        cmd.Parameters.AddWithValue("@Cachette_Number_New", T_Cachette_Number.Text)
        cmd.Parameters.AddWithValue("@Stone_Name", CB_Stone_Name.Text)
        cmd.Parameters.AddWithValue("@Line3", Line3)
        cmd.Parameters.AddWithValue("@Line4", Line4)
        cmd.Parameters.AddWithValue("@Line5", Line5)
        cmd.Parameters.AddWithValue("@Line6", Line6)
        cmd.Parameters.AddWithValue("@Status", CB_Status.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'Adjust the Supplier Balance
        'Multiple QTY
        If Import_Flag = "0" Then
            ' With order quantity above 1 and the main setting Production_Multiple_QTY_Handling at
            ' "1", the supplier is credited once per unit. For example, QTY 3 runs
            ' Supplier_Balance_Update three times, and each pass re-reads the balance, so three
            ' times the total cost is added. A non-numeric quantity makes CInt throw.
            If Frm_Operations_Production_Order.T_QTY.Text = "1" Or Frm_Operations_Production_Order.T_QTY.Text = "" Or Frm_Main.Production_Multiple_QTY_Handling <> "1" Then
                Supplier_Balance_Update()
            Else
                For i As Integer = 0 To CInt(Frm_Operations_Production_Order.T_QTY.Text) - 1
                    Supplier_Balance_Update()
                Next
            End If
        End If
        ' Save_Flag must be set before Me.Close so the FormClosing guard lets an imported stone's
        ' form close.
        Save_Flag = "1"
        ' Reloads the parent order's detail list so the new row and any Line3 to Line6 text appear
        ' there.
        Frm_Operations_Production_Order.Load_PO_Details()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the supplier's dollar and gold balances, adds T_Total_Cost_Price_CT to the dollar
    ''' balance, writes both back, then appends a Supplier_Statement row with the before and after
    ''' values. For example, balance 1000 and total cost 250 give after 1250, credit 250, with gold
    ''' unchanged. A blank S_ID skips everything.
    ''' </summary>
    Sub Supplier_Balance_Update()
        If S_ID <> "" Then
            sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            ' DG_Temp is used as a scratch grid: column 0 is Account_Balance and column 1 is
            ' Account_Balance_Gold, both taken from the first matching row; an unknown supplier
            ' makes the indexing throw.
            DG_Temp.DataSource = DT1
            Supplier_Balance_Before = DG_Temp(0, 0).Value.ToString
            Supplier_Balance_Before_Gold = DG_Temp(1, 0).Value.ToString
            ' No gold moves for stones, so Credit_Grams is recorded as zero and the gold balance
            ' after equals the gold balance before.
            Supplier_Gold = 0
            Supplier_USD = T_Total_Cost_Price_CT.Text
            ' A zero total writes neither the balance update nor the statement row.
            If Supplier_USD > 0 Then
                'Update Supplier Balance
                Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Supplier_USD)
                Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold

                ' Both balances are written back; the gold one is the unchanged value read above.
                sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'Insert into Supplier Account
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (" &
                     "@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'PO',@S_ID,@R_ID,'2')"
                ' The statement row has Debit_Dollar and Debit_Grams at '0', Reference 'PO', R_ID
                ' set to the order ID and Priority '2', recording the stone cost as a dollar
                ' credit.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Credit_Dollar", Supplier_USD)
                cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Credit_Grams", Supplier_Gold)
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Before_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                cmd.Parameters.AddWithValue("@R_ID", If(PO_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        End If
    End Sub

    ''' <summary>
    ''' A carat change first refreshes the Rappaport price, then recomputes both discounted totals,
    ''' since both multiply by carat, and then derives the weight after adding the stones.
    ''' </summary>
    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged
        Retrieve_Rappaport_Price()
        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()
        Try
            If T_Carat.Text <> "" Then
                ' Adds a fifth of the carat figure to the starting weight and rounds to 2
                ' decimals. For example, Weight_Before 3.5 and carat 1.25 give 3.5 + 0.25 = 3.75.
                ' Non-numeric input lands in the Catch and shows "0".
                T_Weight_After.Text = Round(CDbl(T_Weight_Before.Text) + CDbl(T_Carat.Text) / 5, 2)

            End If
        Catch
            T_Weight_After.Text = "0"
        End Try

    End Sub

    ''' <summary>
    ''' Proposes the next cachette number as the highest non-deleted Seq plus one and reserves it by
    ''' inserting it into Cachette_Seq. For example, a maximum of 250 gives 251. With no rows, Max
    ''' returns NULL, CInt of the empty text throws, and the fallback is 101.
    ''' </summary>
    Private Sub B_Get_Net_Cachette_Number_Click(sender As Object, e As EventArgs) Handles B_Get_Net_Cachette_Number.Click
        Try
            sql = " select Max(Seq) FROM Cachette_Seq where delete_flag='0'   "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_Temp.DataSource = DT1
            T_Cachette_Number.Text = CInt(DG_Temp(0, 0).Value.ToString) + 1
        Catch
            T_Cachette_Number.Text = "101"
            con.Close()
        End Try
        ' The insert sits outside the Try, so the number is reserved even when it came from the
        ' fallback. Its Entry_Date is the form's load time, not the click time.
        sql = "Insert into Cachette_Seq (Seq, Delete_Flag,Modified_By, Entry_Date) values (  @Seq,'0',@Modified_By,@Entry_Date)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Seq", T_Cachette_Number.Text)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

    End Sub

    ''' <summary>
    ''' Cut changes reach Stone_Shape_Check both here and from CB_Cut_TextChanged, so one selection
    ''' may run it twice.
    ''' </summary>
    Private Sub CB_Cut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Cut.SelectedIndexChanged
        Stone_Shape_Check()
    End Sub
    ''' <summary>
    ''' Refreshes the Rappaport price, then maps the cut text to a picture under
    ''' Frm_Main.Gem_Shapes, using Other.png for any unmatched text. The comparisons are exact and
    ''' case-sensitive, so the combo items must match these strings character for character.
    ''' </summary>
    Sub Stone_Shape_Check()
        Retrieve_Rappaport_Price()
        Shape_Directory = Frm_Main.Gem_Shapes
        If CB_Cut.Text = "Round" Then
            Shape_Directory = Shape_Directory + "Round.png"

        ElseIf CB_Cut.Text = "Princess" Then
            Shape_Directory = Shape_Directory + "Princess.png"

        ElseIf CB_Cut.Text = "Emerald" Then
            Shape_Directory = Shape_Directory + "Emerald.png"

        ElseIf CB_Cut.Text = "Asshcer Sq.Emerald" Then
            Shape_Directory = Shape_Directory + "Asscher_Sq_Emerald.png"

        ElseIf CB_Cut.Text = "Asscher" Then
            Shape_Directory = Shape_Directory + "Asscher.png"

        ElseIf CB_Cut.Text = "Radiant" Then
            Shape_Directory = Shape_Directory + "Radiant.png"

        ElseIf CB_Cut.Text = "Square Radiant" Then
            Shape_Directory = Shape_Directory + "Square_Radiant.png"

        ElseIf CB_Cut.Text = "Cushion(All)" Then
            Shape_Directory = Shape_Directory + "Cushion_ALL.png"

        ElseIf CB_Cut.Text = "Cushion Brilliant" Then
            Shape_Directory = Shape_Directory + "Cushion_Brilliant.png"

        ElseIf CB_Cut.Text = "Cushion Modified" Then
            Shape_Directory = Shape_Directory + "Cushion_Modified.png"

        ElseIf CB_Cut.Text = "Pear" Then
            Shape_Directory = Shape_Directory + "Pear.png"

        ElseIf CB_Cut.Text = "Oval" Then
            Shape_Directory = Shape_Directory + "Oval.png"

        ElseIf CB_Cut.Text = "Marquise" Then
            Shape_Directory = Shape_Directory + "Marquise.png"

        ElseIf CB_Cut.Text = "Heart" Then
            Shape_Directory = Shape_Directory + "Heart.png"

        ElseIf CB_Cut.Text = "Tapered Baguette" Then
            Shape_Directory = Shape_Directory + "Tapered_Baguette.png"

        ElseIf CB_Cut.Text = "Baguette" Then
            Shape_Directory = Shape_Directory + "Baguette.png"

        ElseIf CB_Cut.Text = "European Cut" Then
            Shape_Directory = Shape_Directory + "European_Cut.png"

        ElseIf CB_Cut.Text = "Old Miner" Then
            Shape_Directory = Shape_Directory + "Old_Miner.png"

        ElseIf CB_Cut.Text = "Star" Then
            Shape_Directory = Shape_Directory + "Star.png"

        ElseIf CB_Cut.Text = "Rose" Then
            Shape_Directory = Shape_Directory + "Rose.png"

        ElseIf CB_Cut.Text = "Half Moon" Then
            Shape_Directory = Shape_Directory + "Half_Moon.png"

        ElseIf CB_Cut.Text = "Square" Then
            Shape_Directory = Shape_Directory + "Square.png"


        ElseIf CB_Cut.Text = "Bullets" Then
            Shape_Directory = Shape_Directory + "Bullets.png"

        ElseIf CB_Cut.Text = "Tapered Bullet" Then
            Shape_Directory = Shape_Directory + "Tapered_Bullet.png"

        ElseIf CB_Cut.Text = "Trapezoid" Then
            Shape_Directory = Shape_Directory + "Trapezoid.png"

        ElseIf CB_Cut.Text = "Flanders" Then
            Shape_Directory = Shape_Directory + "Flanders.png"

        ElseIf CB_Cut.Text = "Briolette" Then
            Shape_Directory = Shape_Directory + "Briolette.png"

        ElseIf CB_Cut.Text = "Pentagonal" Then
            Shape_Directory = Shape_Directory + "Pentagonal.png"

        ElseIf CB_Cut.Text = "Hexagonal" Then
            Shape_Directory = Shape_Directory + "Hexagonal.png"

        ElseIf CB_Cut.Text = "Octagonal" Then
            Shape_Directory = Shape_Directory + "Octagonal.png"

        ElseIf CB_Cut.Text = "Triangular" Then
            Shape_Directory = Shape_Directory + "Triangular.png"

        ElseIf CB_Cut.Text = "Trilliant" Then
            Shape_Directory = Shape_Directory + "Trilliant.png"

        ElseIf CB_Cut.Text = "Calf" Then
            Shape_Directory = Shape_Directory + "Calf.png"

        ElseIf CB_Cut.Text = "Sheild" Then
            Shape_Directory = Shape_Directory + "Sheild.png"

        ElseIf CB_Cut.Text = "Lozenge" Then
            Shape_Directory = Shape_Directory + "Lozenge.png"

        ElseIf CB_Cut.Text = "Kite" Then
            Shape_Directory = Shape_Directory + "Kite.png"
        Else
            Shape_Directory = Shape_Directory + "Other.png"
        End If
        ' The old picture is disposed only after the new one is assigned, so the box never paints
        ' a disposed image. Disposing also releases the file lock that Image.FromFile holds. A
        ' missing file makes FromFile throw out of this method.
        Dim Old_Shape_Image As Image = PB_Shape.BackgroundImage
        PB_Shape.BackgroundImage = Image.FromFile(Shape_Directory)
        If Old_Shape_Image IsNot Nothing Then Old_Shape_Image.Dispose()
        PB_Shape.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    ''' <summary>
    ''' Shows the certificate panel and sets Certificate_Flag, which Save both stores and uses to
    ''' decide whether to wipe the certificate fields.
    ''' </summary>
    Private Sub CB_Certificate_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Certificate.CheckedChanged
        If CB_Certificate.Checked = True Then
            P_Diamond_Colored_Stone_Certificate.Visible = True
            Certificate_Flag = "1"

        Else
            P_Diamond_Colored_Stone_Certificate.Visible = False
            Certificate_Flag = "0"
        End If

    End Sub

    Private Sub CB_Clarity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Clarity.SelectedIndexChanged
        Retrieve_Rappaport_Price()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then imports once, or once per order unit under the same quantity
    ''' rule Save uses. For example, QTY 2 with import carat 0.5 deducts 1.0 carat from stock in
    ''' total.
    ''' </summary>
    Private Sub B_CS_Import_Click(sender As Object, e As EventArgs) Handles BP_Import.Click
        Dim msg, style, title, response
        msg = "Are you sure you want to proceed with the import ?"   ' Define message.
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm Import !"    ' Define title.
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)    ' Display message.
        If response = vbYes Then
            If Frm_Operations_Production_Order.T_QTY.Text = "1" Or Frm_Operations_Production_Order.T_QTY.Text = "" Or Frm_Main.Production_Multiple_QTY_Handling <> "1" Then
                Import_Gems()
            Else
                For i As Integer = 0 To CInt(Frm_Operations_Production_Order.T_QTY.Text) - 1
                    Import_Gems()
                Next
            End If
        End If


    End Sub
    ''' <summary>
    ''' Looks the barcode up among non-deleted stock with carat above zero and copies its attributes
    ''' and prices into the form. It then deducts the import carat, plus the stone count unless the
    ''' item is flagged as uncounted, logs the movement in Gems_Audit_Log, reports the remaining
    ''' carats, fills the supplier name, writes Production_Order_Audit, and finally locks the import
    ''' controls.
    ''' </summary>
    Sub Import_Gems()
        ' Both the barcode and the carat to take are required before anything is queried.
        If T_Import_Ref_Number.Text <> "" And T_Import_Carat.Text <> "" Then
            sql = " select   Carat, Cut, Clarity, Color,Stone_Size, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Stone_Cost_Price,Certificate_Flag, Certificate_Type, 
                 Certificate_Number, Cachette_Number,S_ID,Barcode,NoStones_Flag,
                 Selling_Price_Carat, Discount_Selling
                    from Stones_Inventory  
                 where Barcode=@Barcode and delete_flag='0' and carat>0"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Import_Ref_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_Temp.DataSource = DT1
        Else
            Cls_Other_Functions.LocalizedMsgBox("Invalid Inputs", vbInformation, "")
            Exit Sub
        End If
        ' Records whether the stock update already ran. A later failure can then warn that stock
        ' is gone, and the controls still lock so the same deduction cannot repeat from this form.
        Dim Stock_Deducted As Boolean = False
        Try
            ' A grid count of 1 is treated as no match, the same one-extra-row convention the Load
            ' loop uses when it stops at Rows.Count - 2.
            If DG_Temp.RowCount = 1 Then
                Cls_Other_Functions.LocalizedMsgBox("Item doesn't exist", vbInformation, "")
            Else
                ' The column indexes follow the select list order: 1 Cut, 2 Clarity, 3 Color, 4
                ' Stone_Size, 6 and 7 purchase price and discount, 9 to 12 certificate and
                ' cachette fields, 13 S_ID, 14 Barcode, 15 NoStones_Flag, and 16 and 17 selling
                ' price and discount. Reordering the select breaks these reads.
                NoStones_Flag = DG_Temp(15, 0).Value.ToString.Trim
                ' A stone count is required unless the stock item is flagged "1", meaning its
                ' stones are not counted.
                If NoStones_Flag <> "1" And T_Import_Stones.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Specify the needed Stones")
                    Exit Sub
                End If
                If NoStones_Flag = "1" Then
                    T_Stone_Count.Text = T_Import_Stones.Text
                Else
                    T_Stone_Count.Text = T_Import_Stones.Text
                End If
                If T_Import_Stones.Text = "" Then T_Import_Stones.Text = "0"
                ' Each assignment fires its control's change handler. Setting cut, clarity and
                ' color can fetch a Rappaport price, but the inventory prices assigned afterwards
                ' overwrite it, so stock prices win, and their own handlers recompute the totals.
                T_Carat.Text = T_Import_Carat.Text
                CB_Cut.Text = DG_Temp(1, 0).Value.ToString
                CB_Clarity.Text = DG_Temp(2, 0).Value.ToString
                CB_Color.Text = DG_Temp(3, 0).Value.ToString
                T_Stone_Size.Text = DG_Temp(4, 0).Value.ToString
                If T_Stone_Size.Text = "" Then T_Stone_Size.Text = "0"
                T_Purchase_Price_Carat.Text = DG_Temp(6, 0).Value.ToString
                T_Purchase_Discount.Text = DG_Temp(7, 0).Value.ToString
                T_Selling_Price_Carat.Text = DG_Temp(16, 0).Value.ToString
                T_Selling_Discount.Text = DG_Temp(17, 0).Value.ToString

                If DG_Temp(9, 0).Value.ToString = "1" Then CB_Certificate.Checked = True Else CB_Certificate.Checked = False
                CB_Certificate_Type.Text = DG_Temp(10, 0).Value.ToString
                T_Certificate_Number.Text = DG_Temp(11, 0).Value.ToString
                T_Cachette_Number.Text = DG_Temp(12, 0).Value.ToString
                ' The supplier becomes the stock item's supplier, so the saved row and any later
                ' balance logic use it instead of the one passed in.
                S_ID = DG_Temp(13, 0).Value.ToString
                BARCODE = DG_Temp(14, 0).Value.ToString
                ' Uncounted items lose only carats, and the audit log records "Stones Not Counted"
                ' in place of a number.
                If NoStones_Flag.Trim = "1" Then
                    sql = "Update Stones_Inventory set Carat=Carat-@Carat 
                where Barcode=@Barcode
                and delete_flag='0'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Carat", T_Carat.Text)
                    cmd.Parameters.AddWithValue("@Barcode", BARCODE)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    Stock_Deducted = True
                    con.Close()
                    ' The balance is re-read after the update so the audit row and message show
                    ' the post-deduction figures. For example, stock 5.00 and import 1.25 report
                    ' 3.75(ct).
                    sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", BARCODE)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT1 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT1)
                    con.Close()
                    Dim CT_Balance As String = DT1.Rows(0)("Carat")
                    Dim Stones_Balance As String = DT1.Rows(0)("Stones_Qty")
                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    ' The connection is opened before the command is built; typed parameters are
                    ' used here, and every numeric value is still passed as text.
                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = BARCODE
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Production Import - PO:" & PO_ID
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Stones Not Counted"
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = DT1.Rows(0)("Warehouse")

                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Remaining Carats for " & BARCODE & " is " & CT_Balance & "(ct)")
                Else
                    ' Counted items lose both the import carat and the import stone count in one
                    ' statement.
                    sql = "Update Stones_Inventory set Carat=Carat-@Carat ,
                Stones_Qty= Stones_Qty-@Stones_Qty 
                where Barcode=@Barcode
                and delete_flag='0'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Carat", T_Carat.Text)
                    cmd.Parameters.AddWithValue("@Stones_Qty", T_Stone_Count.Text)
                    cmd.Parameters.AddWithValue("@Barcode", BARCODE)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    Stock_Deducted = True
                    con.Close()
                    ' Same re-read of the balance as the uncounted branch, feeding the audit row
                    ' and message.
                    sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", BARCODE)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT1 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT1)
                    con.Close()
                    Dim CT_Balance As String = DT1.Rows(0)("Carat")
                    Dim Stones_Balance As String = DT1.Rows(0)("Stones_Qty")
                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = BARCODE
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Production Import - PO:" & PO_ID
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = T_Stone_Count.Text
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = DT1.Rows(0)("Warehouse")

                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Remaining Carats for " & BARCODE & " is " & CT_Balance & "(ct)")
                End If

                ' The supplier name lookup is best effort: any failure leaves T_Supplier_Name
                ' unchanged and the import continues. It also rebinds DG_Temp, so the stock row's
                ' column reads must all happen before this point.
                Try
                    sql = "Select Name from suppliers where id=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT1 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT1)
                    con.Close()
                    DG_Temp.DataSource = DT1
                    T_Supplier_Name.Text = DG_Temp(0, 0).Value.ToString
                Catch

                End Try
                'production order audit
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values " &
                    "(@SO_ID,@Entry_Date,'CS','Stones_Inventory',@Barcode,@Modified_By)"
                ' Links the barcode to the order in phase 'CS' with source table Stones_Inventory;
                ' the order ID goes into SO_ID.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@SO_ID", If(PO_ID, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Barcode", BARCODE)
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
            ' Any failure after the lookup ends here, closing the connection and warning only if
            ' the deduction had already run.
            con.Close()
            If Stock_Deducted Then Cls_Other_Functions.LocalizedMsgBox("Stock for " & BARCODE & " has been deducted but the import did not complete. Save the order to record it.")
        End Try
        ' Once stock has moved, the import panel, button and CS panel are disabled and hidden, and
        ' Import_Flag makes Save skip the supplier credit and makes FormClosing demand a save.
        If Stock_Deducted Then
            P_Import.Enabled = False
            BP_Import.Enabled = False
            BP_Import.Visible = False
            P_CS.Enabled = False
            Import_Flag = "1"
        End If


    End Sub

    Private Sub CB_Color_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Color.SelectedIndexChanged
        Retrieve_Rappaport_Price()
    End Sub

    ''' <summary>
    ''' Stone count feeds neither discount formula directly, but the recalculation keeps the totals
    ''' in step after imports or manual edits.
    ''' </summary>
    Private Sub T_Stone_Count_TextChanged(sender As Object, e As EventArgs) Handles T_Stone_Count.TextChanged
        Retrieve_Rappaport_Price()
        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()
    End Sub


    Private Sub CB_Stone_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stone_Name.SelectedIndexChanged

    End Sub

    Private Sub T_Total_Stone_Cost_Price_TextChanged(sender As Object, e As EventArgs)
        T_Total_Selling_Price_CT.Text = T_Total_Cost_Price_CT.Text

    End Sub


    Private Sub T_Purchase_Discount_TextChanged(sender As Object, e As EventArgs)
        Cal_Purchase_Price_After_Discount()
        T_Selling_Discount.Text = T_Purchase_Discount.Text
    End Sub

    Private Sub T_Selling_Price_Carat_TextChanged(sender As Object, e As EventArgs)
        Cal_Selling_Price_After_Discount()
    End Sub

    Private Sub T_Purchase_Price_Carat_TextChanged(sender As Object, e As EventArgs)
        Cal_Purchase_Price_After_Discount()
        T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text
    End Sub

    Private Sub T_Selling_Discount_TextChanged(sender As Object, e As EventArgs)
        Cal_Selling_Price_After_Discount()

    End Sub

    Private Sub T_Stone_Selling_Price_TextChanged(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Opens the lookup form with Receiver set to "PO Stones" before Show, so it knows which caller
    ''' it is serving.
    ''' </summary>
    Private Sub B_Lookup_Click(sender As Object, e As EventArgs) Handles BP_Select.Click
        Frm_LookUp.Receiver = "PO Stones"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Total_Stone_Selling_Price_TextChanged(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Runs only when the main setting Retrieve_Rappaport_Price_Automatically is "1" and carat,
    ''' cut, color, size and clarity are all filled. Any cut containing "ROUND" is looked up as
    ''' round and every other cut as pear. The first row whose size range covers the stone size sets
    ''' both per-carat prices; with no row the prices stay as they are.
    ''' </summary>
    Sub Retrieve_Rappaport_Price()
        'Retrieve the selling and purchase prices for Lose Stones from the Gems_Rappaport
        If Frm_Main.Retrieve_Rappaport_Price_Automatically = "1" Then
            If T_Carat.Text <> "" And CB_Cut.Text <> "" And CB_Color.Text <> "" And T_Stone_Size.Text <> "" And CB_Clarity.Text <> "" Then
                Dim Cut As String
                If CB_Cut.Text.ToUpper.Contains("ROUND") Then
                    Cut = "round"
                Else
                    Cut = "pear"
                End If
                ' A size typed as ".30" becomes "0.30"; this assignment fires
                ' T_Stone_Size_TextChanged, which recalculates the totals again.
                If T_Stone_Size.Text.StartsWith(".") Then T_Stone_Size.Text = "0" & T_Stone_Size.Text
                Dim FLS_Edited As String = CB_Clarity.Text.ToLower
                ' Clarity is lowercased and both "lc" and "fl" are looked up as "if". For example,
                ' "FL" becomes "fl" and then "if".
                If FLS_Edited = "lc" Or FLS_Edited = "fl" Then
                    FLS_Edited = "if"
                End If
                Try
                    sql = " Select caratprice from Gems_Rappaport where 1=1 
                   and shape=@Shape and color=@Color and clarity=@Clarity 
                   and @Stone_Size between low_size and high_size 
                "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Shape", Cut)
                    cmd.Parameters.AddWithValue("@Color", CB_Color.Text.ToLower)
                    cmd.Parameters.AddWithValue("@Clarity", FLS_Edited)
                    ' Size is passed as text and compared with BETWEEN low_size and high_size;
                    ' color is lowercased like clarity.
                    cmd.Parameters.AddWithValue("@Stone_Size", T_Stone_Size.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT)
                    con.Close()

                    If DT.Rows.Count > 0 Then
                        ' Writing both price boxes fires their change handlers, so the discounted
                        ' prices and totals follow the new list price.
                        T_Purchase_Price_Carat.Text = DT.Rows(0)("caratprice").ToString
                        T_Selling_Price_Carat.Text = DT.Rows(0)("caratprice").ToString
                    End If
                Catch
                    ' Errors are swallowed; only the connection is closed, and the nested Try
                    ' covers a connection that was never opened.
                    Try
                        con.Close()
                    Catch
                    End Try


                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the connection from the first appSettings entry and resets Import_Flag. It then fills
    ''' the stone name, color and clarity lists, works out which Line3 to Line6 slots this order
    ''' still has free, and, unless opened as "View", pre-fills the starting weight.
    ''' </summary>
    Private Sub Frm_Operations_Production_Stones_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Import_Flag = "0"
        ' The load time is kept as text and reused as the Entry_Date of every cachette number
        ' reserved from this form.
        Entry_Date = Now()
        CB_Stone_Name.Items.Clear()
        sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        DG_Temp.DataSource = DT1
        Try
            ' The loop stops at Rows.Count - 2, skipping the grid's last row; the Catch hides any
            ' read error.
            For i As Integer = 0 To DG_Temp.Rows.Count - 2
                CB_Stone_Name.Items.Add(DG_Temp(0, i).Value.ToString)
            Next
        Catch

        End Try

        Try
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' The designer's color items are replaced only when the setup table returns rows, so
            ' an empty table keeps the built-in list.
            If DT.Rows.Count > 0 Then CB_Color.Items.Clear()
            Try
                For i As Integer = 0 To DT.Rows.Count - 1
                    CB_Color.Items.Add(DT.Rows(i)(0).ToString)
                Next
            Catch
            End Try

        Catch
        End Try

        Try
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' Clarity follows the same rule: the built-in items stay unless Setup_Diamond_Clarity
            ' has rows.
            If DT.Rows.Count > 0 Then CB_Clarity.Items.Clear()
            Try
                For i As Integer = 0 To DT.Rows.Count - 1
                    CB_Clarity.Items.Add(DT.Rows(i)(0).ToString)
                Next
            Catch
            End Try

        Catch
        End Try

        ' A slot counts as taken when any non-deleted detail row of this order has its flag set.
        ' For example, a Line3 sum of 1 disables CB_Line3. An order with no rows sums to NULL, the
        ' comparison throws on DBNull, and the Catch leaves the slot enabled.
        sql = "select sum(line3) from Production_Details where PO_ID=@PO_ID and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT2)
        con.Close()
        DG_Temp.DataSource = DT2
        Try
            If DG_Temp(0, 0).Value > 0 Then
                CB_Line3.Enabled = False
            Else
                CB_Line3.Enabled = True
            End If
        Catch
            CB_Line3.Enabled = True
        End Try
        ' Same slot test for Line4.
        sql = "select sum(line4) from Production_Details where PO_ID=@PO_ID and delete_Flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT3)
        con.Close()
        DG_Temp.DataSource = DT3
        Try
            If DG_Temp(0, 0).Value > 0 Then
                CB_Line4.Enabled = False
            Else
                CB_Line4.Enabled = True
            End If
        Catch
            CB_Line4.Enabled = True
        End Try
        ' Same slot test for Line5.
        sql = "select sum(line5) from Production_Details where PO_ID=@PO_ID and delete_Flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT4)
        con.Close()
        DG_Temp.DataSource = DT4
        Try
            If DG_Temp(0, 0).Value > 0 Then
                CB_Line5.Enabled = False
            Else
                CB_Line5.Enabled = True
            End If
        Catch
            CB_Line5.Enabled = True
        End Try
        ' Same slot test for Line6.
        sql = "select sum(line6) from Production_Details where PO_ID=@PO_ID and delete_Flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT5)
        con.Close()
        DG_Temp.DataSource = DT5
        Try
            If DG_Temp(0, 0).Value > 0 Then
                CB_Line6.Enabled = False
            Else
                CB_Line6.Enabled = True
            End If
        Catch
            CB_Line6.Enabled = True
        End Try
        ' Only an editable opening pre-fills the weight, so a "View" opening keeps whatever weight
        ' the caller showed.
        If Receiver <> "View" Then
            ' Takes the newest non-deleted detail row of the order, by descending id.
            ' 'Gold/Silver' rows supply Weight and every other type supplies Weight_After, so the
            ' new stone's weight chains on from the last item; with no rows the starting weight is
            ' "0".
            sql = " Select Case Type When 'Gold/Silver/Platinum' then Weight_After When 'Gold/Silver' then Weight Else Weight_After End from Production_Details
            where PO_ID =@PO_ID and delete_Flag='0' order by id desc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim DT6 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT6)
            con.Close()
            If DT6.Rows.Count > 0 Then
                T_Weight_Before.Text = DT6.Rows(0).ItemArray(0).ToString
            Else
                T_Weight_Before.Text = "0"
            End If


        End If

    End Sub

    ''' <summary>
    ''' These four wired handlers keep the discounted per-carat price and total in step with
    ''' whichever price or discount box changed.
    ''' </summary>
    Private Sub T_Purchase_Price_Carat_TextChanged_1(sender As Object, e As EventArgs) Handles T_Purchase_Price_Carat.TextChanged
        Cal_Purchase_Price_After_Discount()
    End Sub

    Private Sub T_Purchase_Discount_TextChanged_1(sender As Object, e As EventArgs) Handles T_Purchase_Discount.TextChanged
        Cal_Purchase_Price_After_Discount()
    End Sub

    Private Sub T_Selling_Price_Carat_TextChanged_1(sender As Object, e As EventArgs) Handles T_Selling_Price_Carat.TextChanged
        Cal_Selling_Price_After_Discount()
    End Sub

    Private Sub T_Selling_Discount_TextChanged_1(sender As Object, e As EventArgs) Handles T_Selling_Discount.TextChanged
        Cal_Selling_Price_After_Discount()
    End Sub

    ''' <summary>
    ''' A size change recomputes both totals; a Rappaport lookup for size happens only through the
    ''' other triggers.
    ''' </summary>
    Private Sub T_Stone_Size_TextChanged(sender As Object, e As EventArgs) Handles T_Stone_Size.TextChanged
        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()

    End Sub

    Private Sub T_Import_Cachette_TextChanged(sender As Object, e As EventArgs) Handles T_Import_Cachette.TextChanged
    End Sub

    ''' <summary>
    ''' Closing still passes through FormClosing, so Cancel is refused after an unsaved import.
    ''' </summary>
    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub

    Private Sub T_Import_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Import_Carat.TextChanged

    End Sub

    ''' <summary>
    ''' Allows digits, backspace (code 8) and one period (code 46); a second period is swallowed by
    ''' setting Handled.
    ''' </summary>
    Private Sub T_Carat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Carat.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Import_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Import_Ref_Number.TextChanged

    End Sub

    ''' <summary>
    ''' Only backspace gets through, so cut can be chosen from the list or cleared but not typed;
    ''' clarity, color and stone name use the same filter.
    ''' </summary>
    Private Sub CB_Cut_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Cut.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Certificate_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Certificate_Type.SelectedIndexChanged

    End Sub

    Private Sub CB_Clarity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Clarity.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Certificate_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Certificate_Number.TextChanged

    End Sub

    Private Sub CB_Color_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Color.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' After-discount price = price - price x 0.01 x discount. For example, 1000 at 10 gives 900,
    ''' and carat 1.5 then gives a total of 1350. A blank discount uses the price as is. The total
    ''' is written only when carat and price are both filled, and non-numeric input leaves the
    ''' previous values in place.
    ''' </summary>
    Sub Cal_Purchase_Price_After_Discount()
        Try
            If CalDiscount <> 1 Then
                If T_Purchase_Discount.Text = "" Then
                    Purchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text
                Else
                    Purchase_Price_Carat_After_Discount = CStr(CDbl(T_Purchase_Price_Carat.Text) - CDbl(T_Purchase_Price_Carat.Text) * 0.01 * CDbl(T_Purchase_Discount.Text))
                End If

                If T_Carat.Text <> "" And T_Purchase_Price_Carat.Text <> "" Then
                    T_Total_Cost_Price_CT.Text = CDbl(Purchase_Price_Carat_After_Discount) * CDbl(T_Carat.Text)
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same formula as the purchase side but not gated by CalDiscount. For example, price 1200 at 5
    ''' gives 1140, and carat 1.5 gives a total of 1710. Errors are swallowed, leaving the last
    ''' total.
    ''' </summary>
    Sub Cal_Selling_Price_After_Discount()
        Try
            If T_Selling_Discount.Text = "" Then
                Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text
            Else
                Selling_Price_Carat_After_Discount = CDbl(T_Selling_Price_Carat.Text) - CDbl(T_Selling_Price_Carat.Text) * 0.01 * CDbl(T_Selling_Discount.Text)
            End If

            If T_Carat.Text <> "" And T_Selling_Price_Carat.Text <> "" Then
                T_Total_Selling_Price_CT.Text = CDbl(Selling_Price_Carat_After_Discount) * CDbl(T_Carat.Text)
            End If
        Catch
        End Try
    End Sub

    Private Sub CB_Line3_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Line3.CheckedChanged

    End Sub

    ''' <summary>
    ''' After confirmation, copies the cost side to the selling side. The price and discount
    ''' assignments fire Cal_Selling_Price_After_Discount, and the total is then overwritten
    ''' directly with the cost total.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim msg, style, title, response
        msg = "Are you sure you want to Copy the Cost Prices to the Selling Prices?"   ' Define message.
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm Import !"    ' Define title.
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)    ' Display message.
        If response = vbYes Then

            T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text
            T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text
            T_Selling_Discount.Text = T_Purchase_Discount.Text
            T_Total_Selling_Price_CT.Text = T_Total_Cost_Price_CT.Text
        End If
    End Sub
    ''' <summary>
    ''' Stone count = carat / size, rounded by CInt to the nearest integer, with halves going to the
    ''' even number. For example, 1.0 / 0.3 gives 3. A zero size yields infinity, CInt overflows,
    ''' and the count becomes "0".
    ''' </summary>
    Sub Cal_Stones_Count()
        Try

            T_Stone_Count.Text = CInt(CDbl(T_Carat.Text) / CDbl(T_Stone_Size.Text))
        Catch
            T_Stone_Count.Text = "0"
        End Try

    End Sub
    ''' <summary>
    ''' Stone size = carat / count; for example, 1.2 carat over 4 stones gives 0.3. The zero and
    ''' blank guards keep the division defined, and other bad input shows "0".
    ''' </summary>
    Sub Cal_Stones_Size()
        Try
            If T_Carat.Text <> "" And T_Stone_Count.Text <> "" And T_Stone_Count.Text <> "0" Then
                T_Stone_Size.Text = CDbl(T_Carat.Text) / CDbl(T_Stone_Count.Text)

            End If

        Catch
            T_Stone_Size.Text = "0"
        End Try
    End Sub

    ''' <summary>
    ''' Stone count accepts only digits and backspace, so whole numbers only.
    ''' </summary>
    Private Sub T_Stone_Count_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Stone_Count.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Stone_Name_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stone_Name.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-period filter as T_Carat_KeyPress, applied to the purchase price box.
    ''' </summary>
    Private Sub T_Purchase_Price_Carat_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Purchase_Price_Carat.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-period filter, applied to the purchase discount box.
    ''' </summary>
    Private Sub T_Purchase_Discount_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Purchase_Discount.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-period filter, applied to the selling price box.
    ''' </summary>
    Private Sub T_Selling_Price_Carat_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Selling_Price_Carat.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-period filter, applied to the selling discount box.
    ''' </summary>
    Private Sub T_Selling_Discount_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Selling_Discount.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Stone_Selling_Price_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Total_Selling_Price_CT.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Total_Stone_Selling_Price_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Total_Selling_Price_CT.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks only the apostrophe (code 39); every other key is accepted. The same rule is used for
    ''' the import barcode and the certificate fields.
    ''' </summary>
    Private Sub T_Import_Cachette_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Import_Cachette.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' The import carat box uses the same digit and single-period filter as T_Carat.
    ''' </summary>
    Private Sub T_Import_Carat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Import_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            'Check if the key pressed is . 
            If e.KeyChar = "." Then
                'Check to find if another existing . is available.
                If (T_Import_Carat.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Import_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Import_Ref_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Certificate_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Certificate_Type.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Certificate_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Certificate_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Typing or setting the cut text also refreshes the shape picture and the Rappaport price.
    ''' </summary>
    Private Sub CB_Cut_TextChanged(sender As Object, e As EventArgs) Handles CB_Cut.TextChanged
        Stone_Shape_Check()
    End Sub

    ''' <summary>
    ''' Double-clicking fills the count from carat / size when size is non-zero. CInt rounds halves
    ''' to even, so 1.25 / 0.5 = 2.5 gives 2, while 1.75 / 0.5 = 3.5 gives 4.
    ''' </summary>
    Private Sub T_Stone_Count_DoubleClick(sender As Object, e As EventArgs) Handles T_Stone_Count.DoubleClick
        Try
            If T_Carat.Text <> "" And T_Stone_Size.Text <> "" And (CDbl(T_Stone_Size.Text) <> 0) Then

                T_Stone_Count.Text = CInt(CDbl(T_Carat.Text) / CDbl(T_Stone_Size.Text))
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking fills the size from carat / count when the count is non-zero. For example, 2
    ''' carats over 8 stones gives 0.25. A blank or non-numeric carat lands in the silent Catch.
    ''' </summary>
    Private Sub T_Stone_Size_DoubleClick(sender As Object, e As EventArgs) Handles T_Stone_Size.DoubleClick
        Try
            If T_Stone_Count.Text <> "" And T_Stone_Count.Text <> "" And (CDbl(T_Stone_Count.Text) <> 0) Then

                T_Stone_Size.Text = CDbl(T_Carat.Text) / CDbl(T_Stone_Count.Text)
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Blocks closing after an import until Save has set Save_Flag, because the stock is already
    ''' deducted and only the saved row records where it went.
    ''' </summary>
    Private Sub Frm_Operations_Production_Stones_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Save_Flag <> "1" And Import_Flag = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save the order first as you have imported Gems from Inventory")
            e.Cancel = True
        End If
    End Sub
End Class
