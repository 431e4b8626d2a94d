' Lets an administrator pick a stored layout template, preview its fonts and colours on this form,
' save edits back to the template row and assign the template to users. Rows read from the layout
' config table and the current values held by Frm_Main feed the form-level Color fields and the
' font, size, bold and italic editors. Every change to those editors re-runs Preview_Changes,
' which pushes the values through ControlCustomizer onto this form's own buttons, check boxes,
' labels, radio buttons, text boxes and menu strips. Apply_Changes turns the colours into hex
' strings, updates the template row, copies the same strings into Frm_Main's shared fields and
' refreshes it, then writes the template ID into the Users table. The font lists must be filled in
' Load before any template values are selected. The form-level connection created in Load is
' opened and closed around each load, save and assign command.
Imports System.Configuration.ConfigurationManager
Imports System.Data.SqlClient
Public Class Frm_Admin_Layout_Customization
    Dim sql As String
    ''' <summary>
    ''' Form-level connection built in Load from the "Connectionstring" app setting.
    ''' Load_VELTENIX_Layout_Config, Apply_Changes and the system-template branch of
    ''' B_Apply_Changes_Click open and close it around each command, so it has to be closed again
    ''' before the next Open, which would otherwise throw.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Shared by several methods; each query replaces it with a new adapter before filling.
    ''' </summary>
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Working colours for the four control groups and the form background. They are seeded from
    ''' Frm_Main or a loaded template, replaced by the colour buttons, read by Preview_Changes and
    ''' turned into strings by Apply_Changes.
    ''' </summary>
    Dim Bts_CB_Mouse_Over_Back_Color As Color
    Dim Bts_CB_Fore_Color As Color
    Dim Bts_CB_Back_Color As Color
    Dim L_RB_Fore_Color As Color
    Dim L_RB_Back_Color As Color
    Dim T_Fore_Color As Color
    Dim T_Back_Color As Color
    Dim M_Fore_Color As Color
    Dim M_Back_Color As Color
    Dim FRM_Back_Color As Color

    ''' <summary>
    ''' Templates are bound only after the form is shown, so Load has already filled the font lists
    ''' and applied Frm_Main's current settings before a template selection can fire.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        loadTemplatecombo()
    End Sub

    ''' <summary>
    ''' Bound to CB_Template; each loadTemplatecombo call clears and refills it in place, so the
    ''' combo keeps the same DataSource object.
    ''' </summary>
    Dim ds_Templates As New DataTable()

    ' ****************************************************************************
    ' loading templates from templates tables
    ' ****************************************************************************
    Sub loadTemplatecombo()
        ' Clearing first keeps rows from piling up when the list is reloaded after a create or
        ' delete.
        ds_Templates.Clear()
        ' Local connection built from the first appSettings entry, separate from the form-level
        ' con built in Load.
        Dim con As SqlConnection = New SqlConnection()
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        sql = "Select Template_Name,ID FROM  VELTENIX_Layout_Config "

        Dim cmd_Templates As SqlCommand = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd_Templates)


        con.Open()

        ' The returned count is not used; Fill below runs the select again and supplies the rows.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Templates)
        con.Close()

        ' The combo shows Template_Name and keeps ID as the value; each SelectedItem is a
        ' DataRowView, which is why other methods read SelectedItem.Item("ID").
        Me.CB_Template.DataSource = ds_Templates
        Me.CB_Template.DisplayMember = ds_Templates.Columns("Template_Name").ToString
        Me.CB_Template.ValueMember = ds_Templates.Columns("ID").ToString
        ' Leaves nothing selected, so no template overrides the settings taken from Frm_Main until
        ' the user picks one; any SelectedIndexChanged raised while binding goes through the
        ' handler's empty Catch.
        CB_Template.SelectedIndex = -1

        cmd_Templates.Dispose()
        Refresh()
    End Sub
    Private Sub Frm_Admin_Layout_Customization_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Translates the form into Frm_Main's default language, styles it from Frm_Main's layout,
        ' then applies hover translations.
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get("Connectionstring")
        ' Every installed family goes into all four lists, and this has to happen before
        ' Apply_Changes_From_Main, because setting SelectedItem only matches names already in
        ' Items.
        For Each font As FontFamily In FontFamily.Families
            Me.CB_Bts_CB_Font.Items.Add(font.Name)
            Me.CB_L_RB_Font.Items.Add(font.Name)
            Me.CB_T_Font.Items.Add(font.Name)
            Me.CB_M_Font.Items.Add(font.Name)
        Next

        Apply_Changes_From_Main()
    End Sub
    ''' <summary>
    ''' Copies Frm_Main's current layout into the editors and colour fields. Bold and italic are
    ''' stored as strings, and only "1" after trimming means checked. Sizes go through CDec, so a
    ''' size that is not numeric, or lies outside a NumericUpDown's Minimum and Maximum, throws.
    ''' Each assignment can raise a change event that runs Preview_Changes.
    ''' </summary>
    Sub Apply_Changes_From_Main()
        Me.CB_Bts_CB_Font.SelectedItem = Frm_Main.Bts_CB_Font
        If Frm_Main.Bts_CB_Bold.Trim = "1" Then
            Me.CB_Bts_CB_Bold.Checked = True
        Else
            Me.CB_Bts_CB_Bold.Checked = False
        End If
        Me.CB_L_RB_Font.SelectedItem = Frm_Main.L_RB_Font
        If Frm_Main.L_RB_Bold.Trim = "1" Then
            Me.CB_L_RB_Bold.Checked = True
        Else
            Me.CB_L_RB_Bold.Checked = False
        End If
        Me.CB_T_Font.SelectedItem = Frm_Main.T_Font
        If Frm_Main.T_Bold.Trim = "1" Then
            Me.CB_T_Bold.Checked = True
        Else
            Me.CB_T_Bold.Checked = False
        End If
        Me.CB_M_Font.SelectedItem = Frm_Main.M_Font

        If Frm_Main.M_Bold.Trim = "1" Then
            Me.CB_M_Bold.Checked = True
        Else
            Me.CB_M_Bold.Checked = False
        End If

        If Frm_Main.Bts_CB_Italic.Trim = "1" Then
            Me.CB_Bts_CB_Italic.Checked = True
        Else
            Me.CB_Bts_CB_Italic.Checked = False
        End If

        If Frm_Main.L_RB_Italic.Trim = "1" Then
            Me.CB_L_RB_Italic.Checked = True
        Else
            Me.CB_L_RB_Italic.Checked = False
        End If

        If Frm_Main.T_Italic.Trim = "1" Then
            Me.CB_T_Italic.Checked = True
        Else
            Me.CB_T_Italic.Checked = False
        End If

        If Frm_Main.M_Italic.Trim = "1" Then
            Me.CB_M_Italic.Checked = True
        Else
            Me.CB_M_Italic.Checked = False
        End If

        Dim Bts_test As String
        Bts_test = Frm_Main.Bts_CB_Font_Size
        Me.NUP_Bts_CB_Font_Size.Value = CDec(Frm_Main.Bts_CB_Font_Size)

        Me.NUP_L_RB_Font_Size.Value = CDec(Frm_Main.L_RB_Font_Size)

        Me.NUP_T_Font_Size.Value = CDec(Frm_Main.T_Font_Size)

        Me.NUP_M_Font_Size.Value = CDec(Frm_Main.M_Font_Size)

        ' Colours are stored without the leading '#', so one is added before parsing; a stored
        ' "FF0000" becomes "#FF0000", which FromHtml reads as red 255, green 0, blue 0.
        Bts_CB_Fore_Color = ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_ForeColor)
        Bts_CB_Mouse_Over_Back_Color = ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_Mouse_Over_Back_Color)
        Bts_CB_Back_Color = ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_BackColor)

        L_RB_Fore_Color = ColorTranslator.FromHtml("#" & Frm_Main.L_RB_ForeColor)
        L_RB_Back_Color = ColorTranslator.FromHtml("#" & Frm_Main.L_RB_BackColor)

        T_Fore_Color = ColorTranslator.FromHtml("#" & Frm_Main.T_ForeColor)
        T_Back_Color = ColorTranslator.FromHtml("#" & Frm_Main.T_BackColor)

        M_Fore_Color = ColorTranslator.FromHtml("#" & Frm_Main.M_ForeColor)
        M_Back_Color = ColorTranslator.FromHtml("#" & Frm_Main.M_BackColor)
        FRM_Back_Color = ColorTranslator.FromHtml("#" & Frm_Main.Frm_BackColor)

        ' Re-applies Frm_Main's layout to this form once all editors hold Frm_Main's values.
        ControlCustomizer.LayoutConfigFromMain(Me)

    End Sub
    ''' <summary>
    ''' Reads the row for the template selected in CB_Template, loads every field into the editors
    ''' and colour fields, then previews the result. It throws if nothing is selected or no row
    ''' comes back, since Rows(0) is read unguarded; the SelectedIndexChanged handler swallows such
    ''' failures.
    ''' </summary>
    Public Sub Load_VELTENIX_Layout_Config()
        Dim Template_ID As String
        ' SelectedItem is the bound DataRowView, so its ID column gives the template key.
        Template_ID = CB_Template.SelectedItem.Item("ID").ToString

        sql = " Select Bts_CB_Mouse_Over_Back_Color, 
                    Bts_CB_Font, Bts_CB_Bold, Bts_CB_Italic, Bts_CB_Font_Size, Bts_CB_ForeColor, Bts_CB_BackColor,
                    L_RB_Font, L_RB_Bold, L_RB_Italic, L_RB_Font_Size, L_RB_ForeColor, L_RB_BackColor,
                    T_Font, T_Bold, T_Italic, T_Font_Size, T_ForeColor, T_BackColor,
                    M_Font, M_Bold, M_Italic, M_Font_Size, M_ForeColor, M_BackColor,Frm_BackColor,Template_Name
                    FROM     VELTENIX_Layout_Config
                       Where ID =@ID 
         "

        ' Uses the form-level con from Load, and passes the ID as a parameter rather than joining
        ' it into the SQL text.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Template_ID
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dataset As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dataset)
        con.Close()

        ' Each editor assignment below may fire its change handler and run Preview_Changes with a
        ' mix of new and old values; the call at the end previews the complete set.
        Me.CB_Bts_CB_Font.SelectedItem = dataset.Rows(0)("Bts_CB_Font").ToString.Trim

        If dataset.Rows(0)("Bts_CB_Bold").ToString.Trim = "1" Then
            Me.CB_Bts_CB_Bold.Checked = True
        Else
            Me.CB_Bts_CB_Bold.Checked = False
        End If

        If dataset.Rows(0)("Bts_CB_Italic").ToString.Trim = "1" Then
            Me.CB_Bts_CB_Italic.Checked = True
        Else
            Me.CB_Bts_CB_Italic.Checked = False
        End If
        ' The trimmed string is converted implicitly to Decimal for the NumericUpDown, so a blank
        ' or non-numeric size throws.
        NUP_Bts_CB_Font_Size.Value = dataset.Rows(0)("Bts_CB_Font_Size").ToString.Trim

        Bts_CB_Fore_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("Bts_CB_ForeColor").ToString.Trim)
        Bts_CB_Back_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("Bts_CB_BackColor").ToString.Trim)
        Bts_CB_Mouse_Over_Back_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("Bts_CB_Mouse_Over_Back_Color").ToString.Trim)

        Me.CB_L_RB_Font.SelectedItem = dataset.Rows(0)("L_RB_Font").ToString.Trim

        If dataset.Rows(0)("L_RB_Bold").ToString.Trim = "1" Then
            Me.CB_L_RB_Bold.Checked = True
        Else
            Me.CB_L_RB_Bold.Checked = False
        End If
        Me.CB_T_Font.SelectedItem = dataset.Rows(0)("T_Font").ToString.Trim
        If dataset.Rows(0)("T_Bold").ToString.Trim = "1" Then
            Me.CB_T_Bold.Checked = True
        Else
            Me.CB_T_Bold.Checked = False
        End If
        Me.CB_M_Font.SelectedItem = dataset.Rows(0)("M_Font").ToString.Trim

        If dataset.Rows(0)("M_Bold").ToString.Trim = "1" Then
            Me.CB_M_Bold.Checked = True
        Else
            Me.CB_M_Bold.Checked = False
        End If

        ' Unlike the bold checks, these italic checks convert the trimmed string straight to
        ' Boolean. "1" or "True" gives True, "0" or "False" gives False, and anything else, such
        ' as an empty string, throws.
        If dataset.Rows(0)("L_RB_Italic").ToString.Trim Then
            CB_L_RB_Italic.Checked = True
        Else
            CB_L_RB_Italic.Checked = False
        End If

        If dataset.Rows(0)("T_Italic").ToString.Trim Then
            CB_T_Italic.Checked = True
        Else
            CB_T_Italic.Checked = False
        End If

        If dataset.Rows(0)("M_Italic").ToString.Trim Then
            CB_M_Italic.Checked = True
        Else
            CB_M_Italic.Checked = False
        End If
        Me.NUP_L_RB_Font_Size.Value = dataset.Rows(0)("L_RB_Font_Size").ToString.Trim

        Me.NUP_T_Font_Size.Value = dataset.Rows(0)("T_Font_Size").ToString.Trim

        Me.NUP_M_Font_Size.Value = dataset.Rows(0)("M_Font_Size").ToString.Trim


        L_RB_Fore_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("L_RB_ForeColor").ToString.Trim)
        L_RB_Back_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("L_RB_BackColor").ToString.Trim)

        T_Fore_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("T_ForeColor").ToString.Trim)
        T_Back_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("T_BackColor").ToString.Trim)

        M_Fore_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("M_ForeColor").ToString.Trim)
        M_Back_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("M_BackColor").ToString.Trim)

        ' The select names this column Frm_BackColor; DataTable column lookup falls back to a
        ' case-insensitive match, so FRM_BackColor still finds it.
        FRM_Back_Color = ColorTranslator.FromHtml("#" & dataset.Rows(0)("FRM_BackColor").ToString.Trim)
        ' Pushes the loaded values onto this form's controls once all of them are set.
        Preview_Changes()

    End Sub
    ''' <summary>
    ''' Applies the current editor values and colour fields to this form's controls, by type,
    ''' through ControlCustomizer. Buttons and check boxes share one setting and also take the
    ''' mouse-over colour; labels and radio buttons share another; text boxes and menu strips each
    ''' have their own. Each group sits in its own Try, so a failure in one still lets the others
    ''' and the form background apply. One such failure is a font list with no selected item, which
    ''' makes SelectedItem.ToString throw.
    ''' </summary>
    Sub Preview_Changes()
        Try
            ' Styles combine bit by bit: with both boxes checked, Regular Or Bold Or Italic gives
            ' Bold|Italic, and with neither the font stays Regular.
            Dim style As FontStyle = FontStyle.Regular
            If CB_Bts_CB_Bold.Checked Then style = style Or FontStyle.Bold
            If CB_Bts_CB_Italic.Checked Then style = style Or FontStyle.Italic

            ' The Decimal size is converted to Single for the font, so 9.75 stays 9.75.
            ControlCustomizer.ApplyCustomization(Me, GetType(Button), CB_Bts_CB_Font.SelectedItem.ToString, CType(NUP_Bts_CB_Font_Size.Value, Single), style, Bts_CB_Fore_Color, Bts_CB_Back_Color, Bts_CB_Mouse_Over_Back_Color)
            ControlCustomizer.ApplyCustomization(Me, GetType(CheckBox), CB_Bts_CB_Font.SelectedItem.ToString, CType(NUP_Bts_CB_Font_Size.Value, Single), style, Bts_CB_Fore_Color, Bts_CB_Back_Color, Bts_CB_Mouse_Over_Back_Color)

        Catch
        End Try
        ' Apply to Labels & RadioButtons
        Try
            Dim style As FontStyle = FontStyle.Regular
            If CB_L_RB_Bold.Checked Then style = style Or FontStyle.Bold
            If CB_L_RB_Italic.Checked Then style = style Or FontStyle.Italic

            ControlCustomizer.ApplyCustomization(Me, GetType(Label), CB_L_RB_Font.SelectedItem.ToString, CType(NUP_L_RB_Font_Size.Value, Single), style, L_RB_Fore_Color, L_RB_Back_Color)
            ControlCustomizer.ApplyCustomization(Me, GetType(RadioButton), CB_L_RB_Font.SelectedItem.ToString, CType(NUP_L_RB_Font_Size.Value, Single), style, L_RB_Fore_Color, L_RB_Back_Color)
        Catch
        End Try
        ' Apply to Textboxes
        Try
            Dim style As FontStyle = FontStyle.Regular
            If CB_T_Bold.Checked Then style = style Or FontStyle.Bold
            If CB_T_Italic.Checked Then style = style Or FontStyle.Italic

            ControlCustomizer.ApplyCustomization(Me, GetType(TextBox), CB_T_Font.SelectedItem.ToString, CType(NUP_T_Font_Size.Value, Single), style, T_Fore_Color, T_Back_Color)

        Catch
        End Try
        'Appy to Main Menu
        Try
            Dim style As FontStyle = FontStyle.Regular
            If CB_M_Bold.Checked Then style = style Or FontStyle.Bold
            If CB_M_Italic.Checked Then style = style Or FontStyle.Italic

            ControlCustomizer.ApplyCustomization(Me, GetType(MenuStrip), CB_M_Font.SelectedItem.ToString, CType(NUP_M_Font_Size.Value, Single), style, M_Fore_Color, M_Back_Color)

        Catch
        End Try


        ' Set outside any Try, so the background follows FRM_Back_Color even when every group
        ' failed.
        Me.BackColor = FRM_Back_Color

    End Sub
    ''' <summary>
    ''' Saves the editors to the selected template row, mirrors the same values into Frm_Main's
    ''' shared fields and refreshes Frm_Main. It then records the template for users and closes the
    ''' form. Callers must already have checked that a non-system template is selected, because
    ''' SelectedItem is read here without a guard.
    ''' </summary>
    Sub Apply_Changes()
        Dim Fore_String As String
        Dim Back_String As String
        Dim Bts_CB_Mouse_Over_Back_Color_String As String

        ' Named, known and system colours become six hex digits built from R, G and B, so
        ' Color.Red gives "FF" & "00" & "00" = "FF0000". Any other colour is written as its Name,
        ' which for a colour made from ARGB values is that value in hex. The same rule repeats for
        ' every colour below.
        If Bts_CB_Fore_Color.IsNamedColor Or Bts_CB_Fore_Color.IsKnownColor Or Bts_CB_Fore_Color.IsSystemColor Then
            Fore_String = Bts_CB_Fore_Color.R.ToString("X2") & Bts_CB_Fore_Color.G.ToString("X2") & Bts_CB_Fore_Color.B.ToString("X2")
        Else
            Fore_String = Bts_CB_Fore_Color.Name
        End If
        If Bts_CB_Mouse_Over_Back_Color.IsNamedColor Or Bts_CB_Mouse_Over_Back_Color.IsKnownColor Or Bts_CB_Mouse_Over_Back_Color.IsSystemColor Then
            Bts_CB_Mouse_Over_Back_Color_String = Bts_CB_Mouse_Over_Back_Color.R.ToString("X2") & Bts_CB_Mouse_Over_Back_Color.G.ToString("X2") & Bts_CB_Mouse_Over_Back_Color.B.ToString("X2")
        Else
            Bts_CB_Mouse_Over_Back_Color_String = Bts_CB_Mouse_Over_Back_Color.Name
        End If

        If Bts_CB_Back_Color.IsNamedColor Or Bts_CB_Back_Color.IsKnownColor Or Bts_CB_Back_Color.IsSystemColor Then
            Back_String = Bts_CB_Back_Color.R.ToString("X2") & Bts_CB_Back_Color.G.ToString("X2") & Bts_CB_Back_Color.B.ToString("X2")
        Else
            Back_String = Bts_CB_Back_Color.Name
        End If

        Dim L_RB_Fore_String As String
        Dim L_RB_Back_String As String

        If L_RB_Fore_Color.IsNamedColor Or L_RB_Fore_Color.IsKnownColor Or L_RB_Fore_Color.IsSystemColor Then
            L_RB_Fore_String = L_RB_Fore_Color.R.ToString("X2") & L_RB_Fore_Color.G.ToString("X2") & L_RB_Fore_Color.B.ToString("X2")
        Else
            L_RB_Fore_String = L_RB_Fore_Color.Name
        End If

        If L_RB_Back_Color.IsNamedColor Or L_RB_Back_Color.IsKnownColor Or L_RB_Back_Color.IsSystemColor Then
            L_RB_Back_String = L_RB_Back_Color.R.ToString("X2") & L_RB_Back_Color.G.ToString("X2") & L_RB_Back_Color.B.ToString("X2")
        Else
            L_RB_Back_String = L_RB_Back_Color.Name
        End If

        Dim T_Fore_String As String
        Dim T_Back_String As String
        If T_Fore_Color.IsNamedColor Or T_Fore_Color.IsKnownColor Or T_Fore_Color.IsSystemColor Then
            T_Fore_String = T_Fore_Color.R.ToString("X2") & T_Fore_Color.G.ToString("X2") & T_Fore_Color.B.ToString("X2")
        Else
            T_Fore_String = T_Fore_Color.Name
        End If

        If T_Back_Color.IsNamedColor Or T_Back_Color.IsKnownColor Or T_Back_Color.IsSystemColor Then
            T_Back_String = T_Back_Color.R.ToString("X2") & T_Back_Color.G.ToString("X2") & T_Back_Color.B.ToString("X2")
        Else
            T_Back_String = T_Back_Color.Name
        End If

        Dim M_Fore_String As String
        Dim M_Back_String As String
        If M_Fore_Color.IsNamedColor Or M_Fore_Color.IsKnownColor Or M_Fore_Color.IsSystemColor Then
            M_Fore_String = M_Fore_Color.R.ToString("X2") & M_Fore_Color.G.ToString("X2") & M_Fore_Color.B.ToString("X2")
        Else
            M_Fore_String = M_Fore_Color.Name
        End If

        If M_Back_Color.IsNamedColor Or M_Back_Color.IsKnownColor Or M_Back_Color.IsSystemColor Then
            M_Back_String = M_Back_Color.R.ToString("X2") & M_Back_Color.G.ToString("X2") & M_Back_Color.B.ToString("X2")
        Else
            M_Back_String = M_Back_Color.Name
        End If
        Dim frm_Back_String As String
        If FRM_Back_Color.IsNamedColor Or FRM_Back_Color.IsKnownColor Or FRM_Back_Color.IsSystemColor Then
            frm_Back_String = FRM_Back_Color.R.ToString("X2") & FRM_Back_Color.G.ToString("X2") & FRM_Back_Color.B.ToString("X2")
        Else
            frm_Back_String = FRM_Back_Color.Name
        End If

        ' Overwrites every layout column of the row whose ID matches the selected template, along
        ' with the audit columns Last_Modified, Modified_By and Counter. All values, including
        ' sizes and flags, are sent as NVarChar strings.
        sql = " Update VELTENIX_Layout_Config 
                    Set Last_Modified=@Entry_Date, Modified_By=@Modified_By, Counter=@Counter, Bts_CB_Mouse_Over_Back_Color=@Bts_CB_Mouse_Over_Back_Color,
