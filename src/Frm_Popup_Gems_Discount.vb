' Rewrites the price of one gem line item. The user types a new per-carat price, and the form
' recomputes the line total and the percentage discount against the original total. On
' confirmation it writes the discount, final price and unit price back to one of three detail
' tables. The caller must set ID and Receiver before showing the form, and the Load handler must
' run first because it builds the connection the save uses. After saving, the matching operations
' form reloads its items and hides its editing panels.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Popup_Gems_Discount
    ''' <summary>
    ''' Key of the detail row to update; if it is left Nothing, an empty string is sent as the ID
    ''' parameter.
    ''' </summary>
    Public ID As String
    Dim sql, sql2, sql3, Rest_API, Discount As String
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter
    ''' <summary>
    ''' Only "Consignment" and "Quotation" are matched; any other value, including Nothing, targets
    ''' sales orders.
    ''' </summary>
    Public Receiver As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub T_New_Price_TextChanged(sender As Object, e As EventArgs) Handles T_New_Price.TextChanged

        ' An empty or non-numeric entry is skipped because CDbl cannot convert it. The previous total and
        ' discount stay in place.
        If T_New_Price.Text = "" OrElse Not IsNumeric(T_New_Price.Text) Then
        Else

            ' The new total is carats times the typed price, so 2 carats at 450 gives 900.
            T_Total_Price_New.Text = Math.Round(CDbl(T_Total_Carats.Text) * CDbl(T_New_Price.Text), 2)
            ' The discount is the percentage drop from the original total: 1000 down to 900 gives
            ' 100 / 10 = 10. A higher new price gives a negative discount.
            Discount = Math.Round((CDbl(T_Total_Price.Text) - CDbl(T_Total_Price_New.Text)) / (0.01 * CDbl(T_Total_Price.Text)), 2)


        End If

    End Sub
    Private Sub B_Select_Click(sender As Object, e As EventArgs) Handles B_Select.Click

        If T_New_Price.Text = "" OrElse Not IsNumeric(T_New_Price.Text) Then

            Cls_Other_Functions.LocalizedMsgBox("New Price is mandatory")
            Exit Sub

        End If

        If T_Total_Price_New.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Something Went wrong. Retry again")
            Me.Close()
            Exit Sub
        End If

        Dim SAVE_AS As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", 276, "Confirm Update !")

        If SAVE_AS = MsgBoxResult.Yes Then

            ' A zero original total makes the percentage division infinite, and that text is
            ' stored as 0.
            If Discount = "∞" Then
                Discount = "0"
            End If

            If Discount = "-∞" Then
                Discount = "0"
            End If

            ' The unit price is derived back from the rounded total, so 900 over 2 carats stores
            ' 450.
            Dim U_Price As String = Math.Round(CDbl(T_Total_Price_New.Text) / CDbl(T_Total_Carats.Text), 2)

            ' "Consignment" writes to Consignment_Details, "Quotation" to Quotation_Details, every other Receiver to Order_Details.
            If Receiver = "Consignment" Then


                sql = " Update Consignment_Details set 
            Item_discount =@Item_Discount,
            Final_price=@Final_Price,
            Unit_Price= @Unit_Price,
            Modified_By=@Modified_By
                       where ID= @ID"
            ElseIf Receiver = "Quotation" Then
                sql = " Update Quotation_Details set Item_discount =@Item_Discount, Final_price=@Final_Price, Unit_Price= @Unit_Price, Modified_By=@Modified_By where ID= @ID"
            Else

                sql = " Update Order_Details set 
            Item_discount =@Item_Discount,
            Final_price=@Final_Price,
                Unit_Price= @Unit_Price,
          
            Modified_By=@Modified_By
                       where ID= @ID"

            End If
            cmd = New SqlCommand(sql, con)
            ' Discount stays Nothing if the price was never recalculated, and then an empty string
            ' is written.
            cmd.Parameters.AddWithValue("@Item_Discount", If(Discount, ""))
            cmd.Parameters.AddWithValue("@Final_Price", T_Total_Price_New.Text)
            cmd.Parameters.AddWithValue("@Unit_Price", U_Price)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", If(ID, ""))
            ' The connection is closed even when the update throws, but the exception still leaves
            ' the handler, so the calling form is not refreshed.
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            ' Repeats the Receiver test so the refreshed form matches the table just updated; only
            ' the sales form also hides its bill item button.
            If Receiver = "Consignment" Then
                Frm_Operations_Consignment_Order.Load_Order_Items()
                Frm_Operations_Consignment_Order.P_Split_Item_Discount.Visible = False
                Frm_Operations_Consignment_Order.P_Discount.Visible = False
                Frm_Operations_Consignment_Order.P_Description.Visible = False
                Frm_Operations_Consignment_Order.P_Split_Item_Discount.Visible = False
                Me.Close()
            ElseIf Receiver = "Quotation" Then
                Frm_Operations_Quotation_Order.Load_Order_Items()
                Frm_Operations_Quotation_Order.P_Split_Item_Discount.Visible = False
                Frm_Operations_Quotation_Order.P_Discount.Visible = False
                Frm_Operations_Quotation_Order.P_Description.Visible = False
                Frm_Operations_Quotation_Order.P_Split_Item_Discount.Visible = False
                Me.Close()

            Else
                Frm_Operations_Sales_Order.Load_Order_Items()
                Frm_Operations_Sales_Order.P_Split_Item_Discount.Visible = False
                Frm_Operations_Sales_Order.P_Discount.Visible = False
                Frm_Operations_Sales_Order.P_Description.Visible = False
                Frm_Operations_Sales_Order.B_BILL_ITEM.Visible = False
                Frm_Operations_Sales_Order.P_Split_Item_Discount.Visible = False
                Me.Close()

            End If

        End If

    End Sub
    Private Sub Frm_Popup_Gems_Discount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is read by position as the first application setting, not by name.
        con.ConnectionString = (ConfigurationManager.AppSettings.Get(0))

    End Sub
End Class
