''' <summary>
''' Lets the user pick a color and size for a quotation item. The lists come from Setup_Color and
''' Setup_Size, pre-selected with the quotation order form's current values. Proceed writes the
''' choices back to that form and continues its order flow.
''' </summary>
Public Class Frm_Operations_Quotation_Color_Size_Popup
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Private Sub Frm_Operations_Quotation_Color_Size_Popup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Item(0)

        ' Same fill pattern as elsewhere: the loop stops at DG.Rows.Count - 1, so the final grid
        ' row is skipped, and errors end the fill silently.
        CB_Color.Items.Clear()
        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt8 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt8)
        con.Close()
        DG.DataSource = dt8
        Try
            Dim Counter1 As Integer
            Counter1 = 0
            Do
                CB_Color.Items.Add(DG.Item(0, Counter1).Value.ToString)
                Counter1 = Counter1 + 1
            Loop Until Counter1 = DG.Rows.Count - 1
        Catch
        End Try
        ' Pre-selects the color already held by the quotation order form, so reopening the popup
        ' shows the earlier choice.
        CB_Color.Text = Frm_Operations_Quotation_Order.Inventory_Color
        CB_Size.Items.Clear()
        sql = " select Item_Size FROM Setup_Size  Order by Item_Size asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt9 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt9)
        con.Close()
        DG.DataSource = dt9
        Try
            Dim Counter1 As Integer
            Counter1 = 0
            Do
                CB_Size.Items.Add(DG.Item(0, Counter1).Value.ToString)
                Counter1 = Counter1 + 1
            Loop Until Counter1 = DG.Rows.Count - 1
        Catch
        End Try
        CB_Size.Text = Frm_Operations_Quotation_Order.Inventory_Size

    End Sub
    ''' <summary>
    ''' Size and color must be written back before calling Proceed_With_Jewelry_Order, since that
    ''' method reads them from the order form. Closing comes last.
    ''' </summary>
    Private Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click

        Frm_Operations_Quotation_Order.Inventory_Size = CB_Size.Text
        Frm_Operations_Quotation_Order.Inventory_Color = CB_Color.Text
        Frm_Operations_Quotation_Order.Proceed_With_Jewelry_Order()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing anything back, so the order form keeps its previous size and color
    ''' and does not proceed.
    ''' </summary>
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
End Class
