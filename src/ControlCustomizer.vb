' Restyles WinForms controls from appearance settings held on Frm_Main. LayoutConfigFromMain
' builds font styles from "1" flags, parses hex colour strings and calls ApplyCustomization once
' per control type. Each call walks the whole control tree recursively and passes every control of
' exactly that type to CustomizeControl. CustomizeControl sets the font and colours and,
' optionally, hover handlers. The two colour-picker helpers stand apart: each returns the dialog's
' choice, or the current colour when the dialog is cancelled.
Imports SyriLix.Cls_Language_Management
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Public Class ControlCustomizer

    ' Helper function to choose font color and return it
    Public Shared Function ChooseFontColor(ByVal currentColor As Color) As Color
        ' Using disposes the dialog even on the early return inside the block.
        Using dialog As New ColorDialog()
            dialog.Color = currentColor
            If dialog.ShowDialog() = DialogResult.OK Then
                Return dialog.Color
            End If
        End Using
        Return currentColor ' Return current if dialog is canceled
    End Function

    ''' <summary>
    ''' The colour is nullable both ways: with no current colour the dialog opens at its own
    ''' default, and cancelling returns Nothing unchanged.
    ''' </summary>
    Public Shared Function ChooseBackgroundColor(ByVal currentColor As Color?) As Color?
        Using dialog As New ColorDialog()
            If currentColor.HasValue Then
                dialog.Color = currentColor.Value
            End If
            If dialog.ShowDialog() = DialogResult.OK Then
                Return dialog.Color
            End If
        End Using
        Return currentColor ' Return current if dialog is canceled
    End Function

    Public Shared Sub ApplyCustomization(form As Form, controlType As Type, fontName As String, fontSize As Single, fontStyle As FontStyle, fontColor As Color, Optional backgroundColor As Color? = Nothing, Optional MouseOverBackColor As Color? = Nothing)

        CustomizeAllControls(form, controlType, fontName, fontSize, fontStyle, fontColor, backgroundColor, MouseOverBackColor)

    End Sub

    Private Shared Sub CustomizeAllControls(ctrl As Control, controlType As Type, fontName As String, fontSize As Single, style As FontStyle, fontColor As Color, Optional backgroundColor As Color? = Nothing, Optional MouseOverBackColor As Color? = Nothing)

        ' The type comparison is exact, so a control derived from Button is not styled in the
        ' Button pass, though its children are still visited.
        If ctrl.GetType() Is controlType Then

            CustomizeControl(ctrl, fontName, fontSize, style, fontColor, backgroundColor, MouseOverBackColor)
        End If
        For Each Control As Control In ctrl.Controls

            CustomizeAllControls(Control, controlType, fontName, fontSize, style, fontColor, backgroundColor, MouseOverBackColor)
        Next


    End Sub


    Public Shared Sub CustomizeControl(ctrl As Control, fontName As String, fontSize As Single, fontStyle As FontStyle, fontColor As Color, Optional backgroundColor As Color? = Nothing, Optional MouseOverBackColor As Color? = Nothing)
        ' Apply font
        If fontSize > 0 Then
            ctrl.Font = New Font(fontName, fontSize, fontStyle)
        Else
            ctrl.Font = New Font(fontName, 10.0F, fontStyle)
        End If
        ' Controls whose name starts with BP_ keep the new font but skip every colour change and
        ' hover handler.
        If ctrl.Name.StartsWith("BP_") Then Exit Sub
        ' Apply fore color
        ctrl.ForeColor = fontColor

        ' Apply background color if provided
        If backgroundColor.HasValue Then
            ctrl.BackColor = backgroundColor.Value
        End If
        If MouseOverBackColor.HasValue Then

            ' Each call attaches a new pair of handlers; pairs attached by earlier calls remain on
            ' the control.
            AddHandler ctrl.MouseEnter, Sub(sender, e)
                                            ctrl.BackColor = MouseOverBackColor.Value
                                        End Sub

            ' Add mouse leave event handler to revert back to the original color
            AddHandler ctrl.MouseLeave, Sub(sender, e)
                                            ' The lambda captures backgroundColor, so leaving the
                                            ' control restores the value passed in this call, or
                                            ' SystemColors.Control when none was given.
                                            If backgroundColor.HasValue Then
                                                ctrl.BackColor = backgroundColor.Value
                                            Else
                                                ' Set the control's BackColor to the system default color
                                                ctrl.BackColor = SystemColors.Control
                                            End If
                                        End Sub
        End If
    End Sub
    Public Shared Sub LayoutConfigFromMain(form As Form)

        Dim Button_CheckBox_Style As FontStyle = FontStyle.Regular
        Dim Label_Radio_Box_Style As FontStyle = FontStyle.Regular
        Dim Text_Style As FontStyle = FontStyle.Regular
        Dim MenuStyle As FontStyle = FontStyle.Regular

        ' When the button bold flag is empty, all styling below is skipped, including the form
        ' background.
        If Frm_Main.Bts_CB_Bold <> "" Then

            ' Apply font style

            If Frm_Main.Bts_CB_Bold.Trim = "1" Then Button_CheckBox_Style = Button_CheckBox_Style Or FontStyle.Bold
            ' Flags are OR-ed into the style, so two "1" values give Bold Or Italic; any other
            ' trimmed value leaves that bit clear.
            If Frm_Main.Bts_CB_Italic.Trim = "1" Then Button_CheckBox_Style = Button_CheckBox_Style Or FontStyle.Italic

            ' Apply font style
            If Frm_Main.L_RB_Bold.Trim = "1" Then Label_Radio_Box_Style = Label_Radio_Box_Style Or FontStyle.Bold
            If Frm_Main.L_RB_Italic.Trim = "1" Then Label_Radio_Box_Style = Label_Radio_Box_Style Or FontStyle.Italic

            ' Apply font style
            If Frm_Main.T_Bold.Trim = "1" Then Text_Style = Text_Style Or FontStyle.Bold
            If Frm_Main.T_Italic.Trim = "1" Then Text_Style = Text_Style Or FontStyle.Italic
            ' Apply font style
            If Frm_Main.M_Bold.Trim = "1" Then MenuStyle = MenuStyle Or FontStyle.Bold
            If Frm_Main.M_Italic.Trim = "1" Then MenuStyle = MenuStyle Or FontStyle.Italic
            Dim BackColor As String = Frm_Main.Bts_CB_BackColor
            ' Apply to Buttons
            ApplyCustomization(form, GetType(Button), Frm_Main.Bts_CB_Font, Convert.ToSingle(Frm_Main.Bts_CB_Font_Size), Button_CheckBox_Style, ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_ForeColor), ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_BackColor), ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_Mouse_Over_Back_Color))

            ' Apply to Checkboxes
            ApplyCustomization(form, GetType(CheckBox), Frm_Main.Bts_CB_Font, Convert.ToSingle(Frm_Main.Bts_CB_Font_Size), Button_CheckBox_Style, ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_ForeColor), ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_BackColor), ColorTranslator.FromHtml("#" & Frm_Main.Bts_CB_Mouse_Over_Back_Color))

            ' Apply to Labels
            ApplyCustomization(form, GetType(Label), Frm_Main.L_RB_Font, Convert.ToSingle(Frm_Main.L_RB_Font_Size), Label_Radio_Box_Style, ColorTranslator.FromHtml("#" & Frm_Main.L_RB_ForeColor), ColorTranslator.FromHtml("#" & Frm_Main.L_RB_BackColor))

            ' Apply to RadioButtons
            ApplyCustomization(form, GetType(RadioButton), Frm_Main.L_RB_Font, Convert.ToSingle(Frm_Main.L_RB_Font_Size), Label_Radio_Box_Style, ColorTranslator.FromHtml("#" & Frm_Main.L_RB_ForeColor), ColorTranslator.FromHtml("#" & Frm_Main.L_RB_BackColor))

            ' Apply to Text
            ApplyCustomization(form, GetType(TextBox), Frm_Main.T_Font, Convert.ToSingle(Frm_Main.T_Font_Size), Text_Style, ColorTranslator.FromHtml("#" & Frm_Main.T_ForeColor), ColorTranslator.FromHtml("#" & Frm_Main.T_BackColor))
            ApplyCustomization(form, GetType(ComboBox), Frm_Main.T_Font, Convert.ToSingle(Frm_Main.T_Font_Size), Text_Style, ColorTranslator.FromHtml("#" & Frm_Main.T_ForeColor), ColorTranslator.FromHtml("#" & Frm_Main.T_BackColor))

            ' Apply to Menubar
            ApplyCustomization(form, GetType(MenuStrip), Frm_Main.M_Font, Convert.ToSingle(Frm_Main.M_Font_Size), MenuStyle, ColorTranslator.FromHtml("#" & Frm_Main.M_ForeColor), ColorTranslator.FromHtml("#" & Frm_Main.M_BackColor))
            ' The form's own background is set directly, since no type pass above targets the Form
            ' type.
            form.BackColor = ColorTranslator.FromHtml("#" & Frm_Main.Frm_BackColor)

        End If
    End Sub


End Class
