' Drives a special-order form in which product rows are picked from grids and their figures are
' shown in grouped text boxes. On load it applies language and layout, builds the connection,
' clears the shared SMS and directory fields, fills the product list and hides the details tab.
' Clicking a product row brings that tab back, sets P_ID and NOT_NEW, and loads the product.
' Clicking a detail row copies its cost columns into text boxes and shows the one supplier tab
' that matches its type. Key handlers keep apostrophes out of text fields and limit the quantity
' box to digits.
Imports System.Configuration
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Language and layout are applied before any data is loaded.
    ''' </summary>
    Private Sub Frm_Operations_Special_Order_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        ' The connection string is the first appSettings entry, taken by index rather than by key,
        ' so the entry order in the config file matters. The connection must exist before
        ' load_drop_down_lists, which opens it.
        con = New SqlConnection With {
            .ConnectionString = ConfigurationManager.AppSettings.Get(0)
        }
        Store_Directory = ""

        SMS_BODY = ""
        SMS_Total = ""

        ' Both loads run after the connection is built, so their queries have a connection to use.
        Call load_drop_down_lists()
        Call Load_Pending_Products()

        ' The details tab stays hidden until a product row is clicked, and
        ' DG_Products_CellContentClick adds it back.
        TC_Production.Controls.Remove(TP_Details)

        ' "0" marks the form as being on a new product. The product-row click sets it to "1".
        NOT_NEW = "0"
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) _
    Handles DG_Product_Details.CellContentClick
        ' A click on the grid's last row does nothing, and every other row fills the detail boxes.
        If DG_Product_Details.SelectedRows(0).Index = DG_Product_Details.RowCount - 1 Then 'were in the last row 
        Else
            ' S_ID comes from column 3 and PD_ID from column 1, so the grid's columns must keep
            ' this order.
            S_ID = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            ' The cost columns start at index 8 and run in fixed blocks: gold 8–14, diamonds
            ' 15–22, color stones 23–30, other 31–36 and black diamonds 37–44. For example,
            ' T_BD_Supplier_Gold reads column 8 + 36 = 44.
            Dim Cell_I = 8

            T_G_18K.Text = DG_Product_Details.Item(Cell_I + 0, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_G_Loss.Text = DG_Product_Details.Item(Cell_I + 1, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_G_24K.Text = DG_Product_Details.Item(Cell_I + 2, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_G_Labor.Text = DG_Product_Details.Item(Cell_I + 3, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_G_Total.Text = DG_Product_Details.Item(Cell_I + 4, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_G_Supplier_USD.Text = DG_Product_Details.Item(Cell_I + 5, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_G_Supplier_Gold.Text = DG_Product_Details.Item(Cell_I + 6, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            T_D_Ct.Text = DG_Product_Details.Item(Cell_I + 7, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_D_Price_CT.Text = DG_Product_Details.Item(Cell_I + 8, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_D_Price.Text = DG_Product_Details.Item(Cell_I + 9, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_D_Stones.Text = DG_Product_Details.Item(Cell_I + 10, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_D_Setting.Text = DG_Product_Details.Item(Cell_I + 11, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_D_Total.Text = DG_Product_Details.Item(Cell_I + 12, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_D_Supplier_USD.Text = DG_Product_Details.Item(Cell_I + 13, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_D_Supplier_Gold.Text = DG_Product_Details.Item(Cell_I + 14, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            T_CS_CT.Text = DG_Product_Details.Item(Cell_I + 15, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_CS_Price_CT.Text = DG_Product_Details.Item(Cell_I + 16, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_CS_Price.Text = DG_Product_Details.Item(Cell_I + 17, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_CS_Stones.Text = DG_Product_Details.Item(Cell_I + 18, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_CS_Setting.Text = DG_Product_Details.Item(Cell_I + 19, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_CS_Total.Text = DG_Product_Details.Item(Cell_I + 20, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_CS_Supplier_USD.Text = DG_Product_Details.Item(Cell_I + 21, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_CS_Supplier_Gold.Text = DG_Product_Details.Item(Cell_I + 22, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            T_O_Pearl.Text = DG_Product_Details.Item(Cell_I + 23, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_O_Matrix.Text = DG_Product_Details.Item(Cell_I + 24, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_O_Other1.Text = DG_Product_Details.Item(Cell_I + 25, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_O_Other2.Text = DG_Product_Details.Item(Cell_I + 26, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_O_Supplier_USD.Text = DG_Product_Details.Item(Cell_I + 27, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_O_Supplier_Gold.Text = DG_Product_Details.Item(Cell_I + 28, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            T_BD_Ct.Text = DG_Product_Details.Item(Cell_I + 29, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_BD_Price_CT.Text = DG_Product_Details.Item(Cell_I + 30, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_BD_Price.Text = DG_Product_Details.Item(Cell_I + 31, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_BD_Stones.Text = DG_Product_Details.Item(Cell_I + 32, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_BD_Setting.Text = DG_Product_Details.Item(Cell_I + 33, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_BD_Total.Text = DG_Product_Details.Item(Cell_I + 34, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_BD_Supplier_USD.Text = DG_Product_Details.Item(Cell_I + 35, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            T_BD_Supplier_Gold.Text = DG_Product_Details.Item(Cell_I + 36, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            'SELECT SUPPLIER TAB COLOR
            TC_Supp.Controls.Remove(TP_Gold)
            ' All five supplier tabs are removed first, so at most one is visible after the match
            ' below.
            TC_Supp.Controls.Remove(TP_Diamonds)
            TC_Supp.Controls.Remove(TP_Color_Stone)
            TC_Supp.Controls.Remove(TP_Other)
            TC_Supp.Controls.Remove(TP_Diamonds_Black)

            ' Column 2 is matched against exact, case-sensitive type names. A value that matches
            ' none of them leaves no supplier tab shown and leaves the two Before fields with
            ' their earlier values.
            If DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString() = "Gold" Then
                TC_Supp.Controls.Add(TP_Gold)
                TC_Supp.SelectTab(TP_Gold)
                ' The Before fields hold the supplier gold and USD figures as they were when the
                ' row was opened.
                Supplier_Gold_Before = T_G_Supplier_Gold.Text
                Supplier_USD_Before = T_G_Supplier_USD.Text

            ElseIf DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString() = "Diamonds" Then
                TC_Supp.Controls.Add(TP_Diamonds)
                TC_Supp.SelectTab(TP_Diamonds)
                Supplier_Gold_Before = T_D_Supplier_Gold.Text
                Supplier_USD_Before = T_D_Supplier_USD.Text

            ElseIf DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString() = "Black Diamonds" Then
                TC_Supp.Controls.Add(TP_Diamonds_Black)
                TC_Supp.SelectTab(TP_Diamonds_Black)
                Supplier_Gold_Before = T_BD_Supplier_Gold.Text
                Supplier_USD_Before = T_BD_Supplier_USD.Text

            ElseIf DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString() = "Color Stones" Then
                TC_Supp.Controls.Add(TP_Color_Stone)
                TC_Supp.SelectTab(TP_Color_Stone)
                Supplier_Gold_Before = T_CS_Supplier_Gold.Text
                Supplier_USD_Before = T_CS_Supplier_USD.Text

            ElseIf DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString() = "Other" Then
                TC_Supp.Controls.Add(TP_Other)
                TC_Supp.SelectTab(TP_Other)
                Supplier_Gold_Before = T_O_Supplier_Gold.Text
                Supplier_USD_Before = T_O_Supplier_USD.Text

            End If

            PD_ID = DG_Product_Details.Item(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' The detail panel is shown only after every box and the supplier tab are filled.
            P_Product_Details.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills CB_Product with product names in ascending order. It loads them into a DataTable,
    ''' binds that to DG_Temp, and then copies column 0 of each grid row into the combo box.
    ''' </summary>
    Sub load_drop_down_lists()
        Try
            CB_Product.Items.Clear()

            sql = " select Product FROM Setup_Products Order by Product asc "

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Suppliers As New DataTable
            ' The connection is opened and closed around the query here, so no connection is left
            ' open after a successful load.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Suppliers)
            con.Close()
            DG_Temp.DataSource = dt_Suppliers

            ' The loop stops when ir reaches Rows.Count - 1, so the grid's last row is never
            ' added. With three products plus a trailing new row, Count is 4 and rows 0–2 are
            ' added.
            Dim ir As Integer = 0
            Try
                Do
                    CB_Product.Items.Add(DG_Temp.Item(0, ir).Value.ToString())
                    ir += 1
                Loop Until ir = DG_Temp.Rows.Count - 1
            Catch : End Try


        Catch ex As Exception
            ' Closes the connection if the failure happened after opening it, so later opens of
            ' the shared connection do not fail on an already open connection.
            If con IsNot Nothing AndAlso con.State = ConnectionState.Open Then con.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) _
    Handles T_Ref_Number.KeyPress
        ' Every keystroke is discarded, so T_Ref_Number cannot be typed into by the keyboard.
        e.Handled = True
    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) _
    Handles T_Description.KeyPress
        ' Character code 39 is the apostrophe. Blocking it keeps single quotes out of the
        ' description text, and all other keys pass through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) _
    Handles CB_Product.KeyPress
        ' The same apostrophe block applies to typing in CB_Product.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_COLOR_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_SIZE_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_QTY_Box_KeyPress(sender As Object, e As KeyPressEventArgs) _
    Handles T_QTY.KeyPress
        ' Only numeric characters and Backspace (code 8) are accepted. Char.IsNumber also passes
        ' Unicode numerals beyond 0–9.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Number_Of_Stones_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens an existing product from the product grid. It shows the details tab, records the
    ''' product's ID, and switches the buttons to edit mode.
    ''' </summary>
    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) _
    Handles DG_Products.CellContentClick
        ' A click on the grid's last row does nothing, as in the detail-row handler.
        If DG_Products.SelectedRows(0).Index = DG_Products.RowCount - 1 Then 'were in the last row 
        Else
            TC_Production.Controls.Add(TP_Details)
            TC_Production.SelectTab(TP_Details)

            ' P_ID comes from column 2, and NOT_NEW is set to "1" before the two load calls run.
            P_ID = DG_Products.Item(2, DG_Products.SelectedRows(0).Index).Value.ToString
            NOT_NEW = "1"

            Load_Product_Main()
            Load_Product_Details()

            ' The create button is hidden and the delete button shown, because the form now holds
            ' an existing product.
            B_Create_Product1.Visible = False
            B_Delete_Product.Visible = True

            P_Product.Visible = True

            'prevent edit summary
            TC_Production.Controls.Remove(TP_Summary)
        End If
    End Sub

End Class
