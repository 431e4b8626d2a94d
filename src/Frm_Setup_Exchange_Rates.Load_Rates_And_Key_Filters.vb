' Loads the latest exchange and metal rates into a settings form and limits several rate boxes to
' decimal input. On load, the form applies language and layout settings, builds its connection
' from the first app setting and copies the gold uplift and downlift. It then labels the
' secondary-currency fields, hiding them when that feature is off, and calls load_Rates.
' load_Rates reads Exchange_Rates newest first, binds the result to DG1 and copies each cell of
' the grid's first row into its text box by column position. The KeyPress handlers share one
' filter that accepts digits, backspace and a single decimal point per box.
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Exchange_Rates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the form, as B_Close_Click below does.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Frm_Setup_Exchange_Rate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover texts are applied first, before any rate data is read.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key, so reordering the config entries changes which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Copies the ounce selling uplift and buying downlift from Frm_Main into the form's
        ' fields.
        Uplift = Frm_Main.Gold_Ounce_Selling_Uplift
        Downlift = Frm_Main.Gold_Ounce_Buying_Downlift
        L_Gold_Price_Per_Gram.Text = "Gold Price Per Gram Purity: " + Frm_Main.Sales_Price_Gram_Purity
        L_Secondary_Buying.Text = Frm_Main.Secondary_Currency_Label + " => " + Frm_Main.Main_Currency_Label + " Buying".ToUpper
        L_Secondary_Selling.Text = Frm_Main.Secondary_Currency_Label + " => " + Frm_Main.Main_Currency_Label + " Selling".ToUpper

        ' Any value other than "1" hides both secondary-currency boxes and their labels, yet
        ' load_Rates still fills those boxes.
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            Me.T_LBP_Buying.Visible = False
            Me.T_LBP_Selling.Visible = False
            Me.L_Secondary_Buying.Visible = False
            Me.L_Secondary_Selling.Visible = False
        End If

        ' Rates are loaded last because load_Rates uses con, which must already have its
        ' connection string set above.
        load_Rates()
    End Sub

    ''' <summary>
    ''' Reads every Exchange_Rates row ordered by id descending, so row 0 of DG1 is the newest
    ''' entry, and copies that row into the text boxes. The cell indexes follow the column order of
    ''' the SELECT list, so adding, removing or reordering a column there must be matched in every
    ''' DG1.Item call below. If the table has no rows, there is no row 0 and the first Item call
    ''' fails.
    ''' </summary>
    Public Sub load_Rates()

        sql = " select LBP_RATE_SELL,LBP_RATE_BUY, EUR_RATE_SELL,EUR_RATE_BUY, Gold_Buying_18K_Real, Gold_Buying_21K_Real,Gold_Buying_14K_Real,Gold_Buying_24K_Real,Gold_Buying_22K_Real, Gold_Buying_18K, Gold_Buying_21K,Gold_Buying_14K,Gold_Buying_24K,Gold_Buying_22K, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K, Gold_Selling_24K, Gold_Selling_22K, Ounce,
        Silver_925_Buying,Silver_925_Selling,Silver_Ounce
        ,Gold_Buying_9K_Real,Gold_Buying_9K,Gold_Selling_9K,Platinum_Ounce,Platinum_Buying,Platinum_Selling
        from Exchange_Rates order by id desc"

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The reads below go through the grid cells, not dt, so this binding must happen before
        ' them.
        DG1.DataSource = dt

        ' Columns 0 and 1 are LBP_RATE_SELL and LBP_RATE_BUY, so selling is read before buying.
        T_LBP_Selling.Text = (DG1.Item(0, 0).Value).ToString()
        T_LBP_Buying.Text = (DG1.Item(1, 0).Value).ToString()

        T_EUR_Selling.Text = (DG1.Item(2, 0).Value).ToString()
        T_EUR_Buying.Text = (DG1.Item(3, 0).Value).ToString()

        ' Indexes 4 to 8 are the _Real buying columns, in the SELECT order 18K, 21K, 14K, 24K, 22K
        ' rather than by karat.
        T_Buying_18K_Real.Text = (DG1.Item(4, 0).Value).ToString()
        T_Buying_21K_Real.Text = (DG1.Item(5, 0).Value).ToString()
        T_Buying_14K_Real.Text = (DG1.Item(6, 0).Value).ToString()
        T_Buying_24K_Real.Text = (DG1.Item(7, 0).Value).ToString()
        T_Buying_22K_Real.Text = (DG1.Item(8, 0).Value).ToString()

        ' Indexes 9 to 13 are the plain buying columns and 14 to 18 the selling columns, both in
        ' the same karat order as above.
        T_Buying_18K.Text = (DG1.Item(9, 0).Value).ToString()
        T_Buying_21K.Text = (DG1.Item(10, 0).Value).ToString()
        T_Buying_14K.Text = (DG1.Item(11, 0).Value).ToString()
        T_Buying_24K.Text = (DG1.Item(12, 0).Value).ToString()
        T_Buying_22K.Text = (DG1.Item(13, 0).Value).ToString()

        T_Selling_18K.Text = (DG1.Item(14, 0).Value).ToString()
        T_Selling_21K.Text = (DG1.Item(15, 0).Value).ToString()
        T_Selling_14K.Text = (DG1.Item(16, 0).Value).ToString()
        T_Selling_24K.Text = (DG1.Item(17, 0).Value).ToString()
        T_Selling_22K.Text = (DG1.Item(18, 0).Value).ToString()

        ' Index 19 is the Ounce column, shown as the gold ounce price.
        T_Gold_Ounce_Price.Text = (DG1.Item(19, 0).Value).ToString()

        T_Silver_925_Buying.Text = (DG1.Item(20, 0).Value).ToString()
        T_Silver_925_Selling.Text = (DG1.Item(21, 0).Value).ToString()
        T_Silver_Ounce_Price.Text = (DG1.Item(22, 0).Value).ToString()

        ' The 9K columns come after the silver ones in the SELECT, at indexes 23 to 25.
        T_Buying_9K_Real.Text = (DG1.Item(23, 0).Value).ToString()
        T_Buying_9K.Text = (DG1.Item(24, 0).Value).ToString()
        T_Selling_9K.Text = (DG1.Item(25, 0).Value).ToString()

        T_Platinum_Ounce_Price.Text = (DG1.Item(26, 0).Value).ToString()
        ' Platinum_Buying is index 27 and Platinum_Selling is 28; these lines are written selling
        ' first, but each index matches its column.
        T_Platinum_Selling_Price.Text = (DG1.Item(28, 0).Value).ToString()
        T_Platinum_Buying_Price.Text = (DG1.Item(27, 0).Value).ToString()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to T_LBP_Selling. Key codes 8 and 46 are
    ''' backspace and '.', and any other non-numeric key is swallowed by setting Handled. For
    ''' example, with text "12.5", typing '.' finds a dot at index 2 and is refused, while typing
    ''' '7' passes.
    ''' </summary>
    Private Sub T_USD_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_LBP_Selling.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_LBP_Selling.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Attached to T_LBP_Buying; it runs the same filter against that box's own text.
    ''' </summary>
    Private Sub T_EURO_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_LBP_Buying.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_LBP_Buying.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The dot check looks only at the current text, so a '.' typed over a selection holding the
    ''' box's only dot is still refused.
    ''' </summary>
    Private Sub T_EUR_Selling_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_EUR_Selling.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_EUR_Selling.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_EUR_Buying_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_EUR_Buying.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_EUR_Buying.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The 18K, 21K and 14K selling boxes get this filter; the 24K, 22K and 9K selling boxes have
    ''' no KeyPress handler in this file.
    ''' </summary>
    Private Sub T_Selling_18K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Selling_18K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_18K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_21K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Selling_21K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_21K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_14K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Selling_14K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_14K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Named for 18K buying but attached to T_Buying_18K_Real; the 21K and 14K handlers below
    ''' likewise filter the _Real boxes.
    ''' </summary>
    Private Sub T_Buying_18K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Buying_18K_Real.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Buying_18K_Real.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Buying_21K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Buying_21K_Real.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Buying_21K_Real.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Buying_14K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Buying_14K_Real.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Buying_14K_Real.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Closes the form, like Button4_Click.
    ''' </summary>
    Private Sub B_Close_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()

    End Sub

    ''' <summary>
    ''' The gold ounce box uses the same single-dot numeric filter; the silver and platinum ounce
    ''' boxes have no handler here.
    ''' </summary>
    Private Sub T_Gold_Ounce_Price_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Gold_Ounce_Price.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Gold_Ounce_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

End Class
