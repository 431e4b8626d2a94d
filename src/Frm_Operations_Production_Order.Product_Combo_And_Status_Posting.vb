' Gives the production order form its product picker, keystroke filters and order-tracking
' posting. Typing in the product filter fills the form-level DG_Temp grid with distinct inventory
' descriptions, then copies them into CB_Product. CB_Product's owner-drawn items show a tooltip
' for the highlighted entry. Posting status reads the order's Tracking_Details row over con and
' writes it to the same table over con2, either inserting or updating. It then flags the row as
' posted over con and calls Send_Notification to email or text a tracking link. The sql, cmd, adp
' and connection fields are shared, so each step opens and closes its connection around one
' command.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Net.NetworkInformation
Imports System.ServiceProcess
Imports System.Windows
Imports Microsoft.VisualBasic.Devices
Imports Seagull.BarTender.Print
Imports System.IO

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rejecting the apostrophe (character code 39) keeps it out of the text. Pressing Enter (code
    ''' 13) runs the same search as the Search button.
    ''' </summary>
    Private Sub T_SO_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SO_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If (Asc(e.KeyChar) = Keys.Enter) Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Applies the same apostrophe block and Enter-to-search behaviour as the sales-order reference
    ''' box.
    ''' </summary>
    Private Sub T_Inv_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Inv_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If (Asc(e.KeyChar) = Keys.Enter) Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Product_Filter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Product_Filter.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke in the filter rebuilds the product list, so the combo always matches the
    ''' current filter text.
    ''' </summary>
    Private Sub T_Product_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_Product_Filter.TextChanged
        Load_Product_Name()
    End Sub
    Public Sub Load_Product_Name()
        Try
            If CT_ID = "" Then
                sql = " select distinct Description FROM Inventory where  Description like '%' + @Filter + '%' order by description Asc "
            Else
                sql = " select distinct Description FROM Inventory where Ct_ID=@CT_ID and Description like '%' + @Filter + '%' order by description Asc "
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
            cmd.Parameters.AddWithValue("@Filter", T_Product_Filter.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
        Catch
            con.Close()
            DG_Temp.DataSource = Nothing

        End Try
        ' The combo is emptied before refilling, so old entries never survive a new filter.
        CB_Product.Items.Clear()
        Try
            Dim i As Integer = 0
            ' This is a Do…Loop Until, so the first row is read before the count is checked. With
            ' zero rows, reading row 0 throws, the empty Catch swallows it, and the list stays
            ' empty.
            Do
                CB_Product.Items.Add(DG_Temp.Item(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Hides the tooltip that OnDrawItem may have left showing once the list closes.
    ''' </summary>
    Private Sub CB_Product_DropDownClosed(sender As Object, e As EventArgs) Handles CB_Product.DropDownClosed

        If TypeOf (sender) Is Windows.Forms.Control Then
            ToolTip1.Hide(CType(sender, Windows.Forms.Control))
        End If

    End Sub

    Private Sub CB_Product_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Product.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' A picked product is mirrored into the description box; TextChanged below does the same for
    ''' typed text.
    ''' </summary>
    Private Sub CB_Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product.SelectedIndexChanged

        T_Description.Text = CB_Product.Text

    End Sub

    ''' <summary>
    ''' Draws each combo item by hand. Drawing the text with the item's own fore colour and bounds
    ''' keeps the normal and highlighted look.
    ''' </summary>
    Private Sub OnDrawItem(sender As Object, e As DrawItemEventArgs) Handles CB_Product.DrawItem

        If TypeOf (sender) Is ComboBox AndAlso e.Index >= 0 Then
            Dim combo As ComboBox = CType(sender, ComboBox)

            Dim Text As String = combo.GetItemText(combo.Items(e.Index))

            e.DrawBackground()

            Using br As SolidBrush = New SolidBrush(e.ForeColor)
                e.Graphics.DrawString(Text, e.Font, br, e.Bounds)
            End Using

            ' Only the highlighted item gets a tooltip, placed at the bottom-right corner of its
            ' bounds, so long names can be read in full.
            If ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
                ToolTip1.Show(Text, combo, e.Bounds.Right, e.Bounds.Bottom)
            Else
                ToolTip1.Hide(combo)
            End If

            e.DrawFocusRectangle()
        End If


    End Sub

    Private Sub CB_Product_Detail_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Product_Detail_Type.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Product_TextChanged(sender As Object, e As EventArgs) Handles CB_Product.TextChanged
        T_Description.Text = CB_Product.Text
    End Sub
    ''' <summary>
    ''' Saves the order details on close only when PO_ID is set. Any save error is ignored so that
    ''' the close still goes ahead.
    ''' </summary>
    Private Sub Frm_Operations_Production_Order_FormClosing(sender As Object, e As FormClosingEventArgs)
        Try
            If PO_ID <> "" Then
                Update_PO_Details()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Accepts digits, Backspace (code 8) and the period (code 46). A second period is refused when
    ''' the text already has one, so "12.5" can be typed but "12.5." cannot.
    ''' </summary>
    Private Sub T_Gold_Ounce_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Gold_Ounce.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Gold_Ounce.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Barcode_Prefix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode_Prefix.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' When Images_Location is anything other than "DB", Directory is opened through the shell and
    ''' failures are ignored. Otherwise the enlarge popup is shown, with its receiver set first so
    ''' it knows which form called it.
    ''' </summary>
    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        If Frm_Main.Images_Location <> "DB" Then
            Try
                Process.Start(Directory)
            Catch
            End Try
        Else
            Frm_Popup_Enlarge_Image.receiver = "Production"
            Frm_Popup_Enlarge_Image.Show()
        End If
    End Sub

    Private Sub CB_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_Category.TextChanged
        Fetch_Category()
    End Sub

    ''' <summary>
    ''' The checkbox state becomes "1" or "0" for the chosen flag column.
    ''' </summary>
    Private Sub B_Update_Status_Online_Click(sender As Object, e As EventArgs) Handles B_Update_Status_Online.Click
        Dim Post_Status As String
        If CB_Status_Online.Checked = True Then
            Post_Status = "1"
        Else
            Post_Status = "0"
        End If
        Dim ORDER_DESCRIPTION As String = CB_Product.Text
        ' Row_Num picks which flag column is set, always Status(Row_Num + 1)_Flag: Row_Num 2
        ' updates Status3_Flag. Each branch also rewrites the description and expected end date.
        ' The row key is "PO-" plus the typed number and the shop name, so number 105 matches
        ' "PO-105".
        If Row_Num = 0 Then
            sql = " Update Tracking_Details set Status1_Flag=@Flag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number='PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 1 Then
            sql = " Update Tracking_Details set Status2_Flag=@Flag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number='PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 2 Then
            sql = " Update Tracking_Details set Status3_Flag=@Flag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number='PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 3 Then
            sql = " Update Tracking_Details set Status4_Flag=@Flag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number= 'PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 4 Then
            sql = " Update Tracking_Details set Status5_Flag=@Flag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number= 'PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Flag", Post_Status)
        cmd.Parameters.AddWithValue("@Order_Description", ORDER_DESCRIPTION)
        cmd.Parameters.AddWithValue("@Expected_End_Date", DTP_Expected_Delivery_Date.Text)
        cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
        cmd.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Reloading the grid shows the new flag, and the checkbox is hidden until another status
        ' row is chosen.
        Load_Local_Status_Grid()
        CB_Status_Online.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the order's tracking row from the con side to the con2 side, then marks it posted.
    ''' The first read is the source, and the later writes use dt.Rows(0), so a matching row must
    ''' exist there.
    ''' </summary>
    Private Sub B_Post_Status_Click(sender As Object, e As EventArgs) Handles B_Post_Status.Click
        sql = " Select Shop_Name, Order_Number, Start_Date, Expected_End_Date, Order_Description, Status1, 
            Status1_Flag, Status2, Status2_Flag, Status3, Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag
             From Tracking_Details Where Order_Number= 'PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
        cmd.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        ' This second read, over con2, only decides whether to update the existing row or insert a
        ' new one.
        sql = "Select  Shop_Name, Order_Number, Start_Date, Expected_End_Date, Order_Description, 
            Status1, Status1_Flag, 
            Status2, Status2_Flag, 
            Status3, Status3_Flag, 
            Status4, Status4_Flag, 
            Status5, Status5_Flag
             From Tracking_Details Where Order_Number= 'PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        cmd2 = New SqlCommand(sql, con2)
        cmd2.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
        cmd2.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
        adp2 = New SqlDataAdapter(cmd2)
        Dim dt2 As New DataTable
        con2.Open()
        adp2.SelectCommand.ExecuteNonQuery()
        adp2.Fill(dt2)
        con2.Close()


        ' An existing row keeps its start date and status names; only the dates, description and
        ' five flags are overwritten from the source row.
        If dt2.Rows.Count > 0 Then 'update
            sql = " Update  Tracking_Details Set
                Expected_End_Date =@Expected_End_Date , 
                Order_Description =@Order_Description , 
                Status1_Flag=@Status1_Flag ,  
                Status2_Flag=@Status2_Flag ,  
                Status3_Flag=@Status3_Flag , 
                Status4_Flag=@Status4_Flag , 
                Status5_Flag=@Status5_Flag 
                    Where Order_Number ='PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
            cmd2 = New SqlCommand(sql, con2)
            cmd2.Parameters.AddWithValue("@Expected_End_Date", dt.Rows(0).Item("Expected_End_Date").ToString)
            cmd2.Parameters.AddWithValue("@Order_Description", dt.Rows(0).Item("Order_Description").ToString)
            cmd2.Parameters.AddWithValue("@Status1_Flag", dt.Rows(0).Item("Status1_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status2_Flag", dt.Rows(0).Item("Status2_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status3_Flag", dt.Rows(0).Item("Status3_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status4_Flag", dt.Rows(0).Item("Status4_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status5_Flag", dt.Rows(0).Item("Status5_Flag").ToString)
            cmd2.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
            cmd2.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
            Try
                con2.Open()
                cmd2.ExecuteNonQuery()
            Finally
                con2.Close()
            End Try
            ' A notification goes out on both the update and the insert path, using whatever
            ' notification boxes are ticked.
            Send_Notification()

            'update post status
            Post_Status = "1"
            P_RED_GREEN.BackColor = Drawing.Color.ForestGreen
        Else 'Insert
            ' A missing row is created with all fifteen columns copied from the source row.
            sql = " insert into   Tracking_Details (Shop_Name, Order_Number, Start_Date, Expected_End_Date,
                    Order_Description, Status1, 
            Status1_Flag, Status2, Status2_Flag, Status3, Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag)
                values (@Shop_Name ,
                @Order_Number ,
                @Start_Date ,
                @Expected_End_Date ,
                @Order_Description ,
                @Status1 ,
                @Status1_Flag ,
                @Status2 ,
                @Status2_Flag ,
                @Status3 ,
                @Status3_Flag ,
                @Status4 ,
                @Status4_Flag ,
                @Status5 ,
                @Status5_Flag               
)
            "
            cmd2 = New SqlCommand(sql, con2)
            ' The column list doubles as the parameter names, so each @Name takes the same-named
            ' value from dt, as a string.
            For Each Column_Name As String In {"Shop_Name", "Order_Number", "Start_Date", "Expected_End_Date", "Order_Description",
                                               "Status1", "Status1_Flag", "Status2", "Status2_Flag", "Status3", "Status3_Flag",
                                               "Status4", "Status4_Flag", "Status5", "Status5_Flag"}
                cmd2.Parameters.AddWithValue("@" & Column_Name, dt.Rows(0).Item(Column_Name).ToString)
            Next
            Try
                con2.Open()
                cmd2.ExecuteNonQuery()
            Finally
                con2.Close()
            End Try

            'Update post status
            Post_Status = "1"
            P_RED_GREEN.BackColor = Drawing.Color.ForestGreen

            Send_Notification()
        End If
        ' After the copy, the source row is flagged with Post_Status '1' over con, the same
        ' connection it was read from.
        sql = " Update  Tracking_Details Set
               Post_Status='1'
                    Where Order_Number ='PO-' + @PO_Number
            and Shop_Name= @Shop_Name "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
        cmd.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Posted Successfully")

    End Sub
    ''' <summary>
    ''' Builds a tracking link keyed by shop name and "PO-" plus the order number. It is sent by
    ''' email and/or SMS according to the two checkboxes, which are then both cleared so a later
    ''' call sends nothing unless they are ticked again.
    ''' </summary>
    Sub Send_Notification()

        'Generate Tracking URL
        MyURLLINK = "http://shipstatus.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(If(Frm_Main.Business_Name, "")) & "&Order_Number=PO-" & Uri.EscapeDataString(T_PO_Number.Text)
        ' If shortening fails, the full URL is kept, so a link is always sent. The shop name and
        ' number are URL-encoded.
        Try
            MyURLLINK = Cls_Other_Functions.ShrinkURL(MyURLLINK)
        Catch
            MyURLLINK = "http://shipstatus.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(If(Frm_Main.Business_Name, "")) & "&Order_Number=PO-" & Uri.EscapeDataString(T_PO_Number.Text)
        End Try
        'Send Notification
        If CB_Email_Notification.Checked = True Then
            'Send Email
            Dim Email_Subject As String = Frm_Main.Soft_Name & " - Production Order Tracking"
            Dim Email_Body As String = "Dear " & T_Client_Name.Text & ",

Click on the below link to track your Production order

" & MyURLLINK & "

Best Regards,

" & Frm_Main.Business_Name & "




       Powered by BrimeLia www.brimelia.example +10005550100"
            ' The email goes to the form's Email value, and its body contains the client name, the
            ' link and the business name.
            C_Send_Email.Fn_Send_Email_No_Attachment("1", Email_Subject, Email_Body, Email)
        End If
        If CB_SMS_Notification.Checked = True Then

            Dim res As String
            ' The SMS text is the email greeting and link without the signature.
            Message_Body = "Dear " & T_Client_Name.Text & ",

Click on the below link to track your Production order

" & MyURLLINK

            ' The routing depends on Mobile's length. "03123456" drops its leading 0 and becomes
            ' "9613123456". Any other 8-character number gets "961" in front, so "71123456"
            ' becomes "96171123456". Longer numbers go unchanged through the international sender,
            ' and shorter ones send nothing.
            If (Mobile.StartsWith("03") And Mobile.Length = 8) Then 'for lebanese numbers
                Mobile = "961" & Mobile.Substring(1, 7)
                res = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, Message_Body, Frm_Main.Sender_ID)
            ElseIf Mobile.Length = 8 Then 'Lebanese 
                ' Mobile is overwritten here, so a later call sees the longer, prefixed number and
                ' takes the international branch.
                Mobile = "961" & Mobile
                res = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, Message_Body, Frm_Main.Sender_ID)
            ElseIf Mobile.Length > 8 Then   'international
                Mobile = Mobile
                res = Cls_Send_SMS_Broadnet.FnSendSMSType_International("0", Mobile, Message_Body, Frm_Main.Sender_ID)
            Else
                'Not correct  
            End If

        End If

        ' Clearing the checkboxes means each posting needs the notification choices to be ticked
        ' again.
        CB_Email_Notification.Checked = False
        CB_SMS_Notification.Checked = False
    End Sub
End Class
