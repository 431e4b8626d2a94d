' Runs a wholesale gold and silver entry screen. Each line that is typed or weighed gets its fine
' weight and money worked out in Check_Weight. It is stored at once in WholeSale_Details under
' this session's Entry_Date, and Load_Details lists it with running totals. Almost every input's
' change event reruns Check_Weight, and a timer polls a serial scale that writes into the weight
' box, which does the same. Saving inserts a WholeSale_Main header, links the session's lines to
' it, posts a statement row and moves the client's money, gold and silver balances in one
' transaction, then may send SMS or WhatsApp notices. Closing without saving soft-deletes the
' lines already stored.
Imports System.Data.SqlClient

Public Class Frm_Operations_WholeSale3
    ''' <summary>
    ''' sql, con, cmd and adp are shared by every method. Each query builds a new cmd and adp, and
    ''' con is opened and closed around each use, so no method may assume the connection is already
    ''' open when it starts.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Filled with the client's number after a save, then rewritten in place by Send_SMS and
    ''' Send_WhatsApp when they add the country prefix.
    ''' </summary>
    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' The Balance_* values are worked out in Button1_Click and reused by the notices. Entry_Date
    ''' is set once on load from Now and is the key that ties every detail row of this session
    ''' together.
    ''' </summary>
    Public C_ID, C_ID_BC, GP_ID_BC, GPD_ID, Receiver, Balance_Before, Balance_After, Entry_Date, Balance_Before_Gold, Balance_After_Gold, Balance_Before_Silver, Balance_After_Silver As String
    Public WS_ID As String
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Public comPort1 As IO.Ports.SerialPort
    Dim Buffer As String
    ''' <summary>
    ''' "0" keeps the alloy columns visible in Load_Details; "1" hides them.
    ''' </summary>
    Dim hide_alloy_from_Grid As String = "0"
    ''' <summary>
    ''' Backs CB_Product. The handlers read its columns through SelectedItem(column name), not
    ''' through SelectedValue.
    ''' </summary>
    Dim dsProduct As New DataTable
    ''' <summary>
    ''' When Client_Labor or Client_Loss is not blank, choosing a product leaves T_Labor or T_Loss
    ''' as it is instead of loading the product default.
    ''' </summary>
    Public Client_Labor As String = ""
    Public Client_Loss As String = ""
    ''' <summary>
    ''' Refilled by Load_Details. Button1_Click refuses to save while it has no rows.
    ''' </summary>
    Public dt_Details As New DataTable
    Public Receiver2 As String
    ''' <summary>
    ''' Stays 0 until a save commits. 1 tells FormClosing to skip both the confirmation and the
    ''' soft-delete of stored lines.
    ''' </summary>
    Dim Save_Flag As Integer

    Private Sub CB_Stock_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        ' The factor is set first because Check_Weight reads it to get the fine weight.
        Check_Gold_Factor()
        Check_Weight()
    End Sub

    ''' <summary>
    ''' Maps the stock type to a purity in thousandths (18K is 750) and takes the target fineness
    ''' from Check_Conversion_Rate for every listed gold and silver type, so returns keep 1000.
    ''' "Other" sets both to 1 and the weight to 0. "Copper" and unlisted
    ''' text leave all three fields as they were.
    ''' </summary>
    Sub Check_Gold_Factor()

        If CB_Stock_Type.Text = "995" Then
            T_Gold_Factor.Text = "995"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "18K" Then
            T_Gold_Factor.Text = "750"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "14K" Then
            T_Gold_Factor.Text = "585"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "21K" Then
            T_Gold_Factor.Text = "875"
            Check_Conversion_Rate()

        ElseIf CB_Stock_Type.Text = "22K" Then
            T_Gold_Factor.Text = "916"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "24K" Then
            ' 24K uses 999.99 rather than 1000, so at the 995 rate 10 g gives 10 × 999.99 / 995 =
            ' 10.05 g fine.
            T_Gold_Factor.Text = "999.99"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "Silver 925" Then
            T_Gold_Factor.Text = "925"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "Silver 980" Then
            T_Gold_Factor.Text = "980"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "Silver 995" Then
            T_Gold_Factor.Text = "995"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "Other" Then
            ' Setting T_Weight to 0 fires Check_Weight. For "Other", that run zeroes both fine
            ' weights and takes labor as a flat amount rather than a rate per gram.
            T_Gold_Factor.Text = "1"
            T_Conversion_Rate.Text = "1"
            T_Weight.Text = "0"
        End If
    End Sub

    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Check_Weight()
    End Sub

    ''' <summary>
    ''' Rebuilds every derived box from the inputs in a fixed order: fine weight, loss, alloy,
    ''' money, then the money-only conversion. The whole body sits in an empty Catch, so a blank or
    ''' non-numeric box stops the run at that step, and the later boxes keep whatever text they had
    ''' before.
    ''' </summary>
    Sub Check_Weight()
        Try
            ' Calculate the Net Weight of either Gold or Silver
            If T_Weight.Text <> "" Then
                If T_Gold_Factor.Text = "" Then
                    ' Setting the factor box fires its TextChanged, which runs Check_Weight again.
                    ' That nested run sees a factor and finishes before this run carries on.
                    Check_Gold_Factor()
                End If
                ' 995 is the divisor used when no conversion rate has been set.
                Dim local_995 As String = 995
                If T_Conversion_Rate.Text <> "" Then
                    local_995 = T_Conversion_Rate.Text
                End If
                If CB_Stock_Type.Text = "995" Or CB_Stock_Type.Text = "24K" Or CB_Stock_Type.Text = "18K" Or CB_Stock_Type.Text = "14K" Or CB_Stock_Type.Text = "21K" Or CB_Stock_Type.Text = "22K" Then
                    ' Fine weight = gross × factor / rate. For example, a sale of 10 g of 18K
                    ' gives 10 × 750 / 995 = 7.54 g, and the silver box is zeroed.
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(local_995)), 2)
                    T_Weight_995_Silver.Text = "0"
                ElseIf CB_Stock_Type.Text = "Silver 925" Or CB_Stock_Type.Text = "Silver 980" Or CB_Stock_Type.Text = "Silver 995" Then
                    T_Weight_995.Text = "0"
                    ' Same formula, written into the silver box. For example, 10 g of Silver 925
                    ' at the 995 rate gives 9250 / 995 = 9.30 g.
                    T_Weight_995_Silver.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(local_995)), 2)
                Else
                    T_Weight_995.Text = "0"
                    T_Weight_995_Silver.Text = "0"
                End If
            End If
            ' Adding the Loss percentage to the Net Weight
            If T_Loss.Text <> "" Then
                ' Adds the loss as a percentage of the fine weight. For example, 7.54 with loss 2
                ' gives 7.54 + 0.1508 = 7.69. Both boxes are scaled, and the zero one stays zero.
                ' This step also runs when the weight is blank, using whatever fine weights were
                ' already shown.
                T_Weight_995.Text = Math.Round(CDbl(T_Weight_995.Text) + (CDbl(T_Weight_995.Text) * 0.01 * CDbl(T_Loss.Text)), 2)
                T_Weight_995_Silver.Text = Math.Round(CDbl(T_Weight_995_Silver.Text) + (CDbl(T_Weight_995_Silver.Text) * 0.01 * CDbl(T_Loss.Text)), 2)
            End If

            If T_Carat.Text = "" Then
                ' Writing "0" fires T_Carat's TextChanged, which reruns Check_Weight before this
                ' run goes on.
                T_Carat.Text = "0"
            End If
            ' Calculation for the Alloy
            If T_Alloy.Text <> "" And T_Weight.Text <> "" Then
                ' Needs a selected product that has an alloy price. With no product selected,
                ' indexing SelectedItem throws, and the empty Catch ends the run here.
                If T_Weight_995.Text <> "" And T_Weight_995_Silver.Text <> "" And T_Weight.Text <> "" And CB_Product.SelectedItem("Alloy_Price_Per_Gram").ToString.Trim <> "" Then
                    ' Alloy weight = gross plus loss, minus the fine weights. With 10 g, loss 2
                    ' and 7.69 g fine: 10 + 0.2 − 7.69 = 2.51 g. At 2 per gram the alloy price is
                    ' 5.02.
                    T_Alloy_Weight.Text = Math.Round(CDbl(T_Weight.Text) + (CDbl(T_Weight.Text) * 0.01 * CDbl(T_Loss.Text)) - (CDbl(T_Weight_995.Text) + CDbl(T_Weight_995_Silver.Text)), 2)
                    T_Alloy_Price.Text = Math.Round(CDbl(T_Alloy_Weight.Text) * CDbl(CB_Product.SelectedItem("Alloy_Price_Per_Gram").ToString.Trim), 2)
                End If
            Else
                ' With no alloy type there is no alloy weight or price, so nothing is added to the
                ' total below.
                T_Alloy_Weight.Clear()
                T_Alloy_Price.Clear()
            End If
            If T_Weight.Text <> "" And T_Labor.Text <> "" Then
                Dim _Total As String
                ' For "Other" the labor box is a flat amount. For metals it is a rate per gross
                ' gram, so 10 g at 3 gives 30.
                If CB_Stock_Type.Text = "Other" Then
                    _Total = T_Labor.Text
                Else
                    _Total = Math.Round(CDbl(T_Weight.Text) * CDbl(T_Labor.Text), 2)
                End If
                T_Total_Labor.Text = _Total
                ' A carat count other than zero makes the unit price a price per carat. Otherwise
                ' the unit price is added once. A blank unit price makes CDbl throw here, and the
                ' total keeps its old text.
                If T_Carat.Text <> "0" And T_Carat.Text <> "" Then
                    T_Total_Money.Text = Math.Round(CDbl(_Total) + (CDbl(T_Carat.Text) * CDbl(T_Unit_Price.Text)), 2)
                Else
                    T_Total_Money.Text = Math.Round(CDbl(_Total) + CDbl(T_Unit_Price.Text), 2)
                End If
            Else
                If T_Carat.Text <> "0" And T_Carat.Text <> "" Then
                    T_Total_Money.Text = Math.Round(CDbl(T_Carat.Text) * CDbl(T_Unit_Price.Text), 2)
                Else
                    T_Total_Money.Text = Math.Round(CDbl(T_Unit_Price.Text), 2)
                End If
            End If
            If T_Alloy_Price.Text <> "" And T_Alloy_Price.Text <> "0" Then
                ' Adds the alloy price on top, so 30 + 5.02 = 35.02.
                T_Total_Money.Text = CDbl(T_Total_Money.Text) + CDbl(T_Alloy_Price.Text)
            End If
            ' Money-only turns the line's grams into money. The fine gold is priced at the main
            ' form's 18K selling price scaled to 995: at 60, that is 60 × 995 / 750 = 79.6 per
            ' gram, and 7.69 g adds 612.12. Silver is scaled by 925/995 in the same way. Both fine
            ' boxes are zeroed so the line carries no grams. T_GOLD_OUNCE only has to be
            ' non-empty.
            If CB_Money_Only.Checked And T_GOLD_OUNCE.Text <> "" Then
                Dim temp_18K2 As String
                Dim temp_Gold_Weight As String = T_Weight_995.Text
                Dim temp_Silver_Weight As String = T_Weight_995_Silver.Text
                T_Weight_995.Text = "0"
                T_Weight_995_Silver.Text = "0"
                temp_18K2 = Math.Round(CDbl(Frm_Main.Gold_Selling_18K) * 995.0 / 750.0 * CDbl(temp_Gold_Weight), 2)
                Dim temp_Silver As String = Math.Round(CDbl(Frm_Main.Silver_925_Selling) * 925.0 / 995.0 * CDbl(temp_Silver_Weight), 2)
                If T_Total_Money.Text = "" Then
                    T_Total_Money.Text = "0"
                End If
                T_Total_Money.Text = CDbl(T_Total_Money.Text) + CDbl(temp_18K2) + CDbl(temp_Silver)
            End If
        Catch
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closing goes through FormClosing, which asks for confirmation and soft-deletes the lines
        ' if nothing was saved.
        Me.Close()
    End Sub

    Private Sub T_Gold_Factor_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Factor.TextChanged
        Check_Weight()
    End Sub

    Private Sub T_Loss_TextChanged(sender As Object, e As EventArgs) Handles T_Loss.TextChanged
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Reads all the text waiting on the scale port and filters it into T_Weight. Setting T_Weight
    ''' reruns Check_Weight. If the read or the filter fails, the error is swallowed and the weight
    ''' box is left unchanged.
    ''' </summary>
    Sub Load_Balance_Connection_NEW()

        Try
            Buffer = ""
            Buffer = Buffer & comPort1.ReadExisting
        Catch
        End Try

        Try
            If Buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(Buffer)
            End If
        Catch
        End Try
        ' The timer is switched back on every time, and the buffer is emptied so that the next
        ' tick uses only newly arrived text.
        Timer_Scale.Enabled = True
        Buffer = ""
    End Sub

    ''' <summary>
    ''' Returns use a 1000 divisor, except for the one shop name the code special-cases, which stays
    ''' on 995 like every other case. So a 10 g 18K return gives 7.5 g instead of the 7.54 g of a
    ''' sale.
    ''' </summary>
    Sub Check_Conversion_Rate()
        If RB_Return.Checked And Not Configuration.ConfigurationManager.AppSettings.Get("Name") = "Harbor Crest Jewelry" Then
            T_Conversion_Rate.Text = "1000"
        Else
            T_Conversion_Rate.Text = "995"
        End If
    End Sub

    Private Sub RB_Sales_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Sales.CheckedChanged
        ' Each radio change resets the divisor first so that the recomputation below uses it.
        Check_Conversion_Rate()
        Check_Weight()
    End Sub

    Private Sub RB_Return_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Return.CheckedChanged
        Check_Conversion_Rate()
        Check_Weight()
    End Sub
    Private Sub RB_Payment_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Payment.CheckedChanged
        Check_Conversion_Rate()
        Check_Weight()
    End Sub

    Private Sub CB_Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product.SelectedIndexChanged
        ' The product name becomes the default description.
        T_Description.Text = CB_Product.Text
        ' Only for the one special-cased shop name in the Name setting.
        If Configuration.ConfigurationManager.AppSettings.Get("Name") = "Harbor Crest Jewelry" Then
            If CB_Product.Text = "White Gold" Or CB_Product.Text = "Return White Gold" Then
                T_Alloy.Text = "White Alloy"
            ElseIf CB_Product.Text = "Yellow Gold" Or CB_Product.Text = "Return Yellow Gold" Then
                T_Alloy.Text = "Yellow Alloy"
            ElseIf CB_Product.Text = "Pink Gold" Or CB_Product.Text = "Return Pink Gold" Then
                T_Alloy.Text = "Pink Alloy"
            End If
        End If

        ' On load, SelectedIndex -1 leaves Text empty, so nothing is filled then. Once a product
        ' is chosen, its row supplies the alloy type, alloy price per gram and default purity, and
        ' also the loss and labor unless client-specific values were given.
        If CB_Product.Text <> "" Then
            T_Alloy.Text = CB_Product.SelectedItem("Alloy_Type").ToString.Trim
            If Client_Loss.Trim = "" Then
                T_Loss.Text = CB_Product.SelectedItem("Loss_Percentage").ToString.Trim
            End If

            ' This holds the rate per gram until Check_Weight reaches its alloy step and replaces
            ' it with weight × rate.
            T_Alloy_Price.Text = CB_Product.SelectedItem("Alloy_Price_Per_Gram").ToString.Trim
            CB_Stock_Type.Text = CB_Product.SelectedItem("Default_Purity").ToString.Trim
            If Client_Labor.Trim = "" Then
                T_Labor.Text = CB_Product.SelectedItem("Labor_Per_Gram").ToString.Trim
            End If

        End If

    End Sub

    Private Sub CB_Money_Only_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Money_Only.CheckedChanged
        Check_Weight()
    End Sub

    Private Sub T_GOLD_OUNCE_TextChanged(sender As Object, e As EventArgs) Handles T_GOLD_OUNCE.TextChanged
        Check_Weight()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The balance lookup below needs a client id.
        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save your client first")
            Exit Sub
        End If
        sql = "Select Account_Balance, Account_balance_Gold, Account_Balance_Silver From Clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Read in the order of the select: money, gold, silver. If there is no client row, the
        ' call to Rows(0) throws.
        Dim Client_Closing_Balance_USD As String = dt.Rows(0).ItemArray(0)
        Dim Client_Closing_Balance_Gold As String = dt.Rows(0).ItemArray(1)
        Dim Client_Closing_Balance_Silver As String = dt.Rows(0).ItemArray(2)

        ' The silver flag takes precedence: it opens the silver statement whatever Client995 is.
        ' Only Client995 without the silver flag opens the 995 form, and any other case opens the
        ' plain money statement.
        If Frm_Main.Client995 = "1" AndAlso Frm_Main.Silver_Balance.Trim <> "1" Then
            Frm_Accounts_Client_Statement_995.T_Client_ID.Text = C_ID
            Frm_Accounts_Client_Statement_995.T_NAME.Text = T_Name.Text
            Frm_Accounts_Client_Statement_995.T_Account.Text = Client_Closing_Balance_USD
            Frm_Accounts_Client_Statement_995.T_Account_995.Text = Client_Closing_Balance_Gold
            Frm_Accounts_Client_Statement_995.Show()
        ElseIf Frm_Main.Silver_Balance.Trim = "1" Then
            Frm_Accounts_Client_Statement_Silver.T_Client_ID.Text = C_ID
            Frm_Accounts_Client_Statement_Silver.T_NAME.Text = T_Name.Text
            Frm_Accounts_Client_Statement_Silver.T_Account.Text = Client_Closing_Balance_USD
            Frm_Accounts_Client_Statement_Silver.T_Account_995.Text = Client_Closing_Balance_Gold
            Frm_Accounts_Client_Statement_Silver.T_Account_Silver.Text = Client_Closing_Balance_Silver
            Frm_Accounts_Client_Statement_Silver.Show()
        Else
            Frm_Accounts_Client_Statement.T_Client_ID.Text = C_ID
            Frm_Accounts_Client_Statement.T_NAME.Text = T_Name.Text
            Frm_Accounts_Client_Statement.T_Account.Text = Client_Closing_Balance_USD
            Frm_Accounts_Client_Statement.Show()
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Filters the wholesale detail report by this client's name.
        Frm_Reports_Wholesale_Transcations_Details.T_Client.Text = T_Name.Text
        Frm_Reports_Wholesale_Transcations_Details.Show()
        ' The radio is set after Show and the report is loaded directly, so the report runs with
        ' the client filter already applied.
        Frm_Reports_Wholesale_Transcations_Details.RB_Clients.Checked = True
        Frm_Reports_Wholesale_Transcations_Details.B_Load_Report_Click(Nothing, Nothing)
    End Sub

    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            ' Any failure on a tick is ignored. The next tick tries again only if the timer is
            ' still enabled.
            Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub
    Private Sub T_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_Labor.TextChanged
        Check_Weight()
    End Sub
    Private Sub CB_Alloy_SelectedIndexChanged(sender As Object, e As EventArgs)
        Check_Weight()
    End Sub
    Private Sub CB_Service_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles CB_Service.SelectedIndexChanged
        ' Acts only on a real choice made by the user. Binding on load and the SelectedIndex -1
        ' reset do not overwrite the description or the price.
        If CB_Service.Focused AndAlso CB_Service.SelectedIndex >= 0 Then
            CB_Service_SelectedIndexChanged(sender, e)
        End If
    End Sub
    Private Sub CB_Service_SelectedIndexChanged(sender As Object, e As EventArgs)
        T_Description.Text = CB_Service.Text
        L_Unit.Text = "Qty"
        ' Writing T_Unit_Price fires its TextChanged, so the line total is recomputed with the
        ' service price.
        T_Unit_Price.Text = CB_Service.SelectedItem("Price")
    End Sub

    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged
        Check_Weight()
    End Sub

    Private Sub T_Unit_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Unit_Price.TextChanged
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Builds a text summary of the saved operation and the new balances, and sends it through the
    ''' SMS helper with the next bulk id.
    ''' </summary>
    Sub Send_SMS()
        ' When the table is empty, MAX returns NULL, which reads as "", so the first bulk id
        ' becomes 1. Otherwise the new id is the maximum plus one.
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Dim Bulk_ID As String = DG_Temp(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If
        Dim Mob As String = Mobile
        ' An 8-digit number starting "03" drops its leading 0 before the prefix, so "03123456"
        ' becomes "9613123456". Any other 8-digit number just gets "961" in front. Longer numbers
        ' are kept as they are.
        If Mobile.StartsWith("03") And Mobile.Length = 8 Then
            Mobile = "961" & Mobile.Substring(1, 7)
        ElseIf Mobile.Length = 8 Then
            Mobile = "961" & Mobile
        ElseIf Mobile.Length > 8 Then
            Mobile = Mobile
        Else
            ' A number shorter than 8 digits sends nothing.
            Exit Sub
        End If
        ' Blank totals are written back as "0", both in the message and in the boxes.
        If T_Total_Operation_Gold.Text = "" Then
            T_Total_Operation_Gold.Text = "0"
        End If
        If T_Total_Operation_Labor.Text = "" Then
            T_Total_Operation_Labor.Text = "0"
        End If
        If T_Total_Operation_Silver.Text = "" Then
            T_Total_Operation_Silver.Text = "0"
        End If
        Dim msgSendSMS As String = "Dear " & T_Name.Text & vbNewLine & "Total Gold 995: " & T_Total_Operation_Gold.Text & "(g)" & vbNewLine & "Total USD:" & T_Total_Operation_Labor.Text & vbNewLine &
            "Total Silver: " & T_Total_Operation_Silver.Text & "(g)" & vbNewLine & "Balance Gold 995: " & Balance_After_Gold & "(g)" & vbNewLine & "Balance(USD):" & Balance_After & vbNewLine & "Balance Silver:" & Balance_After_Silver
        Dim Str As String
        ' Numbers that begin with the 961 prefix go through the local send call. Anything else
        ' longer than 8 digits goes through the international one.
        If Mobile.StartsWith("961") Then
            Str = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, msgSendSMS, Frm_Main.Sender_ID)
        ElseIf Mobile.Length > 8 Then
            Str = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, msgSendSMS, Frm_Main.Sender_ID)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same number rules as Send_SMS, and adds an 18K equivalent of the fine gold to the
    ''' message.
    ''' </summary>
    Public Sub Send_WhatsApp()
        If Mobile.StartsWith("03") And Mobile.Length = 8 Then
            Mobile = "961" & Mobile.Substring(1, 7)
        ElseIf Mobile.Length = 8 Then
            Mobile = "961" & Mobile
        ElseIf Mobile.Length > 8 Then
            Mobile = Mobile
        Else
            Exit Sub
        End If

        If T_Total_Operation_Gold.Text = "" Then
            T_Total_Operation_Gold.Text = "0"
        End If
        If T_Total_Operation_Labor.Text = "" Then
            T_Total_Operation_Labor.Text = "0"
        End If
        If T_Total_Operation_Silver.Text = "" Then
            T_Total_Operation_Silver.Text = "0"
        End If
        ' 995 grams converted to 18K grams. For example, 7.5 × 995 / 750 = 9.95.
        Dim Gold_18K_Equivalent_WhatsApp As String = Math.Round(CDbl(T_Total_Operation_Gold.Text) * 995.0 / 750.0, 2)
        Dim msgSendSMS As String = "Dear " & T_Name.Text & vbNewLine & "Total Gold 995: " & T_Total_Operation_Gold.Text & "(g)" & vbNewLine & "Equivalent 18K:" & Gold_18K_Equivalent_WhatsApp & "(g)" & vbNewLine & "Total USD:" & T_Total_Operation_Labor.Text & vbNewLine &
            "Total Silver: " & T_Total_Operation_Silver.Text & "(g)" & vbNewLine & "Balance Gold 995: " & Balance_After_Gold & "(g)" & vbNewLine & "Balance(USD):" & Balance_After & vbNewLine & "Balance Silver:" & Balance_After_Silver
        ' Line breaks become "%0A". EscapeDataString then turns each "%" into "%25", and the
        ' Replace changes "%250A" back to "%0A", so the link keeps real line breaks while the rest
        ' of the text is escaped.
        msgSendSMS = msgSendSMS.Replace(vbNewLine, "%0A")
        Dim escapedMsg = Uri.EscapeDataString(msgSendSMS)
        escapedMsg = escapedMsg.Replace("%250A", "%0A")
        Dim apiUrl As String = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & escapedMsg
        ' Starting a URL hands it to the system's default handler, which is usually the browser.
        System.Diagnostics.Process.Start(apiUrl)

    End Sub

    ''' <summary>
    ''' Save order: read the stored balances, insert the header, link the details, write the
    ''' statement, then update the client, all in one transaction, so if one throws, nothing is
    ''' written.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Msg, Style, Title, Response
        ' A save needs a client and at least one stored line.
        If C_ID = "" Or dt_Details.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection and at least one entry are mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Msg = "Are you sure you want to save ?" ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Title = "Confirm !"    ' Define title.
        Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)
        If Response = vbYes Then    ' User chose Yes.
            con.Open()
            ' Every command below is given tr, so all of the writes commit or roll back together.
            Dim tr As SqlTransaction = con.BeginTransaction()
            Try
            ' UPDLOCK keeps the client row locked until commit or rollback. A second save for the
            ' same client waits here and then reads the balances already updated.
            sql = "Select Account_balance,Account_balance_Gold, Account_Balance_Silver,Mobile from clients with (updlock) where id=@C_ID"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            ' DG_Temp is a scratch grid for reading the row. Its fourth column, Mobile, is read
            ' again after the commit for the notices.
            DG_Temp.DataSource = dt
            Balance_Before = DG_Temp(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp(1, 0).Value.ToString
            Balance_Before_Silver = DG_Temp(2, 0).Value.ToString
            ' Detail rows of returns and payments are already stored negative, so adding the
            ' operation totals nets them.
            Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Operation_Labor.Text)
            ' For example, a gold balance of 100 with a net operation of −7.5 g from a return
            ' gives 92.5.
            Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Operation_Gold.Text)
            Balance_After_Silver = CDbl(Balance_Before_Silver) + CDbl(T_Total_Operation_Silver.Text)
            sql = "Insert into WholeSale_Main (
    Balance_Before,Balance_Before_Gold,Balance_After,Balance_After_Gold, 
    Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Entry_Date,Value_Date,C_ID,Total_Labor,Total_Weight,Delete_Flag,Modified_By,Balance_Before_Silver,Balance_After_Silver) Values (
    @Balance_Before, @Balance_Before_Gold, @Balance_After, @Balance_After_Gold,
    @Warehouse, @Operation_Day, @Operation_Day_Order_ID, @Shift_ID, @Counter, @Entry_Date, @Value_Date, @C_ID, @Total_Labor
    ,@Total_Weight,'0',@Modified_By,@Balance_Before_Silver,@Balance_After_Silver)      ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Balance_Before_Gold", SqlDbType.NVarChar).Value = Balance_Before_Gold
            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Shift_ID", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Value_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = T_Total_Operation_Labor.Text
            cmd.Parameters.Add("@Total_Weight", SqlDbType.NVarChar).Value = T_Total_Operation_Gold.Text
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Balance_Before_Silver", SqlDbType.NVarChar).Value = Balance_Before_Silver
            cmd.Parameters.Add("@Balance_After_Silver", SqlDbType.NVarChar).Value = Balance_After_Silver
            ' SCOPE_IDENTITY returns the new header's id. It becomes WS_ID and the statement row's
            ' R_ID.
            WS_ID = cmd.ExecuteScalar()
            ' Replaces the "0" that B_Add_Click stored with the header id. The match is on
            ' Entry_Date alone, so it includes soft-deleted lines.
            sql = "Update WholeSale_Details set WS_ID=@WS_ID where entry_date =@Entry_Date "
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.ExecuteNonQuery()
            ' The net totals go entirely on the debit side, with the credits fixed at '0'. A net
            ' return therefore shows up as a negative debit.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,
            C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,DR_Silver,CR_Silver,Balance_Before_Silver,Balance_After_Silver) values (@Warehouse,@Entry_date,@Debit,'0',@balance_before,
         @balance_after,'Whole Sale Operation',
         @C_ID,@R_ID,'3',@Debit_Grams,'0',@balance_before_Grams,@balance_after_Grams,
        @DR_Silver,'0',@Balance_Before_Silver,@Balance_After_Silver)"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = T_Total_Operation_Labor.Text
            cmd.Parameters.Add("@balance_before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@balance_after", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Debit_Grams", SqlDbType.NVarChar).Value = T_Total_Operation_Gold.Text
            cmd.Parameters.Add("@balance_before_Grams", SqlDbType.NVarChar).Value = Balance_Before_Gold
            cmd.Parameters.Add("@balance_after_Grams", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@DR_Silver", SqlDbType.NVarChar).Value = T_Total_Operation_Silver.Text
            cmd.Parameters.Add("@Balance_Before_Silver", SqlDbType.NVarChar).Value = Balance_Before_Silver
            cmd.Parameters.Add("@Balance_After_Silver", SqlDbType.NVarChar).Value = Balance_After_Silver
            cmd.ExecuteNonQuery()
            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance =@account_balance,account_balance_Gold =@account_balance_Gold,Account_Balance_Silver =@Account_Balance_Silver  where id= @C_ID"
            cmd = New SqlCommand(sql, con, tr)
            ' Along with the new balances, the last transaction time is updated.
            cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@account_balance", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@account_balance_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@Account_Balance_Silver", SqlDbType.NVarChar).Value = Balance_After_Silver
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.ExecuteNonQuery()
            tr.Commit()
            con.Close()
            Catch
                ' Rolls back, closes and rethrows. Nothing after the Try runs, so no notice is
                ' sent and the form stays open.
                tr.Rollback()
                con.Close()
                Throw
            End Try
            ' The notices run only after the commit, so a failure here leaves the data already
            ' saved.
            If CB_Send_SMS.Checked Then
                Mobile = DG_Temp("Mobile", 0).Value.ToString
                Send_SMS()
            End If
            If CB_Send_Whatsapp.Checked Then
                Mobile = DG_Temp("Mobile", 0).Value.ToString
                Send_WhatsApp()
            End If
            ' Setting the flag before Close stops FormClosing from prompting and from
            ' soft-deleting the lines that were just saved.
            Save_Flag = 1
            Frm_Print_WholeSale_Transaction_Dynamic.Receiver2 = "New Wholesale"
            Frm_Print_WholeSale_Transaction_Dynamic.Show()
            Me.Close()
        End If
    End Sub

    Private Sub Frm_Operation_WholeSale3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The language is switched before the layout is applied so that the layout keeps the
        ' chosen language.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ' Layout config (while remembering language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' The one special-cased shop name starts every session as 18K with a 2% loss.
        If Configuration.ConfigurationManager.AppSettings.Get("Name") = "Harbor Crest Jewelry" Then
            CB_Stock_Type.Text = "18K"
            T_Loss.Text = "2"
        End If
        T_GOLD_OUNCE.Text = Frm_Main.Gold_Ounce
        Save_Flag = 0
        ' Now stored as text. It marks every line added during this session and is used to find
        ' them again.
        Entry_Date = Now()

        Try
            CB_Product.Items.Clear()
            sql = " select Product,Loss_Percentage,Labor_Per_Gram,Alloy_Type,Alloy_Price_Per_Gram,Default_Purity FROM Setup_Products order by product asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsProduct)
            con.Close()
            CB_Product.DataSource = dsProduct
            CB_Product.DisplayMember = dsProduct.Columns("Product").ToString
            CB_Product.ValueMember = dsProduct.Columns("Loss_Percentage").ToString
            ' No product is preselected, and the change handler skips the fill because Text is
            ' empty.
            CB_Product.SelectedIndex = -1
        Catch
        End Try
        Try
            CB_Service.Items.Clear()
            Dim ds As New DataTable
            sql = " select Type_Service,Price FROM Setup_Type_Service order by Type_Service asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            CB_Service.DataSource = ds
            CB_Service.DisplayMember = ds.Columns("Type_Service").ToString
            CB_Service.ValueMember = ds.Columns("Price").ToString
            ' Service rows keep their Price column, which is read through SelectedItem when the
            ' user picks a service.
            CB_Service.SelectedIndex = -1
        Catch
        End Try

        T_Alloy.Visible = True
        L_Alloy.Visible = True
        T_Alloy_Price.Visible = True
        L_Alloy_Price.Visible = True
        T_Alloy_Weight.Visible = True
        L_Alloy_Weight.Visible = True
        ' Alloy fields are shown, and "0" keeps the alloy columns in the grid.
        hide_alloy_from_Grid = "0"

        ' Filling Warehouse dropdown
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse picker is shown only when multi-warehouse inventory is on, and it is
        ' locked when warehouse updates are "OFF".
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' The default is set again after binding, because binding a data source resets the current
        ' selection.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' Check scale connectivity
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Check_Scale_Connectivity()
        End If
    End Sub

    Sub Check_Scale_Connectivity()
        Try
            ' OpenSerialPort opens the port straight away. The settings below are then applied to
            ' a port that is already open.
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits

            If Frm_Main.Parity = "None" Then
                comPort1.Parity = IO.Ports.Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = IO.Ports.Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = IO.Ports.Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = IO.Ports.Parity.Space
            Else
                ' Any parity value not listed falls back to Mark.
                comPort1.Parity = IO.Ports.Parity.Mark
            End If

            ' A stop bits or handshake value not listed leaves the port's current setting.
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = IO.Ports.StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = IO.Ports.StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = IO.Ports.StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = IO.Ports.StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = IO.Ports.Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.XOnXOff
            End If
            ' Getting this far means the port is configured. The scale timer starts polling
            ' Load_Balance_Connection_NEW.
            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True
            Timer_Scale.Start()
        Catch
            ' Any failure marks the scale as not connected and leaves the timer off, so weights
            ' must be typed in.
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the clicked line and reloads the grid and totals.
    ''' </summary>
    Private Sub DG_Details_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Reacts only to clicks on data rows in column 0.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Exit Sub

        Dim Msg, Style, Title, Response
        Msg = "Are you sure you want to Delete the Stock Entry ?" ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Title = "Confirm Delete !"    ' Define title.
        Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)
        If Response = vbYes Then    ' User chose Yes.
            ' A soft delete: the row stays in the table, flagged with the user and the time, and
            ' Load_Details and both sums skip it.
            sql = " update WholeSale_Details set delete_Flag='1',
                delete_user=@delete_user,delete_date=@delete_date  
                where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now())
            ' Column 0 is the designer's Delete button column, so the bound ID lands at index 1.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, e.RowIndex).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", MsgBoxStyle.Information, "")
            ' Reloading refreshes both the grid and the three operation totals.
            Load_Details()

            ' Puts the special-cased shop's defaults back after the reload.
            If Configuration.ConfigurationManager.AppSettings.Get("Name") = "Harbor Crest Jewelry" Then
                CB_Stock_Type.Text = "18K"
                T_Loss.Text = "2"
            End If
        End If
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' A payment with no description is labelled "Payment", and one with no weight gets 0 g so
        ' it passes the weight check.
        If RB_Payment.Checked And T_Description.Text = "" Then
            T_Description.Text = "Payment"
        End If
        If RB_Payment.Checked And (T_Weight.Text = "" Or T_Weight_995.Text = "") Then
            T_Weight.Text = "0"
        End If
        ' Checks run in order and stop at the first one that fails. The blank-carat branch only
        ' writes "0" on that click, so the user has to press Add again to store the line.
        If CB_Stock_Type.Text = "" And T_Weight.Text <> "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Carat.Text = "" Then
            T_Carat.Text = "0"
        ElseIf (T_Weight.Text = "" Or T_Weight_995.Text = "") And CB_Stock_Type.Text <> "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Labor.Text = "" And T_Total_Money.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", MsgBoxStyle.Information, "")
        ElseIf C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory", MsgBoxStyle.Information, "")
        Else
            If CB_Stock_Type.Text = "" Then
                ' A line with no stock type and no weight is saved as "Other".
                CB_Stock_Type.Text = "Other"
            End If
            Dim DR_CR As String
            If RB_Sales.Checked Then
                DR_CR = "Sales"
            ElseIf RB_Return.Checked Then
                DR_CR = "Returns"
            ElseIf RB_Payment.Checked Then
                DR_CR = "Payment"
            End If

            ' Blank numeric fields become "0" so that the CDbl calls in the sign handling below
            ' cannot fail on them.
            If T_Gold_Factor.Text = "" Then
                T_Gold_Factor.Text = "0"
            End If
            If T_Loss.Text = "" Then
                T_Loss.Text = "0"
            End If
            If T_Unit_Price.Text = "" Then
                T_Unit_Price.Text = "0"
            End If
            If T_Labor.Text = "" Then
                T_Labor.Text = "0"
            End If
            If T_Weight.Text = "" Then
                T_Weight.Text = "0"
            End If
            If T_Weight_995.Text = "" Then
                T_Weight_995.Text = "0"
            End If
            If T_Alloy_Price.Text = "" Then
                T_Alloy_Price.Text = "0"
            End If
            If T_Alloy_Weight.Text = "" Then
                T_Alloy_Weight.Text = "0"
            End If
            ' When Check_Weight left no total, a non-zero unit price is used as the line total.
            If T_Total_Money.Text = "" And T_Unit_Price.Text <> "" And T_Unit_Price.Text <> "0" Then
                T_Total_Money.Text = T_Unit_Price.Text
            End If

            sql = "Insert into WholeSale_Details (Alloy_Type,Alloy_Weight,Alloy_Price,Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,
            WS_ID,Entry_Date,Value_Date,C_ID,Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor,
