' Prepares the gold purchase form when it opens and limits what users can type into its fields. On
' load it applies language and layout, builds a SQL connection from the first app setting, fills
' the source combo from Setup_Source, binds the warehouse combo to the user's permitted
' warehouses, and shows or hides controls from settings held on Frm_Main. Choosing a stock type
' then sets a calculated per-gram buying price from Frm_Main rates and purity values, alongside
' the displayed price text.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Buy_Gold
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Form Load"

    Private Sub Frm_Operations_Buy_Gold_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Save_Flag = 0
        Entry_Date = Now
        CB_Stock_Type.Text = Frm_Main.Default_Stock_Type_PO_Gold
        ' Both the mixed-case and upper-case label text count as connected, so either form
        ' triggers the scale check.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Check_Scale_Connectivity()
        End If

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The combo is disabled only when updates are "OFF" and Dynamic_Warehouse is not 1. Any
        ' other combination enables it, overriding the designer setting.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True 'Fo case if CB warehouse is disabled in form designer
        End If

        ' ++++++++++++++++++++++++++++++++++ Load the grid with sources ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        sql = " select Source FROM Setup_Source order by Source ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Source names are read back from the grid, not from dt.
        DG_Drop.DataSource = dt
        Try
            Dim r As Integer = 0
            ' The loop stops when r reaches Rows.Count - 1, which leaves out a trailing new-entry
            ' row if the grid shows one. For example, 3 sources plus that row give 4 rows, so r
            ' runs 0 to 2. Any error ends the loop through the empty Catch and keeps the items
            ' already added.
            Do
                CB_Source.Items.Add(DG_Drop.Item(0, r).Value.ToString)
                r = r + 1
            Loop Until (r = DG_Drop.Rows.Count - 1)
        Catch
        End Try

        ' ++++++++++++++++++++++++++++++++++ Load the combo warehouse with permitted warehouse names from the main form ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        Me.CB_Warehouse.DisplayMember = (Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString())
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Force_Single_Functions.Trim = "1" Then 'Temp invisible
            B_Saveandgotosalesorder.Visible = False
        End If

        ' When a source is mandatory the combo is left blank, so the user has to pick one rather
        ' than inherit the default.
        If Frm_Main.Sales_Source_Mandatory <> "1" Then
            CB_Source.Text = Frm_Main.Default_Sales_Source
        Else
            CB_Source.Text = ""
        End If
        If Frm_Main.Gold_Purchase_Auto_Checked_Receipt.Trim = "1" Then
            CB_Print.Checked = True
        Else
            CB_Print.Checked = False
        End If

        If Frm_Main.Secondary_Currency_Feature.Trim = "1" Then
            L_Buying_Price_Secondary.Visible = True
            T_Buying_Price_Secondary.Visible = True
            L_Buying_Price_Secondary.Text = "Buying Price " & Frm_Main.Secondary_Currency_Label
            L_Buying_Price_Main.Text = "Buying Price " & Frm_Main.Main_Currency_Label
        Else
            L_Buying_Price_Secondary.Visible = False
            T_Buying_Price_Secondary.Visible = False
        End If

    End Sub

#End Region

#Region "KeyPress"

    Private Sub T_Description_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Description.KeyPress
        ' Character code 39 (the apostrophe) is discarded. Every other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Remarks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Weight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Weight.KeyPress
        ' Only characters Char.IsNumber accepts, backspace (8) and period (46) get through. A
        ' second period is refused once the text already has one, so after "12.5" a further "." is
        ' dropped.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Weight.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                If T_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' All typed characters are discarded, so the stock type text cannot be edited by typing.
    ''' </summary>
    Private Sub CB_Stock_Type_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        e.Handled = True
    End Sub
#End Region

#Region "Selected Index Changed"

    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        Try
            ' Each karat divides the real rate times the configured purity by its own fixed
            ' figure. For 18K with a rate of 100 and a purity of 740, that gives 100 × 740 / 750 ≈
            ' 98.67. A stock type that matches no case leaves both values unchanged.
            Select Case CB_Stock_Type.Text
                Case "18K"
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Gold_Buying_18K_Real) * CDbl(Frm_Main.Gold_Purchase_Purity_18K) / 750.0
                    T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_18K
                Case "9K"
                    ' 9K takes the 18K calculated figure and halves it, while the displayed text
                    ' comes from Gold_Buying_9K.
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Gold_Buying_18K_Real) * CDbl(Frm_Main.Gold_Purchase_Purity_18K) / 750.0
                    Buying_Price_Per_Gram_Real = CDbl(Buying_Price_Per_Gram_Real) / 2
                    T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_9K
                Case "21K"
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Gold_Buying_21K_Real) * CDbl(Frm_Main.Gold_Purchase_Purity_21K) / 875.0
                    T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_21K
                Case "14K"
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Gold_Buying_14K_Real) * CDbl(Frm_Main.Gold_Purchase_Purity_14K) / 584.0
                    T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_14K
                Case "24K"
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Gold_Buying_24K_Real) * CDbl(Frm_Main.Gold_Purchase_Purity_24K) / 999.99
                    T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_24K
                Case "22K"
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Gold_Buying_22K_Real) * CDbl(Frm_Main.Gold_Purchase_Purity_22K) / 917
                    T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_22K
                Case "995"
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Gold_Buying_24K_Real) * CDbl(Frm_Main.Gold_Purchase_Purity_24K) / 995.0
                    ' For "995" the displayed price comes from Gold_Ounce instead. An ounce value
                    ' of 1990 gives 1990 × 32 / 995 = 64.00 after rounding to two places.
                    T_Buying_Price_Per_Gram.Text = Math.Round(CDbl(Frm_Main.Gold_Ounce) * 32 / 995.0, 2)
                Case "Silver"
                    ' Silver uses the same setting for both the calculated and the displayed
                    ' price, with no purity scaling.
                    Buying_Price_Per_Gram_Real = CDbl(Frm_Main.Silver_925_Buying)
                    T_Buying_Price_Per_Gram.Text = CDbl(Frm_Main.Silver_925_Buying)
            End Select
        Catch
        End Try
    End Sub

#End Region

End Class
