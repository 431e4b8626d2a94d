' Pulls a stone or a gold/silver stock item out of inventory by barcode and pushes its details
' into the operations form named by the string in Receiver. The import button sends gold receivers
' to Import_Gold, the two remodel/manufacturing gold receivers to Import_Gold_Remodel, and stone
' receivers, after a confirmation, to Import_Gems. The importers load the barcode's row into the
' hidden DG_Temp grid, fill the caller's controls, and then call Deduct_Gems_Inventory or
' Deduct_Gold_Inventory once per requested unit. Those deduction methods read DG_Temp row 0 and
' class fields the importer has just set, so they must run after the lookup. Each database step
' opens and closes one shared connection around a single command.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Popup_Import_Stock
    ''' <summary>
    ''' Picks the whole path: which controls Load shows, which importer the button calls, which form
    ''' is filled, and which audit text is written. Values are compared as exact strings, so
    ''' 'Diamond PO1' (a gold receiver) and 'Diamond PO-1' (a stone receiver) are different paths.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Set to 'Auto Labor' by Import_Gold just before it runs the diamond PO form's stone-details
    ''' click handler for the 'Diamond PO1' receiver.
    ''' </summary>
    Public ReceiverLabor As String
    Public Type As String
    ''' <summary>
    ''' Overwritten by Deduct_Gems_Inventory on every deduction with the S_ID column of the
    ''' looked-up stone row.
    ''' </summary>
    Public S_ID As String
    ''' <summary>
    ''' Used as the Product_details id in the repair serial-number updates and as SO_ID in
    ''' Production_Order_Audit rows; when it is Nothing, If(PD_ID, "") sends an empty string
    ''' instead.
    ''' </summary>
    Public PD_ID As String
    ''' <summary>
    ''' Rebuilt before each database step and then read through cmd, so a method must assign it
    ''' before building its command.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' A single connection shared by every method. Each step opens it just before one command and
    ''' closes it right after, so a step that throws in between leaves it open unless a Catch closes
    ''' it, as the Catch in Import_Gems does.
    ''' </summary>
    Dim con As SqlConnection
    ''' <summary>
    ''' cmd and adp are shared the same way: each step replaces them with a new command or adapter
    ''' and nothing keeps them between steps.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim Line3 As String
    Dim Line4 As String
    Dim Line5 As String
    Dim Line6 As String
    ''' <summary>
    ''' G_Item_Type of the gold row ('Piece' or 'Bulk'), captured by Import_Gold;
    ''' Deduct_Gold_Inventory reads it to decide whether weight is subtracted as well as quantity.
    ''' </summary>
    Dim Item_Type As String
    ''' <summary>
    ''' Set to '1' only at the very end of a confirmed Import_Gold, after its deductions and the
    ''' close of the form.
    ''' </summary>
    Dim Import_Flag As String
    Public Barcode As String
    ''' <summary>
    ''' Inventory ID of the gold row that Import_Gold picked; it is the key for every update and
    ''' re-read in Deduct_Gold_Inventory.
    ''' </summary>
    Public Stock_ID As String
    ''' <summary>
    ''' Warehouse of the gold row, set by Import_Gold and written to inventory_Audit_log.
    ''' Import_Gold_Remodel declares a local with the same name, which never touches this field.
    ''' </summary>
    Public Warehouse As String
    ''' <summary>
    ''' Holds '1' for a stone sold per piece and '0' for one sold by carat. Both Import_Gems and
    ''' Deduct_Gems_Inventory refresh it from the lookup row, and it is copied onto the receiving
    ''' form.
    ''' </summary>
    Public Sell_Stone_Per_Piece As String
    ''' <summary>
    ''' Stock carat of the looked-up stone. It goes to the receiving form instead of the typed
    ''' weight when the stone is sold per piece and is not a parcel.
    ''' </summary>
    Public MyStockCarat As String
    ''' <summary>
    ''' The caller sets External_Ref_Number and Stock_Description, and both are appended to audit
    ''' action and remark texts. An unset value adds nothing except the spaces around it.
    ''' </summary>
    Public External_Ref_Number As String
    Public Stock_Description As String
    ''' <summary>
    ''' After the lookup in Import_Gems, Parcel, Stones_QTY and Carat hold the stock row's values as
    ''' text. Gems_Available checks requested amounts against Stones_QTY and Carat.
    ''' </summary>
    Dim Parcel As String
    Dim Stones_QTY As String
    Dim Carat As String
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Gold As String
    Dim Supplier_USD As String
    Dim Supplier_Balance_After_Gold As String
    Dim Supplier_Balance_After As String
    Dim adp As SqlDataAdapter
    Dim Weight995 As String
    Dim Weight18 As String
    Dim Weight_Silver As String
    Dim Weight_Platinum As String
    Dim Show_Prod_Sheet As String
    Public Prod_Loss_Benefit As String
    Public Edited As String
    ''' <summary>
    ''' Localizes and lays out the form and points the shared connection at the config. It then
    ''' shapes the form for the receiver: the six gold receivers get the search panel and a category
    ''' list. Every other receiver loses the panel, and the form is shrunk to 346 pixels high.
    ''' </summary>
    Private Sub Frm_Popup_Import_Stock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken by position, so the order of entries in the config's
        ' appSettings decides which connection is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        Me.BringToFront()
        If Receiver = "Diamond PO1" Or Receiver = "Diamond PO2" Or Receiver = "Gold" Or Receiver = "Gold PO" Or Receiver = "Diamond PO Details Gold" Or Receiver = "Production Gold Details" Then
            Panel_Search.Visible = True
            B_Search.Visible = True
            CB_S_Category.Items.Clear()

            ' Only undeleted categories are offered, in alphabetical order, and the chosen one
            ' becomes the category filter of the search.
            sql = " select Category FROM Setup_Category where delete_Flag='0' Order by Category asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' Categories are read back through the hidden DG_Temp grid, so DG_Temp is overwritten
            ' here and holds nothing an import needs until a lookup refills it.
            DG_Temp.DataSource = dt
            Try
                ' The loop adds rows from index 0 and stops before the grid's last row, the same
                ' convention Import_Gems uses when it treats a row count of 1 as no match. With a
                ' single grid row the stop value 0 is never reached, so the loop ends only when
                ' reading past the rows raises, which the empty Catch absorbs.
                Dim a As Integer = 0
                Do
                    CB_S_Category.Items.Add(DG_Temp.Item(0, a).Value.ToString)
                    a = a + 1
                Loop Until a = DG_Temp.Rows.Count - 1
            Catch ex As Exception

            End Try
        Else
            ' Non-gold receivers import by a typed barcode only, so the search panel and button
            ' are hidden.
            Panel_Search.Visible = False
            B_Search.Visible = False
            Me.Height = 346
        End If
    End Sub
    ''' <summary>
    ''' Copies the Barcode cell of the first selected row into the barcode box, so the next import
    ''' uses the searched item. With no selected row the index raises, and the empty Catch leaves
    ''' the box as it was.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
            T_Barcode.Text = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Searches undeleted 'Purchase Order' inventory with quantity on hand and adds one filter per
    ''' non-empty search box. The same emptiness test decides both whether a clause is appended and
    ''' whether its parameter is added, so the SQL and the parameter list always agree.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = " select   Image_DB, Barcode,G_Weight_Gold as [Weight] , Description
          from Inventory  where delete_flag='0' and Inventory_Type ='Purchase Order'  and qty >0 "
        ' Weight matches within 0.03 either side, inclusive under BETWEEN; typing 5 searches from
        ' 4.97 to 5.03. The box must parse as a number, because CDbl raises on other text and this
        ' handler has no Catch.
        If T_Weight.Text <> "" Then
            sql += " and G_Weight_Gold between @Weight_Min and @Weight_Max "
        End If
        If T_S_Description.Text <> "" Then
            ' The description parameter is wrapped in % wildcards, so this is a contains match:
            ' 'ring' finds 'Gold ring 18K'.
            sql += "  And    Description Like @Description  "
        End If
        If CB_S_Category.Text <> "" Then
            ' Inventory stores a category id in CT_ID. The subquery maps the chosen name to the
            ' ids of undeleted categories, so a name shared by several undeleted rows matches all
            ' of them.
            sql += " and CT_ID in (Select ID from Setup_Category where Category=@Category and delete_Flag='0' ) "
        End If
        cmd = New SqlCommand(sql, con)
        If T_Weight.Text <> "" Then
            ' The bounds are computed as doubles and then sent as text; SQL Server converts them
            ' when comparing with G_Weight_Gold.
            cmd.Parameters.AddWithValue("@Weight_Min", CStr(CDbl(T_Weight.Text) - 0.03))
            cmd.Parameters.AddWithValue("@Weight_Max", CStr(CDbl(T_Weight.Text) + 0.03))
        End If
        If T_S_Description.Text <> "" Then
            cmd.Parameters.AddWithValue("@Description", "%" & T_S_Description.Text & "%")
        End If
        If CB_S_Category.Text <> "" Then
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Widths are set by column position, and the second column is cast to an image column and
        ' stretched, so the grid's column order must match these positions.
        DG.Columns(0).Width = 80
        DG.Columns(1).Width = 120
        DG.Columns(2).Width = 80
        DG.Columns(3).Width = 80
        DG.Columns(4).Width = 200
        CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
    End Sub
    ''' <summary>
    ''' Takes stones from Stones_Inventory by barcode, fills the receiving form, and writes a
    ''' Production_Order_Audit row. Any failure after the lookup is reported by the Catch.
    ''' </summary>
    Public Sub Import_Gems()
        ' Stone counts must be whole numbers. Only a decimal point is rejected here; other
        ' non-numeric text gets through this test and fails later in the conversions.
        If T_QTY.Text.Contains(".") Then
            LocalizedMsgBox("Number of Stone Can't Contain Decimals! Check Again!")
            Exit Sub
        End If
        If T_Barcode.Text <> "" Then
            ' Only undeleted stock with something left to give qualifies: rows sold by carat need
            ' carat above 0, and rows sold per piece need stones above 0. Later code reads columns
            ' both by name and by position, so the order of this select list must stay as written.
            sql = " Select   Carat, Cut, Clarity, Color,Stone_Size, Stones_Qty, Purchase_Price_Carat, Purchase_Price_Carat_After_Discount, Stone_Cost_Price,
                 Certificate_Flag, Certificate_Type, 
                 Certificate_Number, Cachette_Number,S_ID,Barcode,NoStones_Flag,
                 Selling_Price_Carat_After_Discount, Discount_Selling, Dimension_Length, Dimension_Width, 
                 Dimension_Depth,Stone_Type,Sell_Stone_Per_Piece,Parcel
                    from Stones_Inventory  
                 where Barcode=@Barcode and delete_flag='0' and 
                    (( Sell_Stone_Per_Piece ='0' and carat > 0 ) 
                        or (Sell_Stone_Per_Piece ='1' and Stones_Qty > 0 ))
                    "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' DG_Temp is the working copy for the rest of the import. By position, column 1 is
            ' Cut, 2 Clarity, 3 Color, 6 Purchase_Price_Carat, 7
            ' Purchase_Price_Carat_After_Discount, 11 Certificate_Number, 13 S_ID, 14 Barcode, 15
            ' NoStones_Flag, 18 to 20 length, width and depth, and 21 Stone_Type.
            DG_Temp.DataSource = dt
        Else
            ' An empty barcode stops the import before any query runs.
            LocalizedMsgBox("Invalid Inputs", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Try
            ' A grid row count of 1 counts as no stone found, matching the loop in Load that skips
            ' the grid's last row; everything below reads row 0.
            If DG_Temp.Rows.Count = 1 Then
                LocalizedMsgBox("Item doesn't exist", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Certificate_flag comes from column 15, which is NoStones_Flag in the select list,
            ' while Certificate_Flag_Import reads the Certificate_Flag column by name. The two
            ' flags drive different checks, both here and in Deduct_Gems_Inventory.
            Dim Certificate_flag = DG_Temp.Item(15, 0).Value.ToString.Trim
            Sell_Stone_Per_Piece = DG_Temp.Item("Sell_Stone_Per_Piece", 0).Value.ToString.Trim
            MyStockCarat = DG_Temp.Item("Carat", 0).Value.ToString.Trim
            Parcel = DG_Temp.Item("Parcel", 0).Value.ToString.Trim
            Stones_QTY = DG_Temp.Item("Stones_Qty", 0).Value.ToString.Trim
            Carat = DG_Temp.Item("Carat", 0).Value.ToString.Trim
            Dim Certificate_Flag_Import = DG_Temp.Item("Certificate_Flag", 0).Value.ToString.Trim
            ' A certified stone is imported whole: the count is forced to 1 and the weight to the
            ' row's full carat, replacing anything typed.
            If Certificate_Flag_Import = "1" Then
                T_QTY.Text = "1"
                T_Weight.Text = Carat
            End If
            ' A stone sold by carat needs a typed weight unless it is certified, because the
            ' certified case has just filled the weight from stock.
            If Sell_Stone_Per_Piece = "0" And T_Weight.Text = "" And Certificate_Flag_Import <> "1" Then
                LocalizedMsgBox("Carat Weight is mandatory")
                Exit Sub
            End If
            ' When NoStones_Flag is not '1', a count is required and one round is checked against
            ' stock. When it is '1', only the typed carat is compared with stock: 0.8 typed
            ' against 0.75 held is refused. That comparison parses the weight box, so an empty
            ' weight raises into the Catch.
            If Certificate_flag <> "1" Then
                If T_QTY.Text = "" Then
                    LocalizedMsgBox("QTY Is mandatory")
                    Exit Sub
                End If
                ' The count box must hold a number here. Empty or non-numeric text makes CDbl raise,
                ' and the outer Catch ends the import with nothing deducted. An empty weight is not
                ' compared. The comparison covers one deduction round only.
                If Not Gems_Available(1, Certificate_flag) Then Exit Sub
            Else
                If CDbl(T_Weight.Text) > CDbl(Carat) Then
                    LocalizedMsgBox("QTY NOT AVAILABLE")
                    Exit Sub
                End If
            End If

            ' For the PO and production receivers, a calling-form quantity of 1, empty or 0 means
            ' one deduction. The PO and maintenance receivers treat any other number as a count of
            ' rounds, and the total is checked before the first round. Every other case, including
            ' 'Gems', 'Remodel Details', 'Manufacturing Details' and 'Production Stone Details'
            ' with a larger quantity, deducts once.
            If (Receiver = "Diamond PO-1" Or Receiver = "Diamond PO-2" Or Receiver = "Diamond PO-3" Or Receiver = "Diamond PO Details") And
                (Frm_Operations_PO_Diamond_Item.T_Qty.Text = "1" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "0") Then
                Deduct_Gems_Inventory()
            ElseIf Receiver = "Production Stone Details" And (Frm_Operations_Production.T_Qty.Text = "1" Or Frm_Operations_Production.T_Qty.Text = "" Or Frm_Operations_Production.T_Qty.Text = "0") Then
                Deduct_Gems_Inventory()
            ElseIf Receiver = "Diamond PO-1" Or Receiver = "Diamond PO-2" Or Receiver = "Diamond PO-3" Or Receiver = "Diamond PO Details" Then
                ' Example: the PO form asks for 3 and the popup holds 2 stones of 0.10 ct each, so
                ' Gems_Available needs at least 6 stones and 0.30 ct before any round runs. CInt
                ' raises on non-numeric text, and the outer Catch reports it before anything is
                ' deducted.
                Dim Rounds As Integer = CInt(Frm_Operations_PO_Diamond_Item.T_Qty.Text)
                If Not Gems_Available(Rounds, Certificate_flag) Then Exit Sub
                Dim line_q As Integer = 0
                ' Each call reapplies the same boxes and runs its own update, re-read and audit
                ' insert, then shows its own remaining-carat message, so 3 rounds give 3 audit
                ' rows and 3 messages. The rounds share no transaction, so a failure partway
                ' leaves the earlier rounds written.
                Do
                    Deduct_Gems_Inventory()
                    line_q = line_q + 1
                Loop Until line_q = Rounds
            ElseIf Receiver = "Inventory Maintenance Details" And (Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text = "1" Or Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text = "" Or Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text = "0") Then
                Deduct_Gems_Inventory()
            ElseIf Receiver = "Inventory Maintenance Details" Then
                Dim Rounds As Integer = CInt(Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text)
                If Not Gems_Available(Rounds, Certificate_flag) Then Exit Sub
                Dim line_q As Integer = 0
                Do
                    Deduct_Gems_Inventory()
                    line_q = line_q + 1
                Loop Until line_q = Rounds
            Else
                Deduct_Gems_Inventory()
            End If

            ' Stock is reduced before the receiving form is filled. Each PO slot's carat field
            ' gets the stock carat for per-piece non-parcel stones and the typed weight otherwise.
            ' Cut goes to the prefix box, Clarity and Color are joined with a space as specs, and
            ' the discounted purchase price per carat becomes the price.
            If Receiver = "Diamond PO-1" Then
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_PO_Diamond_Item.T_MD_Carat.Text = MyStockCarat
                Else
                    Frm_Operations_PO_Diamond_Item.T_MD_Carat.Text = T_Weight.Text
                End If
                Frm_Operations_PO_Diamond_Item.Sell_Stone_Per_Piece = Sell_Stone_Per_Piece
                Frm_Operations_PO_Diamond_Item.CB_Prefix1.Text = DG_Temp.Item(1, 0).Value.ToString
                Frm_Operations_PO_Diamond_Item.T_MD_Specs.Text = DG_Temp.Item(2, 0).Value.ToString & " " & DG_Temp.Item(3, 0).Value.ToString
                Frm_Operations_PO_Diamond_Item.T_MD_Stone_Count.Text = T_QTY.Text
                Frm_Operations_PO_Diamond_Item.T_MD_Price_Carat.Text = DG_Temp.Item(7, 0).Value.ToString

                ' Dimensions are columns 18, 19 and 20 joined with ' - ': 6.5, 6.4 and 4.0 give
                ' '6.5 - 6.4 - 4.0'. Only a non-empty length replaces the box. If the length is
                ' empty, width and depth are appended to whatever text the box already held.
                If DG_Temp.Item(18, 0).Value.ToString <> "" Then
                    Frm_Operations_PO_Diamond_Item.T_Dimensions1.Text = DG_Temp.Item(18, 0).Value.ToString
                End If
                If DG_Temp.Item(19, 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item.T_Dimensions1.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item.T_Dimensions1.Text &= " - " & DG_Temp.Item(19, 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item.T_Dimensions1.Text = DG_Temp.Item(19, 0).Value.ToString
                    End If
                End If
                If DG_Temp.Item(20, 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item.T_Dimensions1.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item.T_Dimensions1.Text &= " - " & DG_Temp.Item(20, 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item.T_Dimensions1.Text = DG_Temp.Item(20, 0).Value.ToString
                    End If
                End If
                ' Each slot sets only its own Import_Carat_Flag, so importing into slot 2 or 3
                ' leaves slot 1's flag as it was.
                Frm_Operations_PO_Diamond_Item.Import_Carat_Flag1 = "1"
            ElseIf Receiver = "Diamond PO-2" Then

                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_PO_Diamond_Item.T_OD_Carat.Text = MyStockCarat
                Else
                    Frm_Operations_PO_Diamond_Item.T_OD_Carat.Text = T_Weight.Text
                End If
                Frm_Operations_PO_Diamond_Item.Sell_Stone_Per_Piece = Sell_Stone_Per_Piece
                Frm_Operations_PO_Diamond_Item.CB_Prefix2.Text = DG_Temp.Item(1, 0).Value.ToString
                Frm_Operations_PO_Diamond_Item.T_OD_Specs.Text = DG_Temp.Item(2, 0).Value.ToString & " " & DG_Temp.Item(3, 0).Value.ToString
                Frm_Operations_PO_Diamond_Item.T_OD_Stone_Count.Text = T_QTY.Text
                Frm_Operations_PO_Diamond_Item.T_OD_Price_Carat.Text = DG_Temp.Item(7, 0).Value.ToString

                If DG_Temp.Item(18, 0).Value.ToString <> "" Then
                    Frm_Operations_PO_Diamond_Item.T_Dimensions2.Text = DG_Temp.Item(18, 0).Value.ToString
                End If
                If DG_Temp.Item(19, 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item.T_Dimensions2.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item.T_Dimensions2.Text &= " - " & DG_Temp.Item(19, 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item.T_Dimensions2.Text = DG_Temp.Item(19, 0).Value.ToString
                    End If
                End If
                If DG_Temp.Item(20, 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item.T_Dimensions2.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item.T_Dimensions2.Text &= " - " & DG_Temp.Item(20, 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item.T_Dimensions2.Text = DG_Temp.Item(20, 0).Value.ToString
                    End If
                End If

                Frm_Operations_PO_Diamond_Item.Import_Carat_Flag2 = "1"
            ElseIf Receiver = "Diamond PO-3" Then
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_PO_Diamond_Item.T_CS_Carat.Text = MyStockCarat
                Else
                    Frm_Operations_PO_Diamond_Item.T_CS_Carat.Text = T_Weight.Text
                End If
                Frm_Operations_PO_Diamond_Item.Sell_Stone_Per_Piece = Sell_Stone_Per_Piece
                Frm_Operations_PO_Diamond_Item.CB_Prefix3.Text = DG_Temp.Item(1, 0).Value.ToString
                Frm_Operations_PO_Diamond_Item.T_CS_Specs.Text = DG_Temp.Item(2, 0).Value.ToString & " " & DG_Temp.Item(3, 0).Value.ToString
                Frm_Operations_PO_Diamond_Item.T_CS_Stone_Count.Text = T_QTY.Text
                Frm_Operations_PO_Diamond_Item.T_CS_Price_Carat.Text = DG_Temp.Item(7, 0).Value.ToString

                If DG_Temp.Item(18, 0).Value.ToString <> "" Then
                    Frm_Operations_PO_Diamond_Item.T_Dimensions3.Text = DG_Temp.Item(18, 0).Value.ToString
                End If
                If DG_Temp.Item(19, 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item.T_Dimensions3.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item.T_Dimensions3.Text &= " - " & DG_Temp.Item(19, 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item.T_Dimensions3.Text = DG_Temp.Item(19, 0).Value.ToString
                    End If
                End If
                If DG_Temp.Item(20, 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item.T_Dimensions3.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item.T_Dimensions3.Text &= " - " & DG_Temp.Item(20, 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item.T_Dimensions3.Text = DG_Temp.Item(20, 0).Value.ToString
                    End If
                End If

                Frm_Operations_PO_Diamond_Item.Import_Carat_Flag3 = "1"
            ElseIf Receiver = "Diamond PO Details" Or Receiver = "Inventory Maintenance Details" Then
                ' The stone-details form is filled by column name, not by position. It gets both
                ' discounted prices per carat, purchase and selling, plus the certificate type and
                ' number joined with a space.
                Frm_Operations_PO_Diamond_Item_Stone_Details.Sell_Stone_Per_Piece = Sell_Stone_Per_Piece
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_PO_Diamond_Item_Stone_Details.T_Carat.Text = MyStockCarat
                Else
                    Frm_Operations_PO_Diamond_Item_Stone_Details.T_Carat.Text = T_Weight.Text
                End If
                Frm_Operations_PO_Diamond_Item_Stone_Details.CB_Cut.Text = DG_Temp.Item("Cut", 0).Value.ToString
                Frm_Operations_PO_Diamond_Item_Stone_Details.CB_Clarity.Text = DG_Temp.Item("Clarity", 0).Value.ToString
                Frm_Operations_PO_Diamond_Item_Stone_Details.CB_Color.Text = DG_Temp.Item("Color", 0).Value.ToString
                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Stones_Count.Text = T_QTY.Text
                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Purchase_Price_Carat.Text = DG_Temp.Item("Purchase_Price_Carat_After_Discount", 0).Value.ToString
                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Selling_Price_Carat.Text = DG_Temp.Item("Selling_Price_Carat_After_Discount", 0).Value.ToString
                Frm_Operations_PO_Diamond_Item_Stone_Details.CB_Stone_Name.Text = DG_Temp.Item("Stone_Type", 0).Value.ToString

                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Certificate_Number.Text = DG_Temp.Item("Certificate_Type", 0).Value.ToString & " " &
                                                                                         DG_Temp.Item("Certificate_Number", 0).Value.ToString
                If DG_Temp.Item("Dimension_Length", 0).Value.ToString <> "" Then
                    Frm_Operations_PO_Diamond_Item_Stone_Details.T_Dimensions.Text = DG_Temp.Item("Dimension_Length", 0).Value.ToString
                End If
                If DG_Temp.Item("Dimension_Width", 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item_Stone_Details.T_Dimensions.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item_Stone_Details.T_Dimensions.Text &= " - " & DG_Temp.Item("Dimension_Width", 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item_Stone_Details.T_Dimensions.Text = DG_Temp.Item("Dimension_Width", 0).Value.ToString
                    End If
                End If
                If DG_Temp.Item("Dimension_Depth", 0).Value.ToString <> "" Then
                    If Frm_Operations_PO_Diamond_Item_Stone_Details.T_Dimensions.Text <> "" Then
                        Frm_Operations_PO_Diamond_Item_Stone_Details.T_Dimensions.Text &= " - " & DG_Temp.Item("Dimension_Depth", 0).Value.ToString
                    Else
                        Frm_Operations_PO_Diamond_Item_Stone_Details.T_Dimensions.Text = DG_Temp.Item("Dimension_Depth", 0).Value.ToString
                    End If
                End If
                Frm_Operations_PO_Diamond_Item_Stone_Details.Import_Carat_Flag = "1"
                ' The barcode passed on is the one stored on the stock row, because
                ' Deduct_Gems_Inventory replaced the typed text with column 14.
                Frm_Operations_PO_Diamond_Item_Stone_Details.Import_Barcode = T_Barcode.Text

                ' When the main form's auto-add setting is '1', the details form's add handler
                ' runs at once, so the imported stone is added without another click.
                If Frm_Main.Diamond_PO_Stone_Details_Auto_Add.Trim = "1" Then
                    Frm_Operations_PO_Diamond_Item_Stone_Details.B_Add_Click(Nothing, Nothing)
                End If
            ElseIf Receiver = "Remodel Details" Then

                ' The remodel form gets the same carat rule as the PO slots, and column 1 to 3 as
                ' cut, clarity and colour.
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_Remodel.T_Carat.Text = MyStockCarat
                Else
                    Frm_Operations_Remodel.T_Carat.Text = T_Weight.Text
                End If
                Frm_Operations_Remodel.Sell_Stone_Per_Piece = Sell_Stone_Per_Piece
                Frm_Operations_Remodel.CB_Cut.Text = DG_Temp.Item(1, 0).Value.ToString
                Frm_Operations_Remodel.CB_Clarity.Text = DG_Temp.Item(2, 0).Value.ToString
                Frm_Operations_Remodel.CB_Color.Text = DG_Temp.Item(3, 0).Value.ToString
                Frm_Operations_Remodel.T_Stones_Count.Text = T_QTY.Text
                ' Stone cost is the column 6 purchase price per carat times the count for
                ' per-piece non-parcel stones, and times the typed weight otherwise, rounded to 2
                ' places: 1200 × 3 = 3600, or 1200 × 0.45 = 540. The text operands are converted
                ' by late binding, so an empty box raises into the Catch.
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_Remodel.T_Cost_Price_Stones.Text = Math.Round(DG_Temp.Item(6, 0).Value.ToString * T_QTY.Text, 2)
                Else
                    Frm_Operations_Remodel.T_Cost_Price_Stones.Text = Math.Round(DG_Temp.Item(6, 0).Value.ToString * T_Weight.Text, 2)
                End If
                Frm_Operations_Remodel.CB_Stone_Name.Text = DG_Temp.Item(21, 0).Value.ToString
                Frm_Operations_Remodel.T_Certificate_Number.Text = DG_Temp.Item(11, 0).Value.ToString
                If DG_Temp.Item(18, 0).Value.ToString <> "" Then
                    Frm_Operations_Remodel.T_Dimensions.Text = DG_Temp.Item(18, 0).Value.ToString
                End If
                If DG_Temp.Item(19, 0).Value.ToString <> "" Then
                    If Frm_Operations_Remodel.T_Dimensions.Text <> "" Then
                        Frm_Operations_Remodel.T_Dimensions.Text &= " - " & DG_Temp.Item(19, 0).Value.ToString
                    Else
                        Frm_Operations_Remodel.T_Dimensions.Text = DG_Temp.Item(19, 0).Value.ToString
                    End If
                End If
                If DG_Temp.Item(20, 0).Value.ToString <> "" Then
                    If Frm_Operations_Remodel.T_Dimensions.Text <> "" Then
                        Frm_Operations_Remodel.T_Dimensions.Text &= " - " & DG_Temp.Item(20, 0).Value.ToString
                    Else
                        Frm_Operations_Remodel.T_Dimensions.Text = DG_Temp.Item(20, 0).Value.ToString
                    End If
                End If

                Frm_Operations_Remodel.Import_Flag_Gems = "1"
                Frm_Operations_Remodel.Import_From_Gems = T_Barcode.Text
            ElseIf Receiver = "Manufacturing Details" Then
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_Orders.T_Carat.Text = MyStockCarat
                Else
                    Frm_Operations_Orders.T_Carat.Text = T_Weight.Text
                End If
                Frm_Operations_Orders.Sell_Stone_Per_Piece = Sell_Stone_Per_Piece
                Frm_Operations_Orders.CB_Cut.Text = DG_Temp.Item(1, 0).Value.ToString
                Frm_Operations_Orders.CB_Clarity.Text = DG_Temp.Item(2, 0).Value.ToString
                Frm_Operations_Orders.CB_Color.Text = DG_Temp.Item(3, 0).Value.ToString
                Frm_Operations_Orders.T_Stones_Count.Text = T_QTY.Text
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_Orders.T_Cost_Price_Stones.Text = Math.Round(DG_Temp.Item(6, 0).Value.ToString * T_QTY.Text, 2)
                Else
                    Frm_Operations_Orders.T_Cost_Price_Stones.Text = Math.Round(DG_Temp.Item(6, 0).Value.ToString * T_Weight.Text, 2)
                End If
                Frm_Operations_Orders.CB_Stone_Name.Text = DG_Temp.Item(21, 0).Value.ToString
                Frm_Operations_Orders.T_Certificate_Number.Text = DG_Temp.Item(11, 0).Value.ToString
                If DG_Temp.Item(18, 0).Value.ToString <> "" Then
                    Frm_Operations_Orders.T_Dimensions.Text = DG_Temp.Item(18, 0).Value.ToString
                End If
                If DG_Temp.Item(19, 0).Value.ToString <> "" Then
                    If Frm_Operations_Orders.T_Dimensions.Text <> "" Then
                        Frm_Operations_Orders.T_Dimensions.Text &= " - " & DG_Temp.Item(19, 0).Value.ToString
                    Else
                        Frm_Operations_Orders.T_Dimensions.Text = DG_Temp.Item(19, 0).Value.ToString
                    End If
                End If
                If DG_Temp.Item(20, 0).Value.ToString <> "" Then
                    If Frm_Operations_Orders.T_Dimensions.Text <> "" Then
                        Frm_Operations_Orders.T_Dimensions.Text &= " - " & DG_Temp.Item(20, 0).Value.ToString
                    Else
                        Frm_Operations_Orders.T_Dimensions.Text = DG_Temp.Item(20, 0).Value.ToString
                    End If
                End If

                Frm_Operations_Orders.Import_Flag_Gems = "1"
                Frm_Operations_Orders.Import_From_Gems = T_Barcode.Text
            ElseIf Receiver = "Gems" Then

                ' For a repair, the stone cost replaces the repair order's item cost price, the
                ' order is set to 'Finished' and its update handler runs. Then the product detail
                ' PD_ID gets the stone barcode as its serial number.
                If Sell_Stone_Per_Piece = "1" And Parcel <> "1" Then
                    Frm_Operations_Repair_Order.T_Item_Cost_Price.Text = Math.Round(DG_Temp.Item(6, 0).Value.ToString * T_QTY.Text, 2)
                Else
                    Frm_Operations_Repair_Order.T_Item_Cost_Price.Text = Math.Round(DG_Temp.Item(6, 0).Value.ToString * T_Weight.Text, 2)
                End If
                Frm_Operations_Repair_Order.CB_Status.Text = "Finished"
                Frm_Operations_Repair_Order.B_Update_Click_1(Nothing, Nothing)

                sql = "Update Product_details set Serial_Number=@Barcode where id=@PD_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@PD_ID", If(PD_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            'Production Audit
            Dim Audit_Inventory_Type As String = ""
            ' Each receiver picks its own audit statement and Inventory_Type text. The three PO
            ' slots and 'Gems' store PD_ID as SO_ID with phase 'CS', and the others store '0'.
            ' Receivers without a case here, such as 'Production Stone Details', exit without a
            ' Production_Order_Audit row.
            If Receiver = "Diamond PO-1" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values (@SO_ID,@Entry_Date,'CS',@Inventory_Type,@Barcode,@Modified_By)"
                Audit_Inventory_Type = "Diamond PO 1 - " & Frm_Operations_PO_Diamond_Item.Prefix & Frm_Operations_PO_Diamond_Item.T_Ref_Number.Text
            ElseIf Receiver = "Diamond PO-2" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values (@SO_ID,@Entry_Date,'CS',@Inventory_Type,@Barcode,@Modified_By)"
                Audit_Inventory_Type = "Diamond PO 2 - " & Frm_Operations_PO_Diamond_Item.Prefix & Frm_Operations_PO_Diamond_Item.T_Ref_Number.Text
            ElseIf Receiver = "Diamond PO-3" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values (@SO_ID,@Entry_Date,'CS',@Inventory_Type,@Barcode,@Modified_By)"
                Audit_Inventory_Type = "Diamond PO 3 - " & Frm_Operations_PO_Diamond_Item.Prefix & Frm_Operations_PO_Diamond_Item.T_Ref_Number.Text
            ElseIf Receiver = "Gems" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values (@SO_ID,@Entry_Date,'CS','Repairs Stones_Inventory',@Barcode,@Modified_By)"
            ElseIf Receiver = "Diamond PO Details" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values ('0',@Entry_Date,'DIAMOND PO',@Inventory_Type,@Barcode,@Modified_By)"
                Audit_Inventory_Type = "Diamond PO - " & Frm_Operations_PO_Diamond_Item.Prefix & Frm_Operations_PO_Diamond_Item.T_Ref_Number.Text
            ElseIf Receiver = "Inventory Maintenance Details" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values ('0',@Entry_Date,'INVENTORY MAINTENANCE',@Inventory_Type,@Barcode,@Modified_By)"
                Audit_Inventory_Type = "INVENTORY MAINT - " & Frm_Operations_Inventory_Maintenance_Production.T_Barcode.Text
            ElseIf Receiver = "Remodel Details" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values ('0',@Entry_Date,'REMODEL',@Inventory_Type,@Barcode,@Modified_By)"
                Audit_Inventory_Type = "REMODEL - " & Frm_Operations_Remodel.T_Ref_Number.Text
            ElseIf Receiver = "Manufacturing Details" Then
                sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values ('0',@Entry_Date,'MANUFACTURING',@Inventory_Type,@Barcode,@Modified_By)"
                Audit_Inventory_Type = "MF - " & Frm_Operations_Orders.T_Ref_Number.Text
            Else
                Exit Sub
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@SO_ID", If(PD_ID, ""))
            ' Entry_Date is sent as local date-time text, so its format follows the machine's
            ' culture settings.
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Inventory_Type", Audit_Inventory_Type)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            ' Any exception after the empty-barcode check ends up here. The connection is closed
            ' if a step failed while it was open, and the message is shown. Deductions already
            ' written stay in the database.
            If con.State = ConnectionState.Open Then con.Close()
            LocalizedMsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Shows "QTY NOT AVAILABLE" and returns False when Rounds deductions would take more stones or carats than are in stock.
    ''' </summary>
    Private Function Gems_Available(Rounds As Integer, Certificate_flag As String) As Boolean
        ' Both tests multiply one round by Rounds. The count test is skipped when NoStones_Flag is
        ' '1', and the carat test when no weight is typed. Example: 4 rounds of 3 stones against
        ' 10 held fail (12 > 10), and 4 rounds of 0.5 ct against 1.8 ct fail (2.0 > 1.8). Equal
        ' amounts pass.
        If (Certificate_flag <> "1" AndAlso CDbl(T_QTY.Text) * Rounds > CDbl(Stones_QTY)) Or (T_Weight.Text <> "" AndAlso CDbl(T_Weight.Text) * Rounds > CDbl(Carat)) Then
            LocalizedMsgBox("QTY NOT AVAILABLE")
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Subtracts one round of the typed count and weight from the looked-up stone row. It then
    ''' reads the row back, logs the movement with the new balances in Gems_Audit_Log, and shows the
    ''' remaining carats. It reads DG_Temp row 0, so it only works after the lookup in Import_Gems,
    ''' and it has no Catch of its own, so failures surface in the Catch of Import_Gems.
    ''' </summary>
    Public Sub Deduct_Gems_Inventory()
        Dim Certificate_flag = DG_Temp.Item(15, 0).Value.ToString.Trim
        Sell_Stone_Per_Piece = DG_Temp.Item("Sell_Stone_Per_Piece", 0).Value.ToString.Trim
        MyStockCarat = DG_Temp.Item("Carat", 0).Value.ToString.Trim
        Parcel = DG_Temp.Item("Parcel", 0).Value.ToString.Trim
        Dim Certificate_Flag_Import = DG_Temp.Item("Certificate_Flag", 0).Value.ToString.Trim
        ' Repeats the importer's carat check and fills empty boxes for certified stones from
        ' stock, with the full carat and the full stone count. Per-piece parcels also need a
        ' weight, because their update subtracts carats as well as stones.
        If Sell_Stone_Per_Piece = "0" And T_Weight.Text = "" And Certificate_Flag_Import <> "1" Then
            LocalizedMsgBox("Carat Weight is mandatory ")
            Exit Sub
        Else
            If Certificate_Flag_Import = "1" And T_Weight.Text = "" Then
                T_Weight.Text = DG_Temp.Item("Carat", 0).Value.ToString.Trim
            End If
            If Certificate_Flag_Import = "1" And T_QTY.Text = "" Then
                T_QTY.Text = DG_Temp.Item("Stones_Qty", 0).Value.ToString.Trim
            End If
            If Sell_Stone_Per_Piece = "1" And T_Weight.Text = "" And Parcel = "1" Then
                LocalizedMsgBox("Carat Weight is mandatory ")
                Exit Sub
            End If
        End If

        ' A count is required unless NoStones_Flag is '1'. A per-piece stone with no count
        ' defaults to 1.
        If Certificate_flag <> "1" And T_QTY.Text = "" Then
            LocalizedMsgBox("Specify the needed Stones")
            Exit Sub
        End If
        If Sell_Stone_Per_Piece = "1" And T_QTY.Text = "" Then
            T_QTY.Text = "1"
        End If
        ' The barcode box is replaced by the stored barcode, so every later statement, the audit
        ' rows and the receiving form use the stock row's own barcode text.
        S_ID = DG_Temp.Item(13, 0).Value.ToString
        T_Barcode.Text = DG_Temp.Item(14, 0).Value.ToString

        ' With NoStones_Flag '1': per-piece parcels lose carats and stones, other per-piece rows
        ' lose stones only, and rows sold by carat lose carats only. Both values go in as text on
        ' every variant, even when the chosen SQL uses just one of them.
        If Certificate_flag.Trim = "1" Then
            If Sell_Stone_Per_Piece = "1" And Parcel = "1" Then
                sql = "Update Stones_Inventory set  Carat=Carat-@Carat
                ,Stones_Qty= Stones_Qty-@Stones 
                where Barcode=@Barcode
                and delete_flag='0'"
            ElseIf Sell_Stone_Per_Piece = "1" Then
                sql = "Update Stones_Inventory set 
                Stones_Qty= Stones_Qty-@Stones 
                where Barcode=@Barcode
                and delete_flag='0'"
            Else
                sql = "Update Stones_Inventory set Carat=Carat-@Carat 
                where Barcode=@Barcode
                and delete_flag='0'"
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Carat", T_Weight.Text)
            cmd.Parameters.AddWithValue("@Stones", T_QTY.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The row is read back after the update so the audit row and the message carry the
            ' balance the database now holds. If the barcode no longer matches an undeleted row,
            ' Rows(0) raises.
            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory 
                                where Barcode =@Barcode and delete_Flag='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Remaining As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Remaining)
            con.Close()
            Dim Remaing_Carat As String = dt_Remaining.Rows(0).Item("Carat")
            Dim Remaing_Stones As String = dt_Remaining.Rows(0).Item("Stones_Qty")

            ' The action text names the receiving form and its reference. It covers every receiver
            ' that Import_Gems passes through, so @Action is always added before the insert runs.
            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
            If Receiver = "Diamond PO-1" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO 1 - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Diamond PO-2" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO 2 - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Diamond PO-3" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO 3 - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Diamond PO Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Inventory Maintenance Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Inventory Maintenance - " & Frm_Operations_Inventory_Maintenance_Production.T_Barcode.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Production Stone Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Production - " & Frm_Operations_Production.T_Barcode.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Remodel Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Remodel - " & Frm_Operations_Remodel.T_Ref_Number.Text
            ElseIf Receiver = "Manufacturing Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Manufacturing - " & Frm_Operations_Orders.T_Ref_Number.Text
            ElseIf Receiver = "Gems" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Repairs Import"
            End If
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Weight.Text
            ' Rows sold by carat in this branch log 'Stones Not Counted' instead of a count,
            ' because their update leaves Stones_Qty untouched.
            If Sell_Stone_Per_Piece = "1" Then
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = T_QTY.Text
            Else
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Stones Not Counted"
            End If
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Remaing_Carat
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Remaing_Stones
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt_Remaining.Rows(0).Item("Warehouse")
            cmd.ExecuteNonQuery()
            con.Close()
            ' The message reports carats even for per-piece non-parcel stones, whose carat balance
            ' this update did not change.
            LocalizedMsgBox("Remaining Carats for " & T_Barcode.Text & " is " & Remaing_Carat & "(ct)")
        Else
            ' Without the flag, per-piece parcels and rows sold by carat both lose carats and
            ' stones, while other per-piece rows lose stones only. Example: a parcel of 2.00 ct
            ' and 20 stones, imported as 0.30 ct and 3 stones, is left at 1.70 ct and 17 stones.
            If Sell_Stone_Per_Piece = "1" And Parcel = "1" Then
                sql = "Update Stones_Inventory set  Carat=Carat-@Carat
                , Stones_Qty= Stones_Qty-@Stones 
                where Barcode=@Barcode
                and delete_flag='0'"
            ElseIf Sell_Stone_Per_Piece = "1" Then
                sql = "Update Stones_Inventory set 
                Stones_Qty= Stones_Qty-@Stones 
                where Barcode=@Barcode
                and delete_flag='0'"
            Else
                sql = "Update Stones_Inventory set Carat=Carat-@Carat ,
                Stones_Qty= Stones_Qty-@Stones 
                where Barcode=@Barcode
                and delete_flag='0'"
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Carat", T_Weight.Text)
            cmd.Parameters.AddWithValue("@Stones", T_QTY.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode and delete_Flag='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Remaining As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Remaining)
            con.Close()
            Dim Remaing_Carat As String = dt_Remaining.Rows(0).Item("Carat")
            Dim Remaing_Stones As String = dt_Remaining.Rows(0).Item("Stones_Qty")

            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
            If Receiver = "Diamond PO-1" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO 1 - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Diamond PO-2" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO 2 - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Diamond PO-3" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO 3 - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Diamond PO Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Diamond PO - " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Production Stone Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Production - " & Frm_Operations_Production.T_Barcode.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Remodel Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Remodel - " & Frm_Operations_Remodel.T_Ref_Number.Text
            ElseIf Receiver = "Manufacturing Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Manufacturing - " & Frm_Operations_Orders.T_Ref_Number.Text
            ElseIf Receiver = "Inventory Maintenance Details" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Inventory Maintenance - " & Frm_Operations_Inventory_Maintenance_Production.T_Barcode.Text & " " & External_Ref_Number & " " & Stock_Description
            ElseIf Receiver = "Gems" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Repairs Import"
            End If
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Weight.Text
            ' Here the count is always logged, because every update in this branch subtracts from
            ' Stones_Qty.
            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = T_QTY.Text
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Remaing_Carat
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Remaing_Stones
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt_Remaining.Rows(0).Item("Warehouse")
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Remaining Carats for " & T_Barcode.Text & " is " & Remaing_Carat & "(ct)")
        End If

    End Sub
    ''' <summary>
    ''' After a Yes, loads the first qualifying Inventory row for the barcode into DG_Temp. It then
    ''' fills the receiving form from either the typed weight ('Bulk') or the stored full weight (a
    ''' piece). Deduct_Gold_Inventory runs once, or once per unit of the calling form's quantity,
    ''' and the popup closes. Answering No does nothing.
    ''' </summary>
    Public Sub Import_Gold()
        Dim Msg, Style, Title, Response, MyString
        Msg = "Are you sure you want to proceed with the import ?"
        Style = vbYesNo + vbCritical + vbDefaultButton2
        Title = "Confirm Import !"
        Response = LocalizedMsgBox(Msg, Style, Title)
        If Response = vbYes Then
            ' Pieces qualify while Qty is above 0, bulk items while G_Weight_Gold is above 0, and
            ' ordering by id makes the oldest match the one imported. Positions used later: 0
            ' G_Weight_Gold, 1 G_Stock_Type, 2 G_Labor_Cost_Price, 3 G_Labor_Cost_Fixed, 7 Qty, 9
            ' G_Item_Type.
            sql = "select G_Weight_Gold,G_Stock_Type,G_Labor_Cost_Price,G_Labor_Cost_Fixed,G_Color,G_Size,S_ID,Qty,
            G_Loss,G_Item_Type,G_Labor_Selling_Price,G_Labor_Selling_Fixed,ID,Warehouse,Inventory_Type,T_Total_Labor,G_Labor_Selling_Price,G_Labor_Selling_Fixed   from Inventory  where Barcode=@Barcode  
                and (( qty >0 and G_Item_Type='Piece') or (G_Weight_Gold >0 and G_Item_type='Bulk')) 
            and delete_flag='0' order by id asc "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dte As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dte)
            con.Close()
            DG_Temp.DataSource = dte
            ' An empty result stops here. Otherwise Warehouse and Stock_ID are captured for
            ' Deduct_Gold_Inventory.
            If dte.Rows.Count = 0 Then
                LocalizedMsgBox("Item Doesn't exist in Stock")
                Exit Sub
            End If
            Warehouse = DG_Temp.Item("Warehouse", 0).Value.ToString
            Stock_ID = DG_Temp.Item("ID", 0).Value.ToString

            ' The auto-labor values go to the diamond PO item form for every gold receiver, and
            ' before the grid check below, so they stay set even when that check stops the import.
            Frm_Operations_PO_Diamond_Item.Auto_Labor_G_Weight_Gold = T_Weight.Text
            Frm_Operations_PO_Diamond_Item.Auto_Labor_Inventory_Type = DG_Temp.Item("Inventory_Type", 0).Value.ToString
            Frm_Operations_PO_Diamond_Item.Auto_Labor_Cost_Price = DG_Temp.Item("G_Labor_Cost_Price", 0).Value.ToString
            Frm_Operations_PO_Diamond_Item.Auto_Labor_Cost_Fixed = DG_Temp.Item("G_Labor_Cost_Fixed", 0).Value.ToString
            Frm_Operations_PO_Diamond_Item.Auto_Labor_T_Total_Labor = DG_Temp.Item("T_Total_Labor", 0).Value.ToString
            Frm_Operations_PO_Diamond_Item.Auto_Labor_Selling_Price = DG_Temp.Item("G_Labor_Selling_Price", 0).Value.ToString
            Frm_Operations_PO_Diamond_Item.Auto_Labor_Selling_Fixed = DG_Temp.Item("G_Labor_Selling_Fixed", 0).Value.ToString

            ' A grid row count of 1 counts as no item, the same convention as the stone import.
            If DG_Temp.Rows.Count = 1 Then
                LocalizedMsgBox("Item doesn't exist", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Item_Type = DG_Temp.Item(9, 0).Value.ToString
            ' Bulk stock is taken by weight, so a weight is required. Pieces ignore the typed
            ' weight and use the stored one.
            If Item_Type = "Bulk" And T_Weight.Text = "" Then
                LocalizedMsgBox("Weight to Import is mandatory as item is of type Bulk", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            If Item_Type = "Bulk" Then
                T_Weight.Text = T_Weight.Text
                If Receiver = "Gold" Then
                    If Frm_Operations_Repair_Order.T_Weight_Before2.Text <> "" And T_Weight.Text <> "" Then
                        ' For a repair, the after-weight is the before-weight plus the imported
                        ' weight: 3.2 + 1.5 gives 4.7. Nothing is written when either box is
                        ' empty.
                        Frm_Operations_Repair_Order.T_Weight_After.Text = CDbl(Frm_Operations_Repair_Order.T_Weight_Before2.Text) + CDbl(T_Weight.Text)
                    End If
                ElseIf Receiver = "Diamond PO Details Gold" Then
                    Frm_Operations_PO_Diamond_Gold_Details.CB_Stock_Type.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.T_Weight_Gold.Text = T_Weight.Text

                    Frm_Operations_PO_Diamond_Gold_Details.Imported_Barcode = T_Barcode.Text
                    Frm_Operations_PO_Diamond_Gold_Details.T_Loss_Percentage.Text = DG_Temp.Item("G_Loss", 0).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.T_Labor_Gram.Text = DG_Temp.Item("G_Labor_Cost_Price", 0).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.T_Labor_FIXED.Text = DG_Temp.Item("G_Labor_Cost_Fixed", 0).Value.ToString
                ElseIf Receiver = "Production Gold Details" Then
                    Frm_Operations_Production.CB_Stock_Type.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_Production.T_Weight_Gold.Text = T_Weight.Text

                    Frm_Operations_Production.Imported_Barcode = T_Barcode.Text
                    Frm_Operations_Production.T_Loss_Percentage.Text = DG_Temp.Item("G_Loss", 0).Value.ToString
                    Frm_Operations_Production.T_Labor_Gram.Text = DG_Temp.Item("G_Labor_Cost_Price", 0).Value.ToString
                    Frm_Operations_Production.T_Labor_FIXED.Text = DG_Temp.Item("G_Labor_Cost_Fixed", 0).Value.ToString
                ElseIf Receiver = "Diamond PO1" Then
                    Frm_Operations_PO_Diamond_Item.CB_Stock_Type_A.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text = T_Weight.Text

                    Frm_Operations_PO_Diamond_Item.Imported_Barcode_A = T_Barcode.Text
                    ReceiverLabor = "Auto Labor"
                    ' For 'Diamond PO1', the stock type and weight are filled first, ReceiverLabor
                    ' is marked, and then the PO form's stone-details handler runs.
                    Frm_Operations_PO_Diamond_Item.B_Stone_Details_Click(Nothing, Nothing)
                ElseIf Receiver = "Diamond PO2" Then
                    Frm_Operations_PO_Diamond_Item.CB_Stock_Type_B.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_PO_Diamond_Item.T_Weight_Gold_B.Text = T_Weight.Text

                    ' For 'Diamond PO2', labor is weight times per-gram cost plus fixed cost, with
                    ' empty costs read as 0. It is added to any existing total and rounded to 2
                    ' places. Example: 5.2 g at 3 per gram plus 10 fixed gives 25.6, and with 40
                    ' already there the total becomes 65.6.
                    Dim G_Labor_Cost_Price As String = DG_Temp.Item(2, 0).Value.ToString
                    If G_Labor_Cost_Price = "" Then
                        G_Labor_Cost_Price = "0"
                    End If

                    Dim G_Labor_Cost_Fixed As String = DG_Temp.Item(3, 0).Value.ToString
                    If G_Labor_Cost_Fixed = "" Then
                        G_Labor_Cost_Fixed = "0"
                    End If
                    If Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = "" Or Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = "0" Then
                        Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = Math.Round(T_Weight.Text * G_Labor_Cost_Price + G_Labor_Cost_Fixed, 2)
                    Else
                        Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = Math.Round(Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text + T_Weight.Text * G_Labor_Cost_Price + G_Labor_Cost_Fixed, 2)
                    End If

                ElseIf Receiver = "Gold PO" Then
                    ' For a gold PO, an Other_Stock of '1' on that form forces the stock type to
                    ' 'Other' instead of the row's type. Labor costs, colour, size, loss and
                    ' selling labor are copied by column name.
                    If Frm_Operations_Gold_Silver_PO.Other_Stock = "1" Then
                        Frm_Operations_Gold_Silver_PO.CB_Stock_Type.Text = "Other"
                    Else
                        Frm_Operations_Gold_Silver_PO.CB_Stock_Type.Text = DG_Temp.Item("G_Stock_Type", 0).Value.ToString
                    End If
                    Frm_Operations_Gold_Silver_PO.T_Weight.Text = T_Weight.Text
                    Frm_Operations_Gold_Silver_PO.T_Labor_Cost_Price_Usd.Text = DG_Temp.Item("G_Labor_Cost_Price", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Labor_Cost_Price_Fixed.Text = DG_Temp.Item("G_Labor_Cost_Fixed", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.CB_COLOR.Text = DG_Temp.Item("G_Color", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.CB_SIZE.Text = DG_Temp.Item("G_Size", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Loss_Percentage.Text = DG_Temp.Item("G_Loss", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Labor_Selling_Price_USD.Text = DG_Temp.Item("G_Labor_Selling_Price", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Labor_Selling_Price_Fixed.Text = DG_Temp.Item("G_Labor_Selling_Fixed", 0).Value.ToString
                End If
            Else
                ' A piece is imported whole, so the weight box is overwritten with the stored
                ' weight. Deduct_Gold_Inventory later logs that value as the weight taken.
                T_Weight.Text = DG_Temp.Item(0, 0).Value.ToString
                If Receiver = "Gold" Then
                    If Frm_Operations_Repair_Order.T_Weight_Before2.Text <> "" Then
                        Frm_Operations_Repair_Order.T_Weight_After.Text = CDbl(Frm_Operations_Repair_Order.T_Weight_Before2.Text) + CDbl(DG_Temp.Item(0, 0).Value.ToString)
                    End If
                    ' Only a piece imported for a repair writes the barcode into the product
                    ' detail's serial number; the bulk repair path does not.
                    sql = "Update Product_details set Serial_Number=@Barcode where id=@PD_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@PD_ID", If(PD_ID, ""))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                ElseIf Receiver = "Diamond PO Details Gold" Then
                    Frm_Operations_PO_Diamond_Gold_Details.CB_Stock_Type.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.T_Weight_Gold.Text = T_Weight.Text

                    Frm_Operations_PO_Diamond_Gold_Details.Imported_Barcode = T_Barcode.Text
                    Frm_Operations_PO_Diamond_Gold_Details.T_Loss_Percentage.Text = DG_Temp.Item("G_Loss", 0).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.T_Labor_Gram.Text = DG_Temp.Item("G_Labor_Cost_Price", 0).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.T_Labor_FIXED.Text = DG_Temp.Item("G_Labor_Cost_Fixed", 0).Value.ToString
                ElseIf Receiver = "Production Gold Details" Then
                    Frm_Operations_Production.CB_Stock_Type.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_Production.T_Weight_Gold.Text = T_Weight.Text

                    Frm_Operations_Production.Imported_Barcode = T_Barcode.Text
                    Frm_Operations_Production.T_Loss_Percentage.Text = DG_Temp.Item("G_Loss", 0).Value.ToString
                    Frm_Operations_Production.T_Labor_Gram.Text = DG_Temp.Item("G_Labor_Cost_Price", 0).Value.ToString
                    Frm_Operations_Production.T_Labor_FIXED.Text = DG_Temp.Item("G_Labor_Cost_Fixed", 0).Value.ToString
                ElseIf Receiver = "Diamond PO1" Then
                    Frm_Operations_PO_Diamond_Item.CB_Stock_Type_A.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text = DG_Temp.Item(0, 0).Value.ToString

                    ReceiverLabor = "Auto Labor"
                    Frm_Operations_PO_Diamond_Item.B_Stone_Details_Click(Nothing, Nothing)
                ElseIf Receiver = "Diamond PO2" Then
                    Frm_Operations_PO_Diamond_Item.CB_Stock_Type_B.Text = DG_Temp.Item(1, 0).Value.ToString
                    Frm_Operations_PO_Diamond_Item.T_Weight_Gold_B.Text = DG_Temp.Item(0, 0).Value.ToString


                    Dim G_Labor_Cost_Price As String = DG_Temp.Item(2, 0).Value.ToString
                    If G_Labor_Cost_Price = "" Then
                        G_Labor_Cost_Price = "0"
                    End If

                    Dim G_Labor_Cost_Fixed As String = DG_Temp.Item(3, 0).Value.ToString
                    If G_Labor_Cost_Fixed = "" Then
                        G_Labor_Cost_Fixed = "0"
                    End If
                    If Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = "" Or Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = "0" Then
                        Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = Math.Round(DG_Temp.Item(0, 0).Value.ToString * G_Labor_Cost_Price + G_Labor_Cost_Fixed, 2)
                    Else
                        ' Same labor formula as the bulk branch, but using the stored weight from
                        ' column 0 instead of the typed one.
                        Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = Math.Round(Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text + DG_Temp.Item(0, 0).Value.ToString * G_Labor_Cost_Price + G_Labor_Cost_Fixed, 2)
                    End If
                ElseIf Receiver = "Gold PO" Then
                    If Frm_Operations_Gold_Silver_PO.Other_Stock = "1" Then
                        Frm_Operations_Gold_Silver_PO.CB_Stock_Type.Text = "Other"
                    Else
                        Frm_Operations_Gold_Silver_PO.CB_Stock_Type.Text = DG_Temp.Item("G_Stock_Type", 0).Value.ToString
                    End If
                    Frm_Operations_Gold_Silver_PO.T_Weight.Text = DG_Temp.Item("G_Weight_Gold", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Labor_Cost_Price_Usd.Text = DG_Temp.Item("G_Labor_Cost_Price", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Labor_Cost_Price_Fixed.Text = DG_Temp.Item("G_Labor_Cost_Fixed", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.CB_COLOR.Text = DG_Temp.Item("G_Color", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.CB_SIZE.Text = DG_Temp.Item("G_Size", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Loss_Percentage.Text = DG_Temp.Item("G_Loss", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Labor_Selling_Price_USD.Text = DG_Temp.Item("G_Labor_Selling_Price", 0).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Labor_Selling_Price_Fixed.Text = DG_Temp.Item("G_Labor_Selling_Fixed", 0).Value.ToString
                End If
            End If

            ' The receiving form's quantity sets how many times stock is reduced: 1, empty or 0
            ' mean once, and any other number n means n calls. Each call takes one unit and, for
            ' bulk items, the typed weight again. Example: quantity 3 on a bulk row with weight 2
            ' lowers Qty by 3 and weight by 6.
            If Receiver = "Diamond PO1" Then
                If Frm_Operations_PO_Diamond_Item.T_Qty.Text = "1" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "0" Then
                    Deduct_Gold_Inventory()
                Else
                    Dim numline As Integer = 0
                    Do
                        Deduct_Gold_Inventory()
                        numline = numline + 1
                    Loop Until numline = CInt(Frm_Operations_PO_Diamond_Item.T_Qty.Text)
                End If
            ElseIf Receiver = "Diamond PO Details Gold" Then
                If Frm_Operations_PO_Diamond_Item.T_Qty.Text = "1" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "0" Then
                    Deduct_Gold_Inventory()
                Else
                    Dim numline_g1 As Integer = 0
                    Do
                        Deduct_Gold_Inventory()
                        numline_g1 = numline_g1 + 1
                    Loop Until numline_g1 = CInt(Frm_Operations_PO_Diamond_Item.T_Qty.Text)
                End If
                ' With auto-add on, the gold-details form's add handler runs after the deductions,
                ' so the line is added automatically.
                If Frm_Main.Diamond_PO_Stone_Details_Auto_Add.Trim = "1" Then
                    Frm_Operations_PO_Diamond_Gold_Details.B_ADD_GOLD_Click(Nothing, Nothing)
                End If
            ElseIf Receiver = "Production Gold Details" Then
                If Frm_Operations_Production.T_Qty.Text = "1" Or Frm_Operations_Production.T_Qty.Text = "" Or Frm_Operations_Production.T_Qty.Text = "0" Then
                    Deduct_Gold_Inventory()
                Else
                    Dim numline_g1 As Integer = 0
                    Do
                        Deduct_Gold_Inventory()
                        numline_g1 = numline_g1 + 1
                    Loop Until numline_g1 = CInt(Frm_Operations_Production.T_Qty.Text)
                End If
                If Frm_Main.Diamond_PO_Stone_Details_Auto_Add.Trim = "1" Then
                    Frm_Operations_Production.B_ADD_GOLD_Click(Nothing, Nothing)
                End If
            ElseIf Receiver = "Diamond PO2" Then
                If Frm_Operations_PO_Diamond_Item.T_Qty.Text = "1" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "0" Then
                    Deduct_Gold_Inventory()
                Else
                    Dim numline As Integer = 0
                    Do
                        Deduct_Gold_Inventory()
                        numline = numline + 1
                    Loop Until numline = CInt(Frm_Operations_PO_Diamond_Item.T_Qty.Text)
                End If
            Else
                Deduct_Gold_Inventory()
            End If

            ' The popup closes only on this path. Every earlier Exit Sub leaves it open for
            ' another try.
            Me.Close()
            Import_Flag = "1"
        End If
    End Sub
    ''' <summary>
    ''' Takes one unit of the gold row identified by Stock_ID, plus the typed weight for bulk items.
    ''' It then re-reads the row and logs the movement with the new balances in inventory_Audit_log;
    ''' repairs also get a Production_Order_Audit row. It relies on Import_Gold having filled
    ''' DG_Temp, Stock_ID, Warehouse and Item_Type.
    ''' </summary>
    Public Sub Deduct_Gold_Inventory()

        ' The quantity is decremented in the grid's own cell and written to the database as an
        ' absolute value, so consecutive calls in the loop of Import_Gold carry on from the last
        ' value: 5 becomes 4, 3, 2 over three calls.
        Dim Qty_Current = DG_Temp.Item(7, 0).Value.ToString
        Qty_Current = CInt(Qty_Current) - 1
        DG_Temp.Item(7, 0).Value = CInt(Qty_Current)

        If Item_Type = "Bulk" Then
            ' Weight, unlike quantity, is subtracted inside the SQL, so each call removes the
            ' typed weight from whatever the database currently holds.
            sql = "Update  Inventory set Qty= @Qty,G_Weight_Gold=G_Weight_Gold-@Weight where ID=@Stock_ID "
        Else
            sql = "Update  Inventory set Qty= @Qty  where ID=@Stock_ID "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Qty", Qty_Current)
        cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
        cmd.Parameters.AddWithValue("@Stock_ID", If(Stock_ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The row is read back so the audit entry records the weight and quantity now stored;
        ' column 2 supplies the description.
        sql = "select G_Weight_Gold,Qty,Description
                        from Inventory   where ID=@Stock_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_ID", If(Stock_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dte As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dte)
        con.Close()

        Dim Audit_Remarks As String = ""
        Dim Audit_Description As String = ""
        Dim Audit_Source As String = ""
        Dim Audit_Weight_Gold As String = ""
        Dim Audit_Stock_Qty As String = ""
        ' Each gold receiver has its own Client text and source. Every entry logs Qty as the
        ' literal '-1' per call, and the weight moved as negative text.
        If Receiver = "Gold" Then
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Repairs', @Warehouse,@Employee
                ,@Remarks,@Barcode,@Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
            Audit_Description = dte.Rows(0).ItemArray(2).ToString
            Audit_Source = "Inventory Import to Diamond PO"
            Audit_Remarks = External_Ref_Number & " " & Stock_Description
            Audit_Weight_Gold = dte.Rows(0).ItemArray(0).ToString
            Audit_Stock_Qty = dte.Rows(0).ItemArray(1).ToString
        ElseIf Receiver = "Diamond PO Details Gold" Then
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Diamond PO Import', @Warehouse,@Employee
                ,@Remarks,@Barcode,@Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,@Source,
                @Weight_Gold,@Stock_Qty )"
            Audit_Description = dte.Rows(0).ItemArray(2).ToString
            Audit_Source = "Inventory Import to Diamond PO " & External_Ref_Number & " " & Stock_Description
            Audit_Weight_Gold = dte.Rows(0).ItemArray(0).ToString
            Audit_Stock_Qty = dte.Rows(0).ItemArray(1).ToString
        ElseIf Receiver = "Production Gold Details" Then
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Production Import', @Warehouse,@Employee
                ,@Remarks,@Barcode,@Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,@Source,
                @Weight_Gold,@Stock_Qty )"
            Audit_Description = dte.Rows(0).ItemArray(2).ToString
            Audit_Source = "Inventory Import to Diamond PO " & External_Ref_Number & " " & Stock_Description
            Audit_Weight_Gold = dte.Rows(0).ItemArray(0).ToString
            Audit_Stock_Qty = dte.Rows(0).ItemArray(1).ToString
        ElseIf Receiver = "Diamond PO1" Then
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Diamond PO1', @Warehouse,@Employee
                ,@Remarks,@Barcode,@Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
            Audit_Remarks = "Import To barcode " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            Audit_Description = dte.Rows(0).ItemArray(2).ToString
            Audit_Source = "Inventory Import to Diamond PO"
            Audit_Weight_Gold = dte.Rows(0).ItemArray(0).ToString
            Audit_Stock_Qty = dte.Rows(0).ItemArray(1).ToString

        ElseIf Receiver = "Diamond PO2" Then
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Diamond PO2', @Warehouse,@Employee
                ,@Remarks,@Barcode,@Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
            Audit_Remarks = "Import To barcode " & Frm_Operations_PO_Diamond_Item.L_Reference.Text & " " & External_Ref_Number & " " & Stock_Description
            Audit_Description = dte.Rows(0).ItemArray(2).ToString
            Audit_Source = "Inventory Import to Diamond PO"
            Audit_Weight_Gold = dte.Rows(0).ItemArray(0).ToString
            Audit_Stock_Qty = dte.Rows(0).ItemArray(1).ToString
        ElseIf Receiver = "Gold PO" Then
            If Frm_Operations_Gold_Silver_PO.Other_Stock = "1" Then
                sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Gold PO', @Warehouse,@Employee
                ,@Remarks,@Barcode,@Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
                Audit_Remarks = "Import To barcode " & Frm_Operations_Gold_Silver_PO.T_Barcode.Text & " " & Stock_Description
            Else
                sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Gold PO', @Warehouse,@Employee
                ,@Remarks,@Barcode,@Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
                Audit_Remarks = "Import To barcode " & Frm_Operations_Gold_Silver_PO.L_Reference.Text & " " & Stock_Description
            End If
            Audit_Description = dte.Rows(0).ItemArray(2).ToString
            Audit_Source = "Inventory Import to Gold PO"
            Audit_Weight_Gold = dte.Rows(0).ItemArray(0).ToString
            Audit_Stock_Qty = dte.Rows(0).ItemArray(1).ToString

        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Remarks", Audit_Remarks)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Description", Audit_Description)
        ' The minus sign is prefixed to the typed text: 2.5 is logged as '-2.5', and an empty box
        ' as a bare '-'.
        cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Source", Audit_Source)
        cmd.Parameters.AddWithValue("@Weight_Gold", Audit_Weight_Gold)
        cmd.Parameters.AddWithValue("@Stock_Qty", Audit_Stock_Qty)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Only repairs also get a Production_Order_Audit row on each call, tied to PD_ID with
        ' phase 'Gold'.
        If Receiver = "Gold" Then
            sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values (@SO_ID,@Entry_Date,'Gold','Repairs Inventory',@Barcode,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@SO_ID", If(PD_ID, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

    End Sub
    ''' <summary>
    ''' After a Yes, looks up the barcode in Inventory and works out a selling price from the row's
    ''' inventory type and item kind, using the metal prices and margin mode held on the main form.
    ''' The locals Warehouse, Item_Type and Stock_ID shadow the class fields, so this path changes
    ''' neither those fields nor any stock. A missing row or a failed parse shows 'Stock Item
    ''' doesn't Exist'.
    ''' </summary>
    Public Sub Import_Gold_Remodel()
        Dim Msg, Style, Title, Response
        Msg = "Are you sure you want to proceed with the import ?"
        Style = vbYesNo + vbCritical + vbDefaultButton2
        Title = "Confirm Import !"
        Response = LocalizedMsgBox(Msg, Style, Title)
        If Response = vbYes Then
            Dim dtf As New DataTable
            dtf.Clear()
            sql = "Select Top 10 Inventory_Type,G_Item_Type,ID,T_Total_Selling,Fixed_Selling_Price,Description,Warehouse,Image_DB,qty  From Inventory  where delete_flag='0' and Barcode=@Barcode  order by ID asc  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            adp = New SqlDataAdapter(cmd)
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtf)
            con.Close()
            Try
                ' This local holds the row's Inventory_Type, which picks the pricing rule below.
                ' The count box is overwritten with the row's qty.
                Dim Warehouse As String = dtf.Rows(0).Item("Inventory_Type")
                Dim Item_Type As String = dtf.Rows(0).Item("G_Item_Type")
                Dim Stock_ID As String = dtf.Rows(0).Item("ID")
                Dim T_Total_Selling As String = dtf.Rows(0).Item("T_Total_Selling").ToString
                Dim Fixed_Selling_Price As String = dtf.Rows(0).Item("Fixed_Selling_Price").ToString
                Dim Selling_Price_Remodel As String

                T_QTY.Text = dtf.Rows(0).Item("qty").ToString
                ' Production and Diamond PO items with the fixed-selling flag use their stored
                ' total selling price unchanged.
                If (Warehouse = "Production" Or Warehouse = "Diamond PO") And Fixed_Selling_Price.Trim = "1" Then
                    Selling_Price_Remodel = T_Total_Selling
                ElseIf (Warehouse = "Production" Or Warehouse = "Diamond PO") And Fixed_Selling_Price.Trim <> "1" Then
                    ' Otherwise price is rebuilt from metal content: 18K equivalent grams times
                    ' the 18K selling price, plus the silver equivalent times the 925 silver
                    ' selling price, plus overall cost. Example: 10 × 60 + 0 + 200 = 800. A
                    ' multiplier margin of 1.5 gives 1200, a percentage margin of 25 gives 1000,
                    ' and any other mode keeps 800, rounded to 2 places.
                    sql = "Select T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Overall_Cost,T_Profit_Percentage  From Inventory where ID=@Stock_ID   "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt22 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt22)
                    con.Close()
                    DG_Temp.DataSource = dt22

                    Selling_Price_Remodel = DG_Temp.Item(0, 0).Value.ToString * Frm_Main.Gold_Selling_18K +
                                            DG_Temp.Item(1, 0).Value.ToString * Frm_Main.Silver_925_Selling +
                                            DG_Temp.Item(2, 0).Value.ToString
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        Selling_Price_Remodel = CDbl(Selling_Price_Remodel) * DG_Temp.Item(3, 0).Value.ToString
                    ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                        Selling_Price_Remodel = CDbl(Selling_Price_Remodel) + CDbl(Selling_Price_Remodel) * 0.01 * DG_Temp.Item(3, 0).Value.ToString
                    End If
                    Selling_Price_Remodel = Math.Round(CDbl(Selling_Price_Remodel), 2)
                ElseIf Warehouse = "Purchase Order" And Item_Type = "Piece" Then
                    sql = "Select  G_Stock_Type, G_Weight_Gold, G_Loss, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Margin_Profit From Inventory where ID=@Stock_ID   "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt2 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt2)
                    con.Close()
                    DG_Temp.DataSource = dt2
                    Dim G_Stock_Type = DG_Temp.Item(0, 0).Value.ToString
                    Dim Gold_Price = DG_Temp.Item(4, 0).Value.ToString
                    Dim Fixed_Price As String = DG_Temp.Item(3, 0).Value.ToString
                    Dim G_Margin_Profit = DG_Temp.Item(5, 0).Value.ToString
                    Dim G_Weight_Gold = DG_Temp.Item(1, 0).Value.ToString
                    ' The weight is grossed up by the loss percentage: 10 g with a loss of 5
                    ' becomes 10.5 g.
                    G_Weight_Gold = CDbl(G_Weight_Gold) + CDbl(G_Weight_Gold) * 0.01 * DG_Temp.Item(2, 0).Value.ToString
                    Dim T_Total_Labor As String
                    Dim Metal_Selling_Price As String
                    ' The per-gram figure is the row's selling labor per gram plus the metal price
                    ' for its karat. A karat without its own price is scaled from 18K by karat/18,
                    ' so a '20K' row at an 18K price of 54 uses 60. Silver adds the 925 silver
                    ' price.
                    If G_Stock_Type = "18K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_18K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_18K

                    ElseIf G_Stock_Type = "14K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_14K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_14K

                    ElseIf G_Stock_Type = "9K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_9K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_9K
                    ElseIf G_Stock_Type = "21K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_21K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_21K

                    ElseIf G_Stock_Type = "22K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_22K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_22K

                    ElseIf G_Stock_Type = "24K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_24K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_24K

                    ElseIf G_Stock_Type.Contains("K") Then
                        Dim G_Stock_Type_Replace = G_Stock_Type.Replace("K", "")
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_18K * CInt(G_Stock_Type_Replace) / 18
                        Metal_Selling_Price = Frm_Main.Gold_Selling_18K * CInt(G_Stock_Type_Replace) / 18
                    ElseIf G_Stock_Type = "Silver" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Silver_925_Selling
                    End If
                    ' The per-gram figure times the grossed-up weight gives the piece total before
                    ' margin.
                    T_Total_Labor = CDbl(T_Total_Labor) * G_Weight_Gold

                    ' The fixed labor price is added after the margin, so the margin never applies
                    ' to it: 500 at multiplier 1.2 plus 30 fixed gives 630.
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        Selling_Price_Remodel = CDbl(T_Total_Labor) * G_Margin_Profit + CDbl(Fixed_Price)
                    ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                        Selling_Price_Remodel = CDbl(T_Total_Labor) + CDbl(T_Total_Labor) * 0.01 * G_Margin_Profit + CDbl(Fixed_Price)
                    End If
                    ' 'Standard' formatting gives two decimals with group separators, so the price
                    ' ends up as display text such as '1,230.00'.
                    Selling_Price_Remodel = Format(Selling_Price_Remodel, "Standard")

                ElseIf Warehouse = "Purchase Order" And Item_Type = "Bulk" Then
                    ' Bulk items are priced per gram, so the same per-gram figure is used without
                    ' any weight or loss.
                    sql = "Select  G_Stock_Type, G_Weight_Gold, G_Loss, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Margin_Profit From Inventory where ID=@Stock_ID   "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt2 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt2)
                    con.Close()
                    DG_Temp.DataSource = dt2
                    Dim G_Stock_Type = DG_Temp.Item(0, 0).Value.ToString
                    Dim Gold_Price = DG_Temp.Item(4, 0).Value.ToString
                    Dim Fixed_Price As String = DG_Temp.Item(3, 0).Value.ToString
                    Dim G_Margin_Profit = DG_Temp.Item(5, 0).Value.ToString

                    Dim T_Total_Labor As String
                    Dim Metal_Selling_Price As String
                    If G_Stock_Type = "18K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_18K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_18K
                    ElseIf G_Stock_Type = "14K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_14K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_14K
                    ElseIf G_Stock_Type = "9K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_9K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_9K
                    ElseIf G_Stock_Type = "21K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_21K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_21K
                    ElseIf G_Stock_Type = "22K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_22K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_22K
                    ElseIf G_Stock_Type = "24K" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_24K
                        Metal_Selling_Price = Frm_Main.Gold_Selling_24K
                    ElseIf G_Stock_Type = "Silver" Then
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Silver_925_Selling
                    ElseIf G_Stock_Type.Contains("K") Then
                        Dim G_Stock_Type_Replace = G_Stock_Type.Replace("K", "")
                        T_Total_Labor = CDbl(Gold_Price) + Frm_Main.Gold_Selling_18K * CInt(G_Stock_Type_Replace) / 18
                        Metal_Selling_Price = Frm_Main.Gold_Selling_18K * CInt(G_Stock_Type_Replace) / 18
                    End If

                    ' The margin applies to the per-gram figure. The value is rounded to 2 places
                    ' and suffixed '/g', and when the fixed price is not '0' it is followed by ' +
                    ' FxdPrc:' and that price, for example '75.5/g + FxdPrc:20'.
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        Selling_Price_Remodel = CDbl(T_Total_Labor) * G_Margin_Profit
                    ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                        Selling_Price_Remodel = CDbl(T_Total_Labor) + CDbl(T_Total_Labor) * 0.01 * G_Margin_Profit
                    End If
                    Selling_Price_Remodel = Math.Round(CDbl(Selling_Price_Remodel), 2)
                    Selling_Price_Remodel = Selling_Price_Remodel + "/g"
                    If Fixed_Price <> "0" Then
                        Selling_Price_Remodel = Selling_Price_Remodel & " + FxdPrc:" & Fixed_Price
                    End If
                End If
            Catch
                LocalizedMsgBox("Stock Item doesn't Exist", MsgBoxStyle.Information, "")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Closes the popup without importing or deducting anything.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Routes the import by Receiver. Gold receivers go to Import_Gold, which asks for confirmation
    ''' and closes the form itself. Stone receivers are confirmed here, and the form closes once
    ''' Import_Gems returns, whether or not it imported anything. A receiver outside every list does
    ''' nothing.
    ''' </summary>
    Private Sub B_Import_Item_Click(sender As Object, e As EventArgs) Handles BP_Import_Item.Click

        If Receiver = "Diamond PO1" Or Receiver = "Diamond PO2" Or Receiver = "Gold" Or Receiver = "Gold PO" Or Receiver = "Diamond PO Details Gold" Or Receiver = "Production Gold Details" Then
            Import_Gold()
        ElseIf Receiver = "Remodel Gold" Or Receiver = "Manufacturing Gold" Then
            ' These two receivers only compute a price; no stock is deducted and no form is
            ' closed.
            Import_Gold_Remodel()
        ElseIf Receiver = "Gems" Then
            Dim Msg, Style, Title, Response, MyString
            Msg = "Are you sure you want To proceed With the import ?"
            Style = vbYesNo + vbCritical + vbDefaultButton2
            Title = "Confirm Import !"
            Response = LocalizedMsgBox(Msg, Style, Title)
            If Response = vbYes Then
                Import_Gems()
                Me.Close()
            End If
        ElseIf Receiver = "Remodel Details" Or Receiver = "Manufacturing Details" Then
            Dim Msg, Style, Title, Response, MyString
            Msg = "Are you sure you want To proceed With the import ?"
            Style = vbYesNo + vbCritical + vbDefaultButton2
            Title = "Confirm Import !"
            Response = LocalizedMsgBox(Msg, Style, Title)
            If Response = vbYes Then
                Import_Gems()
                Me.Close()
            End If
        ElseIf Receiver = "Diamond PO-1" Or Receiver = "Diamond PO-2" Or Receiver = "Diamond PO-3" Or Receiver = "Diamond PO Details" Or Receiver = "Inventory Maintenance Details" Or Receiver = "Production Stone Details" Then
            Dim Msg, Style, Title, Response, MyString
            Msg = "Are you sure you want To proceed With the import ?"
            Style = vbYesNo + vbCritical + vbDefaultButton2
            Title = "Confirm Import !"
            Response = LocalizedMsgBox(Msg, Style, Title)
            If Response = vbYes Then
                ' Every inner branch calls Import_Gems and then closes the form, so these quantity
                ' tests do not change the outcome. Whether stock is deducted once or in rounds is
                ' decided inside Import_Gems.
                If (Receiver = "Diamond PO-1" Or Receiver = "Diamond PO-2" Or Receiver = "Diamond PO-3" Or Receiver = "Diamond PO Details") And (Frm_Operations_PO_Diamond_Item.T_Qty.Text = "1" Or Frm_Operations_PO_Diamond_Item.T_Qty.Text = "") Then
                    Import_Gems()
                    Me.Close()
                ElseIf Receiver = "Diamond PO-1" Or Receiver = "Diamond PO-2" Or Receiver = "Diamond PO-3" Or Receiver = "Diamond PO Details" Or Receiver = "Production Stone Details" Then
                    Import_Gems()
                    Me.Close()
                ElseIf Receiver = "Inventory Maintenance Details" And (Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text = "1" Or Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text = "") Then
                    Import_Gems()
                    Me.Close()
                ElseIf Receiver = "Inventory Maintenance Details" Then
                    Import_Gems()
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' FlushMemory runs on every close, including the closes that follow an import.
    ''' </summary>
    Private Sub Frm_Popup_Import_Stock_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        FlushMemory()
    End Sub
End Class