Bts_CB_Font=@Bts_CB_Font, 
Bts_CB_Bold=@Bts_CB_Bold, Bts_CB_Italic=@Bts_CB_Italic, 
                    Bts_CB_Font_Size=@Bts_CB_Font_Size, Bts_CB_ForeColor=@Bts_CB_ForeColor, 
Bts_CB_BackColor=@Bts_CB_BackColor,
L_RB_Font=@L_RB_Font, L_RB_Bold=@L_RB_Bold, L_RB_Italic=@L_RB_Italic, 
                  L_RB_Font_Size=@L_RB_Font_Size, L_RB_ForeColor=@L_RB_ForeColor,
L_RB_BackColor=@L_RB_BackColor, T_Font=@T_Font, 
T_Bold=@T_Bold, T_Italic=@T_Italic, T_Font_Size=@T_Font_Size, 
T_ForeColor=@T_ForeColor, T_BackColor=@T_BackColor,
M_Font=@M_Font, M_Bold=@M_Bold, M_Italic=@M_Italic,
M_Font_Size=@M_Font_Size, M_ForeColor=@M_ForeColor,
M_BackColor=@M_BackColor, Frm_BackColor=@Frm_BackColor
Where ID=@ID
       
            "
        cmd = New SqlCommand(sql, con)

        ' The date is stored as Now converted to text in the current culture's format.
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        ' Counter is taken from Frm_Main's current value.
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        cmd.Parameters.Add("@Bts_CB_Mouse_Over_Back_Color", SqlDbType.NVarChar).Value = Bts_CB_Mouse_Over_Back_Color_String
        cmd.Parameters.Add("@Bts_CB_Font", SqlDbType.NVarChar).Value = CB_Bts_CB_Font.SelectedItem.ToString

        ' Frm_Main's bold and italic flags are updated here, while the parameters are built and
        ' before the UPDATE runs; "1" and "0" match what Apply_Changes_From_Main tests.
        If CB_Bts_CB_Bold.Checked = True Then
            Frm_Main.Bts_CB_Bold = "1"
            cmd.Parameters.Add("@Bts_CB_Bold", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.Bts_CB_Bold = "0"
            cmd.Parameters.Add("@Bts_CB_Bold", SqlDbType.NVarChar).Value = "0"
        End If
        If CB_Bts_CB_Italic.Checked = True Then
            Frm_Main.Bts_CB_Italic = "1"
            cmd.Parameters.Add("@Bts_CB_Italic", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.Bts_CB_Italic = "0"
            cmd.Parameters.Add("@Bts_CB_Italic", SqlDbType.NVarChar).Value = "0"
        End If
        ' Text is used rather than Value, so the size is stored as the control displays it.
        cmd.Parameters.Add("@Bts_CB_Font_Size", SqlDbType.NVarChar).Value = NUP_Bts_CB_Font_Size.Text
        cmd.Parameters.Add("@Bts_CB_ForeColor", SqlDbType.NVarChar).Value = Fore_String
        cmd.Parameters.Add("@Bts_CB_BackColor", SqlDbType.NVarChar).Value = Back_String
        ' SqlCommand binds parameters by name, so @ID can be added among the others in any order.
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = CB_Template.SelectedItem.Item("ID").ToString

        cmd.Parameters.Add("@L_RB_Font", SqlDbType.NVarChar).Value = CB_L_RB_Font.SelectedItem.ToString
        If Me.CB_L_RB_Bold.Checked = True Then
            Frm_Main.L_RB_Bold = "1"
            cmd.Parameters.Add("@L_RB_Bold", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.L_RB_Bold = "0"
            cmd.Parameters.Add("@L_RB_Bold", SqlDbType.NVarChar).Value = "0"
        End If
        If Me.CB_L_RB_Italic.Checked = True Then
            Frm_Main.L_RB_Italic = "1"
            cmd.Parameters.Add("@L_RB_Italic", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.L_RB_Italic = "0"
            cmd.Parameters.Add("@L_RB_Italic", SqlDbType.NVarChar).Value = "0"
        End If
        cmd.Parameters.Add("@L_RB_Font_Size", SqlDbType.NVarChar).Value = NUP_L_RB_Font_Size.Text
        cmd.Parameters.Add("@L_RB_ForeColor", SqlDbType.NVarChar).Value = L_RB_Fore_String
        cmd.Parameters.Add("@L_RB_BackColor", SqlDbType.NVarChar).Value = L_RB_Back_String

        cmd.Parameters.Add("@T_Font", SqlDbType.NVarChar).Value = CB_T_Font.SelectedItem.ToString
        If Me.CB_T_Bold.Checked = True Then
            Frm_Main.T_Bold = "1"
            cmd.Parameters.Add("@T_Bold", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.T_Bold = "0"
            cmd.Parameters.Add("@T_Bold", SqlDbType.NVarChar).Value = "0"
        End If
        If Me.CB_T_Italic.Checked = True Then
            Frm_Main.T_Italic = "1"
            cmd.Parameters.Add("@T_Italic", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.T_Italic = "0"
            cmd.Parameters.Add("@T_Italic", SqlDbType.NVarChar).Value = "0"
        End If
        cmd.Parameters.Add("@T_Font_Size", SqlDbType.NVarChar).Value = NUP_T_Font_Size.Text
        cmd.Parameters.Add("@T_ForeColor", SqlDbType.NVarChar).Value = T_Fore_String
        cmd.Parameters.Add("@T_BackColor", SqlDbType.NVarChar).Value = T_Back_String

        cmd.Parameters.Add("@M_Font", SqlDbType.NVarChar).Value = CB_M_Font.SelectedItem.ToString

        If Me.CB_M_Bold.Checked = True Then
            Frm_Main.M_Bold = "1"
            cmd.Parameters.Add("@M_Bold", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.M_Bold = "0"
            cmd.Parameters.Add("@M_Bold", SqlDbType.NVarChar).Value = "0"
        End If

        If Me.CB_M_Italic.Checked = True Then
            Frm_Main.M_Italic = "1"
            cmd.Parameters.Add("@M_Italic", SqlDbType.NVarChar).Value = "1"
        Else
            Frm_Main.M_Italic = "0"
            cmd.Parameters.Add("@M_Italic", SqlDbType.NVarChar).Value = "0"
        End If
        cmd.Parameters.Add("@M_Font_Size", SqlDbType.NVarChar).Value = NUP_M_Font_Size.Text
        cmd.Parameters.Add("@M_ForeColor", SqlDbType.NVarChar).Value = M_Fore_String
        cmd.Parameters.Add("@M_BackColor", SqlDbType.NVarChar).Value = M_Back_String

        cmd.Parameters.Add("@FRM_BackColor", SqlDbType.NVarChar).Value = frm_Back_String

        ' Closing here is needed because the Users update below opens the same connection again.
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Mirrors the saved strings into Frm_Main so its fields match the row just written;
        ' Refresh_Layout then re-applies them there.
        Frm_Main.Bts_CB_Font = CB_Bts_CB_Font.SelectedItem.ToString
        Frm_Main.Bts_CB_Font_Size = NUP_Bts_CB_Font_Size.Text
        Frm_Main.Bts_CB_ForeColor = Fore_String
        Frm_Main.Bts_CB_BackColor = Back_String
        Frm_Main.Bts_CB_Mouse_Over_Back_Color = Bts_CB_Mouse_Over_Back_Color_String
        Frm_Main.L_RB_Font = CB_L_RB_Font.SelectedItem.ToString
        Frm_Main.L_RB_Font_Size = NUP_L_RB_Font_Size.Text
        Frm_Main.L_RB_ForeColor = L_RB_Fore_String
        Frm_Main.L_RB_BackColor = L_RB_Back_String
        Frm_Main.T_Font = CB_T_Font.SelectedItem.ToString
        Frm_Main.T_Font_Size = NUP_T_Font_Size.Text
        Frm_Main.T_ForeColor = T_Fore_String
        Frm_Main.T_BackColor = T_Back_String
        Frm_Main.M_Font = CB_M_Font.SelectedItem.ToString
        Frm_Main.M_Font_Size = NUP_M_Font_Size.Text
        Frm_Main.M_ForeColor = M_Fore_String
        Frm_Main.M_BackColor = M_Back_String
        Frm_Main.Frm_BackColor = frm_Back_String
        Frm_Main.Refresh_Layout()

        ' With CB_Apply checked, the UPDATE has no WHERE clause and sets the template on every row
        ' of Users. Otherwise it changes only the row whose User_Name equals the login text.
        ' @User_Name is added in both cases and goes unused in the first.
        If CB_Apply.Checked Then
            sql = " Update Users Set Layout_Template_ID =@Template_ID "
        Else
            sql = " Update Users Set Layout_Template_ID =@Template_ID 
                where User_Name =@User_Name "

        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Template_ID", SqlDbType.NVarChar).Value = CB_Template.SelectedItem.Item("ID").ToString
        ' The user name is sent as typed, while Modified_By above was upper-cased.
        cmd.Parameters.Add("@User_Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Keeps Frm_Main's template selector showing the template just applied.
        Frm_Main.CB_Template.Text = CB_Template.Text
        LocalizedMsgBox("Template Successfully Applied!")
        Me.Close()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Each font, size, bold and italic editor re-runs the full preview on change, including
    ''' changes made in code while a template or Frm_Main's values are being loaded.
    ''' </summary>
    Private Sub CB_Bts_CB_Font_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Bts_CB_Font.SelectedIndexChanged
        Preview_Changes()
    End Sub

    Private Sub NUP_Bts_CB_Font_Size_ValueChanged(sender As Object, e As EventArgs) Handles NUP_Bts_CB_Font_Size.ValueChanged
        Preview_Changes()
    End Sub

    Private Sub CB_Bts_CB_Bold_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Bts_CB_Bold.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub CB_Bts_CB_Italic_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Bts_CB_Italic.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub B_Bts_CB_Fore_Color_Click(sender As Object, e As EventArgs) Handles B_Bts_CB_Fore_Color.Click

        ' The colour picker starts from the colour last saved in Frm_Main, not from the one
        ' currently previewed; its result replaces the working colour and is previewed at once.
        ' The other colour buttons follow the same pattern.
        Bts_CB_Fore_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_ForeColor))
        Preview_Changes()

    End Sub

    Private Sub B_Bts_CB_Back_Color_Click(sender As Object, e As EventArgs) Handles B_Bts_CB_Back_Color.Click
        Bts_CB_Back_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_BackColor))
        Preview_Changes()
    End Sub

    Private Sub CB_L_RB_Font_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_L_RB_Font.SelectedIndexChanged
        Preview_Changes()
    End Sub

    Private Sub NUP_L_RB_Font_Size_ValueChanged(sender As Object, e As EventArgs) Handles NUP_L_RB_Font_Size.ValueChanged
        Preview_Changes()
    End Sub

    Private Sub CB_L_RB_Bold_CheckedChanged(sender As Object, e As EventArgs) Handles CB_L_RB_Bold.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub CB_L_RB_Italic_CheckedChanged(sender As Object, e As EventArgs) Handles CB_L_RB_Italic.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub B_L_RB_Fore_Color_Click(sender As Object, e As EventArgs) Handles B_L_RB_Fore_Color.Click
        L_RB_Fore_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.L_RB_ForeColor))
        Preview_Changes()
    End Sub

    Private Sub B_L_RB_Back_Color_Click(sender As Object, e As EventArgs) Handles B_L_RB_Back_Color.Click
        L_RB_Back_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.L_RB_BackColor))
        Preview_Changes()
    End Sub

    Private Sub CB_T_Font_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_T_Font.SelectedIndexChanged
        Preview_Changes()
    End Sub

    Private Sub NUP_T_Font_Size_ValueChanged(sender As Object, e As EventArgs) Handles NUP_T_Font_Size.ValueChanged
        Preview_Changes()
    End Sub

    Private Sub CB_T_Bold_CheckedChanged(sender As Object, e As EventArgs) Handles CB_T_Bold.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub CB_T_Italic_CheckedChanged(sender As Object, e As EventArgs) Handles CB_T_Italic.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub B_T_Fore_Color_Click(sender As Object, e As EventArgs) Handles B_T_Fore_Color.Click
        T_Fore_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.T_ForeColor))
        Preview_Changes()
    End Sub

    ''' <summary>
    ''' The chosen background reaches the form through the final BackColor assignment in
    ''' Preview_Changes.
    ''' </summary>
    Private Sub B_FRM_Back_Color_Click(sender As Object, e As EventArgs) Handles B_FRM_Back_Color.Click
        FRM_Back_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.Frm_BackColor))
        Preview_Changes()
    End Sub

    ''' <summary>
    ''' Creates an empty template named by the text typed into CB_Template. The name must be
    ''' non-empty and not already present. The insert sets only Template_Name, Delete_Flag,
    ''' Created_By and Entry_Date, so the layout columns stay unset until Apply_Changes saves them.
    ''' </summary>
    Private Sub B_Create_Template_Click(sender As Object, e As EventArgs) Handles B_Create_Template.Click
        Dim con As SqlConnection
        Dim cmd As SqlCommand

        If CB_Template.Text = "" Then
            LocalizedMsgBox("Template Name is mandatory")
            Exit Sub
        End If
        con = New SqlConnection()
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        sql = "Select Count(*) FROM VELTENIX_Layout_Config where Template_Name =@Template_Name "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Template_Name", SqlDbType.NVarChar).Value = CB_Template.Text
        adp = New SqlDataAdapter(cmd)
        Dim Check_Dataset As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Check_Dataset)
        con.Close()
        ' COUNT(*) returns one row with one column; any count above zero, such as 1 for an
        ' existing name, stops the insert.
        If Check_Dataset.Rows(0).ItemArray(0) > 0 Then
            LocalizedMsgBox("Template Already Exist")
            Exit Sub
        End If

        sql = "insert into  VELTENIX_Layout_Config (Template_Name,Delete_Flag,Created_By,Entry_Date) values 
                (@Template_Name,'0',@Created_By,@Entry_Date)"

        ' Reuses the same local connection, which was closed after the check.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Template_Name", SqlDbType.NVarChar).Value = CB_Template.Text
        cmd.Parameters.Add("@Created_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        ' Both this form's list and Frm_Main's list are reloaded so the new template appears in
        ' each.
        loadTemplatecombo()
        Frm_Main.loadTemplatecombo()
    End Sub

    ''' <summary>
    ''' Deletes the selected template after confirmation, refusing IDs "1", "2" and "3", which the
    ''' code treats as system templates. The check compares strings, so only those exact texts are
    ''' protected.
    ''' </summary>
    Private Sub B_Delete_Template_Click(sender As Object, e As EventArgs) Handles B_Delete_Template.Click
        If CB_Template.SelectedItem Is Nothing Then
            LocalizedMsgBox("Need to select a template first", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If CB_Template.SelectedItem.Item("ID").ToString = "1" Or CB_Template.SelectedItem.Item("ID").ToString = "2" Or CB_Template.SelectedItem.Item("ID").ToString = "3" Then
            LocalizedMsgBox("This is a system Template and Can't Be Deleted", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' DefaultButton2 makes No the default answer.
        Dim Response = LocalizedMsgBox("Are you sure you want to Delete the Selected Template?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If Response = MsgBoxResult.Yes Then
            Dim DeleteResult As String
            ' runquery receives the SQL and the ID for @value. Its returned text is shown as is,
            ' and only "Done" counts as success and reloads the list.
            DeleteResult = runquery("Delete from  VELTENIX_Layout_Config where ID=@value;", CB_Template.SelectedItem.Item("ID").ToString)

            LocalizedMsgBox(DeleteResult)
            If DeleteResult = "Done" Then
                LocalizedMsgBox("Deleted Successfully!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                loadTemplatecombo()
            End If
        End If

    End Sub

    ''' <summary>
    ''' This colour is passed only for buttons and check boxes in Preview_Changes.
    ''' </summary>
    Private Sub B_Bts_CB_Mouse_Over_Back_Color_Click(sender As Object, e As EventArgs) Handles B_Bts_CB_Mouse_Over_Back_Color.Click
        Bts_CB_Mouse_Over_Back_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_Mouse_Over_Back_Color))
        Preview_Changes()
    End Sub

    ''' <summary>
    ''' Loads the chosen template; any exception, such as having no selection while the list is
    ''' bound or reset, is discarded and the form keeps its current values.
    ''' </summary>
    Private Sub CB_Template_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Template.SelectedIndexChanged
        Try
            Load_VELTENIX_Layout_Config()
        Catch

        End Try
    End Sub

    Private Sub B_T_Back_Color_Click(sender As Object, e As EventArgs) Handles B_T_Back_Color.Click
        T_Back_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.T_BackColor))
        Preview_Changes()
    End Sub

    Private Sub CB_M_Font_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_M_Font.SelectedIndexChanged
        Preview_Changes()
    End Sub

    Private Sub NUP_M_Font_Size_ValueChanged(sender As Object, e As EventArgs) Handles NUP_M_Font_Size.ValueChanged
        Preview_Changes()
    End Sub

    Private Sub CB_M_Bold_CheckedChanged(sender As Object, e As EventArgs) Handles CB_M_Bold.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub CB_M_Italic_CheckedChanged(sender As Object, e As EventArgs) Handles CB_M_Italic.CheckedChanged
        Preview_Changes()
    End Sub

    Private Sub B_M_Fore_Color_Click(sender As Object, e As EventArgs) Handles B_M_Fore_Color.Click
        M_Fore_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.M_ForeColor))
        Preview_Changes()
    End Sub

    Private Sub B_M_Back_Color_Click(sender As Object, e As EventArgs) Handles B_M_Back_Color.Click
        M_Back_Color = ControlCustomizer.ChooseFontColor(ColorTranslator.FromHtml("#" & Frm_Main.M_BackColor))
        Preview_Changes()
    End Sub

    ''' <summary>
    ''' Validates the selection, then either saves and applies an editable template or, for a system
    ''' template, only offers to assign it to users.
    ''' </summary>
    Private Sub B_Apply_Changes_Click(sender As Object, e As EventArgs) Handles B_Apply_Changes.Click

        ' An empty combo text is rejected first. A typed name that matches no item passes this
        ' check but leaves SelectedItem Nothing, which the next check catches.
        If CB_Template.Text = "" Then
            LocalizedMsgBox("Template Selection is mandatory")
            Exit Sub
        End If


        If CB_Template.SelectedItem Is Nothing Then
            LocalizedMsgBox("Need to select a template first", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' System templates 1 to 3 are never updated. The branch below can still assign them to
        ' users, using the same CB_Apply rule as Apply_Changes and the form-level connection.
        If CB_Template.SelectedItem.Item("ID").ToString = "1" Or CB_Template.SelectedItem.Item("ID").ToString = "2" Or CB_Template.SelectedItem.Item("ID").ToString = "3" Then
            LocalizedMsgBox("This is a system Template and Can't Be Updated. Create a new One if needed", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Dim Response = LocalizedMsgBox("Do You want to apply the Template to the user?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm!")
            If Response = MsgBoxResult.Yes Then

                If CB_Apply.Checked Then
                    sql = " Update Users Set Layout_Template_ID =@Template_ID "
                Else
                    sql = " Update Users Set Layout_Template_ID =@Template_ID 
                where User_Name =@User_Name "

                End If

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Template_ID", SqlDbType.NVarChar).Value = CB_Template.SelectedItem.Item("ID").ToString
                cmd.Parameters.Add("@User_Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                LocalizedMsgBox("Template Successfully Applied!")
                Exit Sub
            End If
            Exit Sub
        End If

        ' Checks that the bound ID is not empty before saving.
        If CB_Template.SelectedItem.Item("ID").ToString = "" Then
            LocalizedMsgBox("Need to select a template first", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Apply_Changes saves, applies and closes the form.
        Apply_Changes()

    End Sub


End Class
