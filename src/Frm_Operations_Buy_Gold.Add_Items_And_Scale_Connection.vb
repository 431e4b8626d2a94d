' Adds purchased gold items to a purchase being built on this form, saves the purchase with an
' optional cash payment voucher, soft-deletes entries and reads weights from a serial scale.
' B_Add_Click writes each item inside one SQL transaction. When a barcode is given, it first
' raises the matching stock row and logs that change, then inserts the Gold_Purchase_Details row
' and attaches the photo. The handlers share the form-level con, cmd, adp, sql and transaction
' objects, and Transaction_Failed tells later steps whether a write succeeded.
' Check_Scale_Connectivity must open comPort1 and start Timer_Scale before the timer ticks can
' copy scale readings into T_Weight.
Imports System.Data.SqlClient
Imports System.IO
Imports System
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Frm_Operations_Buy_Gold
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks the required inputs in a fixed order and reports only the first one missing, so at
    ''' most one message appears per click. Silver items must also carry a barcode, since every
    ''' Silver item has to match a stock row.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        ' These checks stop the add before any connection or transaction is opened.
        If CB_Stock_Type.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory", vbInformation, "")
        ElseIf T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", vbInformation, "")
        ElseIf T_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", vbInformation, "")
        ElseIf T_Buying_Price_Main.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Price is mandatory", vbInformation, "")
        ElseIf C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory", vbInformation, "")
        ElseIf CB_Stock_Type.Text = "Silver" And T_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode is mandatory", vbInformation, "")
        Else
            ' An Exit Sub inside this Try still runs the Finally block, which closes the
            ' connection. It skips the field clearing at the end of the method, so the user's
            ' inputs stay on screen to be corrected.
            Try
                ' A new transaction is begun for every add. Every command
                ' below is enlisted through cmd.Transaction, and the single Commit comes after the
                ' image update, so stock changes, the audit row and the detail row are kept or
                ' dropped together.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                transaction = con.BeginTransaction()
                ' Transaction_Failed is reset to "0" here and set to "1" only in the Catch. This
                ' lets the reload after the Try run only on success.
                Transaction_Failed = "0"

                Dim Profit, Other_Buying_Price As String
                Other_Buying_Price = T_Other_Buying_Price.Text
                ' An empty extra price is stored as "0" rather than as an empty string.
                If Other_Buying_Price = "" Then Other_Buying_Price = "0"
                ' Profit is the difference between the real per-gram price and the entered
                ' per-gram price, times the weight. Late binding converts the text to numbers. For
                ' example, a real price of 60, an entered price of 58 and a weight of 10 give (60
                ' - 58) * 10 = 20.
                Profit = (Buying_Price_Per_Gram_Real - T_Buying_Price_Per_Gram.Text) * T_Weight.Text
                ' When no piece weight is entered, the whole weight is used as the piece weight.
                If T_Piece_Weight.Text = "" Then T_Piece_Weight.Text = T_Weight.Text
                If T_Barcode.Text <> "" Then
                    sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type,Image_DB,G_Stock_Type
            from Inventory where delete_Flag='0' and Barcode=@Barcode and warehouse=@Warehouse  "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    adp = New SqlDataAdapter(cmd)
                    ' The shared table is emptied first so that rows from an earlier add can't be
                    ' mistaken for this barcode's match.
                    ds2.Clear()
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds2)
                    ' A barcode must match a stock row that is not deleted and is in the selected
                    ' warehouse. Otherwise nothing is written.
                    If ds2.Rows.Count = 0 Then
                        Cls_Other_Functions.LocalizedMsgBox("Barcode " & T_Barcode.Text & " is not defined in stock")
                        Exit Sub
                    Else
                        ItemQty = ds2.Rows(0).Item("Qty").ToString
                        ItemWeight = ds2.Rows(0).Item("G_Weight_Gold").ToString
                        Item_Type = ds2.Rows(0).Item("G_Item_Type").ToString
                        Inventory_Type = ds2.Rows(0).Item("Inventory_Type").ToString
                        Stock_Type = ds2.Rows(0).Item("G_Stock_Type").ToString
                        ' The purchase's stock type must equal the stock row's type. This stops,
                        ' for example, a Gold entry from raising a Silver stock item.
                        If Stock_Type <> CB_Stock_Type.Text Then
                            Cls_Other_Functions.LocalizedMsgBox("Stock Types Should Be Matching!")
                            Exit Sub
                        End If
                        ' Bulk items track stock by total weight, so the purchased weight is added
                        ' to G_Weight_Gold directly.
                        If T_Weight.Text <> "" And Item_Type = "Bulk" Then
                            sql = " Update Inventory set  G_Weight_Gold+=@Weight  Where barcode =@Barcode and warehouse=@Warehouse "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
                            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                        ElseIf T_Weight.Text <> "" And Item_Type = "Piece" Then

                            ' Piece items track stock by count, so the weight must be a whole
                            ' multiple of the stored unit weight. For example, 15 g over a 5 g
                            ' unit gives 3 pieces. An input of 12 g gives 2.4 and is rejected in
                            ' the Else branch.
                            Dim conv_d As Decimal = T_Weight.Text / ItemWeight
                            If conv_d = Math.Floor(conv_d) Then
                                addedqty = Convert.ToInt32(conv_d)

                                sql = " Update Inventory set  QTY=@Qty  Where barcode =@Barcode and warehouse=@Warehouse "
                                cmd = New SqlCommand(sql, con)
                                ' The new quantity is computed here from the Qty read earlier in
                                ' this transaction and written as an absolute value, not an
                                ' increment.
                                cmd.Parameters.AddWithValue("@Qty", CStr(CInt(ItemQty) + addedqty))
                                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                            Else
                                Cls_Other_Functions.LocalizedMsgBox("Invalid weight input / Invalid Barcode provided.")
                                Exit Sub
                            End If

                        End If
                        ' The stock row is read again inside the same transaction so the audit log
                        ' records the totals after the update. Item types other than Bulk or Piece
                        ' reach this point unchanged.
                        sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        adp = New SqlDataAdapter(cmd)
                        Dim dt2 As New DataTable

                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt2)
                        Dim G_Weight_Gold = dt2.Rows(0).Item("G_Weight_Gold").ToString
                        Dim Qty = dt2.Rows(0).Item("QTY").ToString
                        ' Each audit row records the weight added together with the resulting
                        ' stock weight and quantity. The quantity column is always the literal 1.
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode,Client, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,@Client ,'Gold Purchase','1',
                @Added_Weight,@Entry_Date,'Inventory Add',
                @Weight_Gold,@Stock_Qty )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        ' Single quotes are stripped from the client name before it is stored in
                        ' the log.
                        cmd.Parameters.AddWithValue("@Client", Replace(T_Name.Text, "'", ""))
                        cmd.Parameters.AddWithValue("@Added_Weight", T_Weight.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Weight_Gold", G_Weight_Gold)
                        cmd.Parameters.AddWithValue("@Stock_Qty", Qty)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If


                End If
                ' The trailing SELECT SCOPE_IDENTITY() returns the new row's ID through
                ' ExecuteScalar, and the image update below uses that ID.
                sql = "Insert into Gold_Purchase_Details (Gold_Ounce,Fixed_Ounce_Price , Gold_Value_Delta,Piece_Weight,Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Purchase_Type,GP_ID,Entry_Date,Value_Date,C_ID,Stock_Type,Buying_Price_Grams_Real,Buying_Price_Grams, Weight,Buying_Price,other_Buying_Price,Revenue,Description,Remarks,Delete_Flag,Barcode) Values ( @Gold_Ounce,'0','0',@Piece_Weight,@Warehouse,@Operation_Day,@Operation_Day_Order_ID
            ,@Shift_ID,@Counter,'Gold Item','0',@Entry_Date,@Value_Date,@C_ID,
            @Stock_Type,@Buying_Price_Grams_Real,@Buying_Price_Grams, @Weight,@Buying_Price,@Other_Buying_Price,
            @Revenue,@Description,@Remarks,'0',@Barcode); SELECT SCOPE_IDENTITY()"

                cmd = New SqlCommand(sql, con)
                ' If(x, "") passes an empty string when a shared value is Nothing, so each
                ' parameter always has a value.
                cmd.Parameters.AddWithValue("@Gold_Ounce", If(Frm_Main.Gold_Ounce, ""))
                cmd.Parameters.AddWithValue("@Piece_Weight", T_Piece_Weight.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Operation_Day", If(Frm_Main.Operation_Day, ""))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Frm_Main.Operation_Day_Order_ID, ""))
                cmd.Parameters.AddWithValue("@Shift_ID", If(Frm_Main.Shift_Id, ""))
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
                cmd.Parameters.AddWithValue("@Buying_Price_Grams_Real", If(Buying_Price_Per_Gram_Real, ""))
                cmd.Parameters.AddWithValue("@Buying_Price_Grams", T_Buying_Price_Per_Gram.Text)
                cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
                cmd.Parameters.AddWithValue("@Buying_Price", T_Buying_Price_Main.Text)
                cmd.Parameters.AddWithValue("@Other_Buying_Price", Other_Buying_Price)
                cmd.Parameters.AddWithValue("@Revenue", Profit)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Transaction = transaction
                GPD_ID = cmd.ExecuteScalar()

                ' The photo is attached only after the detail row exists, because the update
                ' targets that row by its new ID.
                If PB_Gallery1.BackgroundImage IsNot Nothing Then
                    sql = " Update Gold_Purchase_Details set
                            Image_DB=@Image_DB
                            Where ID=@ID  "


                    Dim mStream As New MemoryStream()

                    Dim bm As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim reducedOnce As Image
                    ' When Compress_Images is "1", the compressing resize variant is used. Any
                    ' other setting uses a plain resize and pad. Either result is saved as JPEG
                    ' bytes.
                    If Frm_Main.Compress_Images <> "1" Then
                        reducedOnce = Cls_Other_Functions.ResizeAndPadImage(bm, 1)
                    Else
                        reducedOnce = Cls_Other_Functions.ResizeAndPadImageWithCompression(bm, 1, 500)
                    End If
                    reducedOnce.Save(mStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                    cmd = New SqlCommand(sql, con)


                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = GPD_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = mStream.ToArray()


                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()
                    ' The images and stream are disposed only after the update has run, because
                    ' the command reads the stream's bytes.
                    reducedOnce.Dispose()
                    bm.Dispose()
                    mStream.Dispose()
                End If
                ' The single commit makes the stock update, the audit row, the detail row and the
                ' image permanent together.
                transaction.Commit()
            Catch ex As Exception
                ' Rollback is attempted only while the transaction is still tied to a connection.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' The purchase grid is reloaded only when the transaction did not fail.
            If Transaction_Failed = "0" Then Load_Purchase_Details()


            ' The inputs are cleared after both success and failure, and focus returns to the
            ' stock type for the next item.
            CB_Stock_Type.Text = ""
            T_Buying_Price_Main.Clear()
            T_Buying_Price_Per_Gram.Clear()
            T_Description.Clear()
            T_Remarks.Clear()
            T_Weight.Clear()
            T_Barcode.Clear()
            T_Other_Buying_Price.Clear()
            T_Piece_Weight.Clear()
            PB_Gallery1.BackgroundImage = Nothing
            File_Name = ""
            Directory = ""
            CB_Stock_Type.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Converts a price in the secondary currency into the main price field, rounded to 2 places.
    ''' For example, 100 at a rate of 1.5 gives 150 with "Multiply" and 66.67 otherwise.
    ''' </summary>
    Private Sub T_Buying_Price_Secondary_TextChanged(sender As Object, e As EventArgs) Handles T_Buying_Price_Secondary.TextChanged
        If T_Buying_Price_Secondary.Text <> "" Then

            Dim LBP_RATE As String = Frm_Main.LBP_RATE_SELL
            If Frm_Main.Currency_Control = "Multiply" Then
                T_Buying_Price_Main.Text = Math.Round(T_Buying_Price_Secondary.Text * Frm_Main.LBP_RATE_SELL, 2)

            Else
                T_Buying_Price_Main.Text = Math.Round(T_Buying_Price_Secondary.Text / Frm_Main.LBP_RATE_SELL, 2)
            End If

        End If

    End Sub
    ''' <summary>
    ''' The grid counts one row even when no items have been added, so a RowCount of 1 means the
    ''' purchase is empty.
    ''' </summary>
    Private Sub B_Save_And_Cash_Click(sender As Object, e As EventArgs) Handles B_Save_And_Cash.Click
        If DG_Details.RowCount = 1 Then
            Cls_Other_Functions.LocalizedMsgBox("You can't save if no items were added", vbInformation, "")
        ElseIf CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")

        Else
            ' When purchases go to stock, the warehouse must have a Gold_Account_Barcodes row, or
            ' the save is refused before anything is written.
            If Frm_Main.Gold_Purchase_To_Stock.Trim = "1" Then
                sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt4 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt4)
                con.Close()
                If dt4.Rows.Count = 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
                    Exit Sub
                End If

            End If
            ' The save buttons are hidden before saving so they can't be pressed again during the
            ' save.
            B_Saveandclose.Visible = False
            B_Saveandgotosalesorder.Visible = False
            B_Save_And_Cash.Visible = False
            Save_Purchase()
            ' The payment voucher is prefilled with the client, the balance and the purchase total
            ' only when the save succeeded and cash vouchers are enabled.
            If Transaction_Failed = "0" Then
                If Frm_Main.Gen_Cash_RV_PV = "ON" Then
                    Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = C_ID
                    Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = T_Name.Text
                    Frm_Accounts_Client_Payment_Voucher.Balance_Before = Balance_After
                    Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Payment_Voucher.Mobile = Mobile
                    Frm_Accounts_Client_Payment_Voucher.Address = Address
                    Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Payment_Voucher.CASH_Receiver_Type = "Cash"
                    Frm_Accounts_Client_Payment_Voucher.T_AMOUNT_usd.Text = T_Total_Buying_Price.Text
                    Frm_Accounts_Client_Payment_Voucher.Show()
                End If
            End If
            ' When Save_Flag is 1, the form closes, and FormClosing then skips its confirmation
            ' and the deletion of unsaved rows.
            If Save_Flag = 1 Then
                Me.Close()

            End If

        End If
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs)


        ' The returned value is compared with vbYes, so any other answer leaves the entry
        ' untouched.
        Dim X As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Stock Entry ?", 276, "Confirm Delete !")

        If X = vbYes Then

            ' This is a soft delete: the row is flagged and stamped with the user and time, not
            ' removed. The ID comes from column 2 of the selected grid row.
            sql = " update Gold_Purchase_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@ID", DG_Details.Item(2, DG_Details.SelectedRows.Item(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", vbInformation, "")
            Load_Purchase_Details()
        End If

    End Sub

    ''' <summary>
    ''' Exceptions are ignored on each tick so that a read error never stops the form.
    ''' </summary>
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads whatever Frm_Main's port has buffered and passes it through Cls_Filter_Balance_String
    ''' before showing it as the weight. Read or filter errors leave T_Weight unchanged.
    ''' </summary>
    Public Sub Load_Balance_Connection()
        buffer = ""
        Try
            buffer = buffer & Frm_Main.comPort1.ReadExisting
        Catch
        End Try
        Try
            If buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If
        Catch
        End Try
        buffer = ""
    End Sub

    ''' <summary>
    ''' Opens the configured port, applies the saved serial settings and starts the scale timer. Any
    ''' exception shows "Balance Not-Connected" and leaves the timer stopped.
    ''' </summary>
    Public Sub Check_Scale_Connectivity()
        Try
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            ' IsOpen and RtsEnable are captured right after opening, before the settings below are
            ' applied.
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = CInt(Frm_Main.BaudRate)
            comPort1.DataBits = CInt(Frm_Main.DataBits)
            ' Any parity name that is not listed falls through to Mark.
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = Parity.Space
            Else
                comPort1.Parity = Parity.Mark
            End If

            ' A stop-bit or handshake name that is not listed leaves that setting unchanged.
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = Handshake.XOnXOff
            End If
            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True
            Timer_Scale.Start()
        Catch
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Only buffers containing "g" are shown, and other reads are discarded. Line breaks are
    ''' removed first, including the literal text \n and \r.
    ''' </summary>
    Public Sub Load_Balance_Connection_NEW()
        Try
            buffer = ""
            buffer = buffer & comPort1.ReadExisting

        Catch
        End Try

        Try
            Try

                If buffer.Contains("g") Then
                    T_Weight.Text = buffer
                    T_Weight.Text = (T_Weight.Text).Replace(vbCr, "").Replace(vbLf, "").Replace("\n", "").Replace("\r", "")
                    Dim del As Integer = 0
                    ' Do...Loop Until runs at least once, so it expects at least one filter row.
                    ' With none, Rows(0) throws and the inner Catch leaves the weight with only
                    ' its line breaks removed.
                    Do
                        ' Each filter row's first column is removed from the reading as a
                        ' substring.
                        T_Weight.Text = (T_Weight.Text).Replace(Frm_Main.ds_Balance_Filters.Rows(del).ItemArray(0).ToString(), "")
                        del += 1
                    Loop Until del = Frm_Main.ds_Balance_Filters.Rows.Count

                    T_Weight.Text = T_Weight.Text.Trim

                End If
            Catch
            End Try

        Catch
        End Try
        ' The timer is re-enabled after every tick, whether or not a reading was shown.
        Timer_Scale.Enabled = True
        buffer = ""


    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' The customer display is placed 100 pixels inside the second screen. With only one screen,
    ''' AllScreens(1) throws and the Catch shows the display at its default position.
    ''' </summary>
    Private Sub CB_Display_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Display.CheckedChanged
        Try
            'REM EXTERNAL SCREEN DETECTION----------------------------------------------------------------
            If CB_Display.Checked = True Then
                CB_Display_Items.Visible = True
                Dim Externalscreen As Screen = Screen.AllScreens(1)
                With Frm_Display_Gold_Purchase
                    .StartPosition = FormStartPosition.Manual
                    .Location = Externalscreen.Bounds.Location + New Point(100, 100)

                    .Show()
                End With
                'END OF EXTERNAL SCREEN DETECTION ---------------------------------------------------------------------------------
            ElseIf CB_Display.Checked = False Then
                CB_Display_Items.Visible = False
                Frm_Display_Gold_Purchase.Visible = False
            End If
            'REM END OF EXTERNAL SCREEN DETECTION ---------------------------------------------------------------------------------
        Catch
            Frm_Display_Gold_Purchase.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the items panel on the customer display.
    ''' </summary>
    Private Sub CB_Display_Items_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Display_Items.CheckedChanged
        If CB_Display_Items.Checked = True Then
            Frm_Display_Gold_Purchase.P_Items.Visible = True
        Else
            Frm_Display_Gold_Purchase.P_Items.Visible = False
        End If
    End Sub

    Private Sub Frm_Operations_Buy_Gold_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' A saved purchase closes without asking.
        If Save_Flag = 1 Then
        Else
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", System.Windows.Forms.MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Confirming the close soft-deletes every item added in this session. With
                ' RowCount 4, rows 0 to 2 are flagged and the last grid row is skipped.
                If Save_Flag = 0 And DG_Details.RowCount <> 1 Then
                    Dim k As Integer = 0
                    Do
                        sql = " update Gold_Purchase_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@ID", DG_Details.Item(2, k).Value.ToString)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        k += 1
                    Loop Until k = DG_Details.RowCount - 1
                End If

            Else
                ' Answering No cancels the close and leaves the items in place.
                e.Cancel = True
                Exit Sub
            End If

        End If

        CB_Display_Items.Visible = False
        Frm_Display_Gold_Purchase.Visible = False
        ' The port is closed on every close that goes ahead, and errors are ignored because the
        ' port may never have been opened.
        Try
            comPort1.Close()
        Catch
        End Try

    End Sub
End Class
