' Resets the stone-detail entry fields, passes totals back to whichever form opened this one when
' it closes, and filters keystrokes in the price boxes. Clear_Fields empties the inputs and
' reapplies the add-cost checkbox defaults and permissions from settings held on Frm_Main.
' Close_Form_Check runs on FormClosing and, depending on Receiver ("Diamond PO" or "Maintenance"),
' copies the carat, stone and service totals into that form, asks before overwriting an existing
' service cost, and then calls that form's recalculation. The price-box KeyPress handlers and
' Clear_Fields all write Check_Stop_Price_Carat_Cost, which is state shared across this class.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Partial Public Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the entry area to a blank state and hides the row delete and update buttons; import
    ''' and supplier variables are reset as well as the visible controls.
    ''' </summary>
    Sub Clear_Fields()

        Import_Barcode = ""
        Import_Carat_Flag = ""
        Imported_Barcode = ""

        T_Supplier_Name_Stone_Details.Clear()
        T_Carat.Clear()
        CB_Clarity.Text = ""
        CB_Cut.Text = ""
        CB_Color.Text = ""
        T_Stones_Count.Clear()
        CB_Stone_Name.Text = ""
        T_Dimensions.Clear()
        T_Certificate_Number.Clear()
        T_Purchase_Price_Carat.Clear()
        T_Total_Cost.Clear()
        T_Total_Selling.Clear()
        ' Per-piece selling is reset to the string "0", not to an empty string like the other
        ' fields.
        Sell_Stone_Per_Piece = "0"
        S_ID = ""
        T_Service_Supplier_Name.Clear()
        CB_SERVICE_TYPE.Text = ""
        T_Service_Cost.Clear()
        T_SERVICE_NOTES.Clear()
        T_Settings_Stones_Count.Clear()
        T_Setting_Price_Per_Stone.Clear()
        T_Service_Selling.Clear()
        T_Selling_Price_Carat.Clear()
        T_Total_Selling.Clear()
        T_Service_Supplier_Name.Clear()
        T_Supplier_Name_Stone_Details.Clear()
        S_ID = ""
        Imported_Barcode = ""
        Imported_Carat = ""
        Import_Barcode = ""
        Import_Carat_Flag = ""
        CB_Approximate_Weight.Checked = False
        B_DELETE_ROW.Visible = False
        B_UPDATE_ROW.Visible = False
        ' A default setting of "1" pre-checks both add-cost boxes; any other value, including
        ' empty, unchecks both.
        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default.Trim = "1" Then
            CB_O_Add_Cost.Checked = True
            CB_S_Add_Cost.Checked = True
        Else
            CB_S_Add_Cost.Checked = False
            CB_O_Add_Cost.Checked = False
        End If
        ' Setting "1" enables both boxes; otherwise only non-Admin users have them disabled, and
        ' an Admin keeps whatever Enabled state the boxes already had.
        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control.Trim = "1" Then
            CB_O_Add_Cost.Enabled = True
            CB_S_Add_Cost.Enabled = True
        Else
            If Frm_Main.User_Profile <> "Admin" Then
                CB_S_Add_Cost.Enabled = False
                CB_O_Add_Cost.Enabled = False
            End If
        End If

        ' Resets the flag to "1", the same value that typing in the selling-per-carat box sets.
        Check_Stop_Price_Carat_Cost = "1"

    End Sub
    ''' <summary>
    ''' Prefills the import popup with the current barcode; "Maintenance" maps to the inventory
    ''' receiver and every other Receiver value maps to the Diamond PO receiver. Show is non-modal,
    ''' so this handler returns at once.
    ''' </summary>
    Private Sub B_Carat_Import1_Click(sender As Object, e As EventArgs) Handles BP_Carat_Import1.Click

        Frm_Popup_Import_Stock.Barcode = T_Barcode.Text
        If Receiver = "Maintenance" Then
            Frm_Popup_Import_Stock.Receiver = "Inventory Maintenance Details"
        Else
            Frm_Popup_Import_Stock.Receiver = "Diamond PO Details"
        End If
        Frm_Popup_Import_Stock.Stock_Description = Stock_Description
        Frm_Popup_Import_Stock.External_Ref_Number = External_Ref_Number
        Frm_Popup_Import_Stock.L_Weight.Text = "Carat"
        Frm_Popup_Import_Stock.Show()


    End Sub

    ''' <summary>
    ''' Every close path goes through Close_Form_Check; the close is never cancelled here.
    ''' </summary>
    Private Sub Frm_Operations_PO_Diamond_Item_Stone_Details_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Close_Form_Check()

    End Sub
    Sub Close_Form_Check()


        ' Closes the connection first and ignores any error, because SqlConnection.Open throws if
        ' the connection is already open and the Maintenance branch below opens it.
        Try
            con.Close()
        Catch
        End Try

        ' With an empty grid, nothing is sent back and the calling form keeps its values.
        If DG.Rows.Count > 0 Then
            If Receiver = "Diamond PO" Then

                Frm_Operations_PO_Diamond_Item.T_MD_Carat.Text = T_TOTAL_CARATS.Text
                Frm_Operations_PO_Diamond_Item.T_P_Total_Diamond_Stones.Text = T_TOTAL_STONES_COST.Text
                Frm_Operations_PO_Diamond_Item.Total_Stones_Selling_Price = T_TOTAL_STONES_SELLING.Text
                Frm_Operations_PO_Diamond_Item.L_Stones_Selling.Text = "STONES SELLING: " & T_TOTAL_STONES_SELLING.Text
                Frm_Operations_PO_Diamond_Item.L_Total_Stones.Text = "TOTAL STONES: " & T_Total_Stones.Text
                ' An existing non-zero service cost is compared numerically, and the user is
                ' prompted only if cost or selling differ; for example, 150 there and 200 here
                ' prompts, while matching values change nothing. CDbl throws on non-numeric text.
                If Frm_Operations_PO_Diamond_Item.T_P_Other7.Text <> "0" And Frm_Operations_PO_Diamond_Item.T_P_Other7.Text <> "" Then
                    If CDbl(Frm_Operations_PO_Diamond_Item.T_P_Other7.Text) <> CDbl(T_Total_Service_Cost.Text) Or CDbl(Frm_Operations_PO_Diamond_Item.Total_Services_Selling) <> CDbl(T_Total_Service_Selling.Text) Then
                        Dim myString4 = "Settings or Polish or Other Field " & vbCrLf & ", already have Value, if you wish to overide Them Press Yes, If you want to keep existing Values, Press No ?"
                        ' 4 + 256 + 16 is Yes/No buttons, second button (No) as default, and a
                        ' critical icon, so pressing Enter keeps the existing values.
                        Dim Button4 = 4 + 256 + 16
                        Dim myTitle4 = "Confirm !"
                        Dim myResult4 = Cls_Other_Functions.LocalizedMsgBox(myString4, Button4, myTitle4)
                        If myResult4 = MsgBoxResult.Yes Then
                            Frm_Operations_PO_Diamond_Item.T_P_Other7.Text = T_Total_Service_Cost.Text
                            Frm_Operations_PO_Diamond_Item.Total_Services_Selling = T_Total_Service_Selling.Text

                        End If
                    End If
                Else

                    ' An empty or "0" service cost on the calling form is overwritten without
                    ' asking.
                    Frm_Operations_PO_Diamond_Item.T_P_Other7.Text = T_Total_Service_Cost.Text
                    Frm_Operations_PO_Diamond_Item.Total_Services_Selling = T_Total_Service_Selling.Text
                End If

                ' Recalculates only after all totals have been copied, so the new values are
                ' included.
                Frm_Operations_PO_Diamond_Item.Cal_Total()
            ElseIf Receiver = "Maintenance" Then

                ' Maintenance first saves Inv_ST_MID to the inventory row given by the maintenance
                ' form's Inv_Id, using parameters, and then updates that form's fields.
                sql = " Update Inventory set
                            Inv_ST_MID=@Inv_ST_MID
                            Where ID=@ID  "

                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Frm_Operations_Inventory_Maintenance_Production.Inv_Id
                cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
                cmd.ExecuteNonQuery()
                con.Close()

                Frm_Operations_Inventory_Maintenance_Production.T_MD_Carat.Text = T_TOTAL_CARATS.Text
                Frm_Operations_Inventory_Maintenance_Production.L_Total_Carats.Text = "TOTAL CARATS: " & T_TOTAL_CARATS.Text
                Frm_Operations_Inventory_Maintenance_Production.T_P_Total_Diamond_Stones.Text = T_TOTAL_STONES_COST.Text
                Frm_Operations_Inventory_Maintenance_Production.Total_Stones_Selling_Price = T_TOTAL_STONES_SELLING.Text
                Frm_Operations_Inventory_Maintenance_Production.L_Stones_Selling.Text = "STONES SELLING: " & T_TOTAL_STONES_SELLING.Text
                Frm_Operations_Inventory_Maintenance_Production.L_Total_Stones.Text = "TOTAL STONES: " & T_Total_Stones.Text

                If Frm_Operations_Inventory_Maintenance_Production.T_P_Other7.Text <> "0" And Frm_Operations_Inventory_Maintenance_Production.T_P_Other7.Text <> "" Then
                    If CDbl(Frm_Operations_Inventory_Maintenance_Production.T_P_Other7.Text) <> CDbl(T_Total_Service_Cost.Text) Or CDbl(Frm_Operations_Inventory_Maintenance_Production.Total_Services_Selling) <> CDbl(T_Total_Service_Selling.Text) Then
                        Dim myString4 = "Settings or Polish or Other Fields" & vbCrLf & ", already have Value, if you wish to overide Them Press Yes, If you want to keep existing Values, Press No ?"
                        Dim Button4 = 4 + 256 + 16
                        Dim myTitle4 = "Confirm !"
                        Dim myResult4 = Cls_Other_Functions.LocalizedMsgBox(myString4, Button4, myTitle4)
                        If myResult4 = MsgBoxResult.Yes Then
                            Frm_Operations_Inventory_Maintenance_Production.T_P_Other7.Text = T_Total_Service_Cost.Text
                            Frm_Operations_Inventory_Maintenance_Production.Total_Services_Selling = T_Total_Service_Selling.Text

                        End If
                    End If
                Else

                    Frm_Operations_Inventory_Maintenance_Production.T_P_Other7.Text = T_Total_Service_Cost.Text
                    Frm_Operations_Inventory_Maintenance_Production.Total_Services_Selling = T_Total_Service_Selling.Text
                End If

                ' The maintenance form's recalculation runs after its service fields are settled.
                Frm_Operations_Inventory_Maintenance_Production.Cal_Total_Cost()
            End If

            If Receiver = "Diamond PO" Then
                ' And binds tighter than Or, so this reads (Added_S_ID set And add-cost checked)
                ' Or Added_Import_Flag = "1"; an import flag of "1" yields "1" even with the box
                ' unchecked.
                If Added_S_ID <> "" And CB_S_Add_Cost.Checked = True Or Added_Import_Flag = "1" Then
                    Frm_Operations_PO_Diamond_Item.Check_Stones_Other_Details = "1"
                Else
                    Frm_Operations_PO_Diamond_Item.Check_Stones_Other_Details = "0"
                End If

            ElseIf Receiver = "Maintenance" Then


            End If
        End If
        ' Cleared on every close, even when the grid is empty.
        NoUpdate = ""


    End Sub


    ''' <summary>
    ''' Accepts only digits, backspace (8) and period (46), and rejects a second period; typing a
    ''' total cost sets the flag to "0".
    ''' </summary>
    Private Sub T_Total_Cost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Cost.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Cost = "0"
            If e.KeyChar = "." Then
                If T_Total_Cost.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Same filter as the total-cost box, but typing a selling price per carat sets the flag to
    ''' "1".
    ''' </summary>
    Private Sub T_Selling_Price_Carat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_Carat.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Cost = "1"
            If e.KeyChar = "." Then
                If T_Selling_Price_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub T_Total_Selling_KeyDown(sender As Object, e As KeyEventArgs) Handles T_Total_Selling.KeyDown


    End Sub

    ''' <summary>
    ''' Same filter again; typing a total selling value sets the flag to "0", like total cost.
    ''' </summary>
    Private Sub T_Total_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Selling.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Cost = "0"
            If e.KeyChar = "." Then
                If T_Total_Selling.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Copies the purchase price per carat as a starting selling price; no key is pressed, so the
    ''' flag is left unchanged.
    ''' </summary>
    Private Sub T_Selling_Price_Carat_DoubleClick(sender As Object, e As EventArgs) Handles T_Selling_Price_Carat.DoubleClick

        T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text


    End Sub


End Class