Delete_Flag,Transaction_Type,Gold_Factor,Loss,Carat, Unit_Price,Weight_995_Silver) 
            Values (@Alloy_Type,@Alloy_Weight,@Alloy_Price, @Warehouse,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,
            @WS_ID,@Entry_Date,@Value_Date,@C_ID,@Description,@Stock_Type,@Weight,@Weight_995,@Labor,
                @Total_Labor,@Delete_Flag,@Transaction_Type,@Gold_Factor,@Loss,@Carat, @Unit_Price,@Weight_995_Silver)
            "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Shift_ID", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            ' "0" means not yet linked. Button1_Click later replaces it with the header id.
            cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Value_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            cmd.Parameters.Add("@Alloy_Type", SqlDbType.NVarChar).Value = T_Alloy.Text
            cmd.Parameters.Add("@Alloy_Weight", SqlDbType.NVarChar).Value = T_Alloy_Weight.Text
            cmd.Parameters.Add("@Alloy_Price", SqlDbType.NVarChar).Value = T_Alloy_Price.Text

            ' Returns and payments are stored with every amount negated. For example, a 10 g 18K
            ' return is stored as Weight −10 and Weight_995 −7.5, so plain sums net against sales.
            If DR_CR = "Returns" Or DR_CR = "Payment" Then
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight.Text) * -1)
                cmd.Parameters.Add("@Weight_995_Silver", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight_995_Silver.Text) * -1)
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight_995.Text) * -1)
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Labor.Text) * -1)
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Total_Money.Text) * -1)
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = CStr(CDbl(T_Carat.Text) * -1)
                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(CDbl(T_Unit_Price.Text) * -1)
            Else
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
                cmd.Parameters.Add("@Weight_995_Silver", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight_995_Silver.Text))
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight_995.Text))
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = T_Labor.Text
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = T_Total_Money.Text
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = T_Unit_Price.Text
            End If
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Transaction_Type", SqlDbType.NVarChar).Value = DR_CR
            cmd.Parameters.Add("@Gold_Factor", SqlDbType.NVarChar).Value = T_Gold_Factor.Text
            cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The reload refreshes the totals before the inputs are cleared. Each Clear fires a
            ' TextChanged and reruns Check_Weight. Loss, factor and alloy price or weight are not
            ' cleared, so they carry over to the next line.
            Load_Details()
            CB_Stock_Type.Text = ""
            T_Description.Clear()
            T_Labor.Clear()
            T_Carat.Clear()
            T_Unit_Price.Clear()
            T_Total_Money.Clear()
            T_Weight.Clear()
            T_Weight_995.Clear()
            T_Weight_995_Silver.Clear()
            T_Total_Labor.Clear()
            T_Alloy.Clear()
            CB_Stock_Type.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Lists the session's lines that are not deleted, in insert order, and then shows their signed
    ''' sums as the operation totals.
    ''' </summary>
    Sub Load_Details()
        sql = " Select ID, Transaction_Type,Description,Stock_Type,Gold_Factor,Weight,Loss,Weight_995,
            Labor,Carat, Unit_Price,Total_Labor, 
                    Alloy_Type,Alloy_Weight,Alloy_Price,Weight_995_Silver From WholeSale_Details  
            where delete_Flag='0' and entry_Date=@Entry_Date order by id asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        adp = New SqlDataAdapter(cmd)
        ' Clear drops the rows but keeps the columns.
        dt_Details.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Details)
        con.Close()
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(dt_Details)
        ' ID is hidden but stays in the grid, because the delete handler and FormClosing read it.
        DG.Columns("ID").Visible = False
        If hide_alloy_from_Grid = "1" Then
            DG.Columns("Alloy_Type").Visible = False
            DG.Columns("Alloy_Weight").Visible = False
            DG.Columns("Alloy_Price").Visible = False
        End If
        Try
            ' These sums include the negative return and payment rows, so the totals are net
            ' figures.
            sql = "Select Sum(Weight_995), Sum(Total_Labor),Sum(Weight_995_Silver) From WholeSale_Details 
            where delete_Flag='0' and entry_Date=@Entry_Date "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            adp = New SqlDataAdapter(cmd)
            Dim DT_Sum_Operation As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Sum_Operation)
            con.Close()
            ' With no lines left the sums are NULL and the totals are shown as 0.
            If DT_Sum_Operation.Rows.Count > 0 Then
                T_Total_Operation_Gold.Text = If(DT_Sum_Operation.Rows(0).IsNull(0), "0", CStr(DT_Sum_Operation.Rows(0).ItemArray(0)))
                T_Total_Operation_Labor.Text = If(DT_Sum_Operation.Rows(0).IsNull(1), "0", CStr(DT_Sum_Operation.Rows(0).ItemArray(1)))
                T_Total_Operation_Silver.Text = If(DT_Sum_Operation.Rows(0).IsNull(2), "0", CStr(DT_Sum_Operation.Rows(0).ItemArray(2)))
            End If

        Catch
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click
        ' Tags the lookup with this form's receiver key before showing it.
        Frm_LookUp.Receiver = "Client Buy Gold WholeSale3"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Only an unsaved form asks for confirmation. Answering yes soft-deletes the lines already
    ''' stored, and answering no cancels the close.
    ''' </summary>
    Private Sub Frm_Operations_Gold_WholeSale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not Save_Flag = 1 Then
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton",
                              MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' The loop stops one short of RowCount, so the grid's last row is not treated as a
                ' stored line.
                If Save_Flag = 0 And DG.RowCount <> 1 Then
                    Dim i As Integer = 0
                    Do
                        sql = " update WholeSale_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now())
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        i += 1
                    Loop Until i = DG.RowCount - 1
                End If
            Else
                ' Answering No keeps the form open with all of its lines intact.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Frm_Operations_WholeSale3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stops polling before releasing the scale port, so no tick reads from a closed port.
        Timer_Scale.Stop()
        If comPort1 IsNot Nothing Then
            comPort1.Close()
        End If
    End Sub

End Class
