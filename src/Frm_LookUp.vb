' Hands the row clicked in the account grid DG to the screen named by Receiver, with one ElseIf
' branch per screen. A branch copies the row's ID, name, balances and contact columns into
' controls and fields on that screen's default form instance. Some branches first refuse the pick
' while the target form is already open, or tell a blocked client to contact a manager. Some
' branches then show the target; the rest only fill it. After a matched branch runs, the look-up
' closes, unless the pick was refused because a target form is open. Two branches also write to
' the database through the shared sql, cmd, adp and con members: one inserts a new setting order
' and one saves a repair item's new supplier. Every read assumes the grid holds the list shape
' that the branch expects, whether it reads by column position, by column name or from ds at the
' grid row index.
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports Newtonsoft.Json.Linq

Partial Public Class Frm_LookUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands the clicked row to the screen named by the exact text in Receiver. Most columns are
    ''' read by position, and the positions depend on which list was loaded. Client lists use: ID 1,
    ''' name 2, balance 3, mobile 4, email 5, address 6, discount 8, block flag 12, gold/995 balance
    ''' 17, country 20, MOF 21, town, state and postcode 24 to 26, wholesaler 27. Supplier lists
    ''' use: money 3, gold 4, MOF 5, mobile 7, address 9. Other accounts use: MOF 4, mobile 6,
    ''' address 8. Reordering a query's columns shifts every positional read here without any error.
    ''' Target forms are default form instances, so values set here land on the same instance that a
    ''' later Show displays.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Requires at least one selected row, since SelectedRows.Item(0) is read without a count
        ' check. A click on the grid's last row does nothing.
        If DG.SelectedRows.Item(0).Index <> DG.RowCount - 1 Then

            ' Column 1 is the account ID; a row without one is ignored.
            If DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString <> "" Then

                ' Branches are tested in order and the first exact match wins. Each branch is
                ' written on its own, so changing one screen's column reads never reaches the
                ' others, even where two branches read the same columns.
                If Receiver = "Client Profile" Then


                    ' An already open profile is never overwritten. The pick is refused and the
                    ' lookup stays open, because Exit Sub skips Me.Close.
                    If Application.OpenForms().OfType(Of Frm_Accounts_Client_New).Any Then
                        ' Exit Sub leaves both the open profile and this look-up untouched, so the
                        ' user can close the profile and click the same row again.
                        LocalizedMsgBox("Close the Client Profile Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' The profile is put into its existing-account state: saving is disabled,
                    ' while update and delete are enabled for the picked account.
                    Frm_Accounts_Client_New.B_Save1.Enabled = False
                    Frm_Accounts_Client_New.B_Update1.Enabled = True
                    Frm_Accounts_Client_New.B_Delete1.Enabled = True

                    ' Both branches hide the discount label and box; only CB_Fidelity differs. The
                    ' test is on text, so exactly "0" or "" clears it, while "0.00" or "0.5" sets
                    ' it.
                    If DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "0" Or DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "" Then
                        Frm_Accounts_Client_New.L_Discount.Visible = False
                        Frm_Accounts_Client_New.T_Discount.Visible = False
                        Frm_Accounts_Client_New.CB_Fidelity.Checked = False
                    Else
                        Frm_Accounts_Client_New.L_Discount.Visible = False
                        Frm_Accounts_Client_New.T_Discount.Visible = False
                        Frm_Accounts_Client_New.CB_Fidelity.Checked = True
                    End If

                    ' The caption is replaced before Show, so the window opens already titled for
                    ' an update.
                    Frm_Accounts_Client_New.Text = "Accounts -> Client -> Update Profile"
                    Frm_Accounts_Client_New.L_Client_ID.Visible = True
                    ' Every cell is turned into text with ToString. A cell holding DBNull, as a
                    ' database NULL does in a bound grid, gives an empty string, so NULL fields
                    ' and blank fields land in the target boxes the same way.
                    Frm_Accounts_Client_New.T_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Mobile, email and address sit at columns 4 to 6 of the client list. Remarks,
                    ' discount, code and group follow at columns 7 to 10.
                    Frm_Accounts_Client_New.T_Mobile.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_EMAIL.Text = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_Address.Text = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_Remarks.Text = DG.Item(7, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_Discount.Text = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_Code.Text = DG.Item(9, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.CB_Group.Text = DG.Item(10, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' MOF comes from column 21, past the flag and image columns. This read moves
                    ' if any column is added earlier in the client query.
                    Frm_Accounts_Client_New.T_MOF.Text = DG.Item(21, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Loss percentage and labor per gram are read by column name, not by position,
                    ' so a column reorder leaves these two reads correct. A list that lacks either
                    ' column makes the read fail with an exception.
                    Frm_Accounts_Client_New.T_Default_Loss_Percentage.Text = DG.Item("Default_Loss_Percentage", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_Default_Labor_Per_Gram.Text = DG.Item("Default_Labor_Per_Gram", DG.SelectedRows.Item(0).Index).Value.ToString

                    ' Only the text "1", after trimming, counts as set; "", "0" or any other text
                    ' clears the box. The same rule applies to the birthday, skip-bill and
                    ' wholesaler flags below.
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        Frm_Accounts_Client_New.CB_Block_Client.Checked = True
                    Else
                        Frm_Accounts_Client_New.CB_Block_Client.Checked = False
                    End If

                    ' The column index is the value of WH_KEYBOARD_LL, not a literal. Changing
                    ' that constant changes which column is read as Reference.
                    Frm_Accounts_Client_New.T_Reference.Text = DG.Item(WH_KEYBOARD_LL, DG.SelectedRows.Item(0).Index).Value.ToString

                    If DG.Item(14, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        Frm_Accounts_Client_New.CB_Bday_Flag.Checked = True
                    Else
                        Frm_Accounts_Client_New.CB_Bday_Flag.Checked = False
                    End If
                    ' DTP_DOB.Text is parsed with the current culture. Empty text resets the
                    ' picker, and text that does not parse throws.
                    Frm_Accounts_Client_New.DTP_DOB.Text = String.Format("{0:d}", DG.Item(15, DG.SelectedRows.Item(0).Index).Value)

                    ' Ring size, image file name and image path come from columns 16, 18 and 19.
                    ' Column 17, the gold balance, is not used by the profile.
                    Frm_Accounts_Client_New.T_Ring_Size.Text = DG.Item(16, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' File_Name and Directory are set before the image load below. That load reads
                    ' Directory back from the profile form, not from the grid.
                    Frm_Accounts_Client_New.File_Name = DG.Item(18, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.Directory = DG.Item(19, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.CB_Country.Text = DG.Item(20, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Directory holds the full image path. Image.FromFile keeps the file open for
                    ' as long as the image is in use. If this load fails for any reason, the
                    ' placeholder is loaded instead. A failure there is not caught and leaves this
                    ' handler.
                    Try
                        ' An empty Directory makes FromFile throw, so an account with no stored
                        ' image path also ends up showing the placeholder.
                        Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = System.Drawing.Bitmap.FromFile(Frm_Accounts_Client_New.Directory)
                        ' Both the image and the placeholder use Zoom layout, so the picture is
                        ' scaled to fit the box while keeping its proportions.
                        Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
                    Catch ex As Exception
                        Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = System.Drawing.Bitmap.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                        Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
                    End Try

                    ' Client_ID receives the same column 1 value as T_ID, so the profile carries
                    ' the ID both in a visible box and in a field.
                    Frm_Accounts_Client_New.Client_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString

                    If DG.Item(22, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        Frm_Accounts_Client_New.CB_Skip_Bill.Checked = True
                    Else
                        Frm_Accounts_Client_New.CB_Skip_Bill.Checked = False
                    End If

                    ' Instagram comes from column 23, right after the skip-bill flag.
                    Frm_Accounts_Client_New.T_Instagram.Text = DG.Item(23, DG.SelectedRows.Item(0).Index).Value.ToString

                    ' Town, state and postcode go into three separate boxes here. Most other
                    ' client branches append them to a single multi-line address instead.
                    Frm_Accounts_Client_New.T_TOWN.Text = DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_STATE.Text = DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_New.T_POSTCODE.Text = DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Warehouse is read by name, like the loss and labor columns, so its position
                    ' in the list does not matter.
                    Frm_Accounts_Client_New.CB_Warehouse.Text = DG.Item("Warehouse", DG.SelectedRows.Item(0).Index).Value.ToString

                    ' Receiver on the profile is set only after every field is filled. The sales,
                    ' production template and quotation branches set their own text on the same
                    ' profile and do not show it.
                    Frm_Accounts_Client_New.Receiver = "Client Profile"


                    If DG.Item(27, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        Frm_Accounts_Client_New.CB_Wholesaler.Checked = True
                    Else
                        Frm_Accounts_Client_New.CB_Wholesaler.Checked = False
                    End If

                    ' Show runs only after all values are in place. Me.Close then closes just this
                    ' look-up; the profile is a separate window and stays open.
                    Frm_Accounts_Client_New.Show()
                    Me.Close()
                ElseIf Receiver = "Single SMS" Then
                    ' Show is not called here. The values go to the default instance and are
                    ' visible only if that form is already open. The same applies to the other
                    ' branches that do not call Show.
                    Frm_Bulk_SMS_Single_Client.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Mobile is column 4 of the client list; the name went into T_Name just above.
                    Frm_Bulk_SMS_Single_Client.T_Mobile.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The check box is ticked on every pick, and nothing in this branch ever
                    ' clears it.
                    Frm_Bulk_SMS_Single_Client.CB_SMS_Client_Name.Checked = True
                    Me.Close()
                ElseIf Receiver = "Sales Simulation" Then

                    ' The sales simulation receives only the name and the ID. The row's balances
                    ' and contact columns are not passed.
                    Frm_Operations_Sales_Simulation.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString

                    Frm_Operations_Sales_Simulation.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString

                    Me.Close()
                ElseIf Receiver = "Link Supplier Client" Then
                    ' The picked client is linked by putting its name in T_Account_Name and its ID
                    ' in C_ID on the supplier form.
                    Frm_Accounts_Supplier_New.T_Account_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString

                    Frm_Accounts_Supplier_New.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString

                    ' BringToFront only raises the supplier form in the window order. It does not
                    ' show a form that is not already visible.
                    Frm_Accounts_Supplier_New.BringToFront()

                    Me.Close()
                ElseIf Receiver = "Transfer Money From" Then
                    ' From and To fill separate fields of one transfer form, so picking one side
                    ' leaves the other untouched.
                    Frm_Operations_Transfer_Money_Between_Clients.C_ID_From = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The money balance is column 3 and the gold balance is column 17 of the
                    ' client list. Both go over as unconverted text.
                    Frm_Operations_Transfer_Money_Between_Clients.T_Client_From.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer_Money_Between_Clients.T_Balance_Client_From.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer_Money_Between_Clients.Balance_From_Gold = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Transfer Money To" Then
                    Frm_Operations_Transfer_Money_Between_Clients.C_ID_To = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer_Money_Between_Clients.T_Client_To.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer_Money_Between_Clients.T_Balance_Client_To.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer_Money_Between_Clients.Balance_To_Gold = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString


                    Me.Close()
                ElseIf Receiver = "Polish Operation New" Then

                    ' An open polish order blocks the pick, and Exit Sub keeps the look-up open,
                    ' as it does for the client profile.
                    If Application.OpenForms().OfType(Of Frm_Operations_Polish_New).Any Then
                        LocalizedMsgBox("Close the Polish Order Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If

                    ' The ID, name and balance fill visible boxes, while mobile, email, address
                    ' and MOF go into fields on the polish form.
                    Frm_Operations_Polish_New.T_C_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_New.T_Client.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_New.T_Balance.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_New.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_New.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_New.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_New.MOF = DG.Item(21, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' receiver is set to "NEW" before Show, so the polish form already holds it
                    ' when it opens.
                    Frm_Operations_Polish_New.receiver = "NEW"
                    Frm_Operations_Polish_New.Show()
                    Me.Close()
                ElseIf Receiver = "Customer 360" Then
                    ' Here an open Customer 360 is closed instead of the pick being refused. The
                    ' next reference to the default instance creates a fresh form, so C_ID is set
                    ' on a new instance before Show.
                    If Application.OpenForms().OfType(Of Frm_Customer_360).Any Then

                        Frm_Customer_360.Close()

                    End If
                    ' C_ID is set after the close, on the instance that Show then displays.
                    Frm_Customer_360.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Customer_360.Show()
                    Me.Close()
                ElseIf Receiver = "New Setting Order" Then
                    ' The page whose NEW opened this look-up may have been closed since: it is shown
                    ' first, so that its Load (which fills the order list on TP_Main) runs before
                    ' TP_Main is taken out below.
                    Frm_Operations_Setting_Order.Show()
                    ' TP_Details is added before SelectTab, which can only select a page already
                    ' in TC_Setting. Removing TP_Main leaves the details page as the only one
                    ' shown.
                    Frm_Operations_Setting_Order.TC_Setting.Controls.Add(Frm_Operations_Setting_Order.TP_Details)
                    Frm_Operations_Setting_Order.TC_Setting.Controls.Remove(Frm_Operations_Setting_Order.TP_Main)
                    Frm_Operations_Setting_Order.TC_Setting.SelectTab(Frm_Operations_Setting_Order.TP_Details)
                    Frm_Operations_Setting_Order.TP_Details.Show()

                    ' C_ID and the client name are set after the form and its tabs are arranged,
                    ' and before the order number is allocated.
                    Frm_Operations_Setting_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Setting_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Now() is turned into text once, using the current culture. The same text
                    ' goes to the Entry_Date parameter and to the form, so both carry the
                    ' identical value.
                    Dim rd As String = Now()

                    ' The next O_ID is the current maximum plus one; for example, a maximum of 41
                    ' gives 42. An empty table still returns one row, with a NULL maximum; that
                    ' reads back as "" and becomes "1". CInt throws if the stored maximum is not
                    ' integer text or is outside the Int32 range.
                    sql = "select max(O_ID) from Setting_orders"
                    ' cmd and adp are replaced for this query. con is opened just before the query
                    ' runs and closed right after.
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    ' Fill finds con already open and leaves it open, so the explicit Close after
                    ' it is what releases the connection.
                    adp.Fill(dt)
                    con.Close()
                    ' DG_Temp is used only to read the single result cell. Binding replaces
                    ' whatever it showed before.
                    DG_Temp.DataSource = dt
                    ' When DG_Temp holds exactly one row, numbering starts at "1" without reading
                    ' the cell.
                    If DG_Temp.RowCount = 1 Then
                        O_ID = "1"
                    Else
                        ' Item(0, 0) is the only column of the first row, which holds the
                        ' max(O_ID) value.
                        O_ID = DG_Temp.Item(0, 0).Value.ToString
                        If O_ID = "" Then
                            O_ID = "1"
                        Else
                            ' O_ID holds text, so the Integer sum is converted back to text: a
                            ' stored maximum of "9" gives "10".
                            O_ID = CInt(O_ID) + 1
                        End If

                    End If
                    ' The order row is written the moment the client is picked, with Status 'Open'
                    ' and Delete_Flag '0'. The setting order form only receives the number
                    ' afterwards, so the row exists even if that form is then left unsaved.
                    sql = "Insert into Setting_Orders (O_ID, Entry_Date,C_ID,Status,Delete_Flag)  values (@O_ID,@Entry_Date,@C_ID,'Open','0')"
                    ' A new command is built for the insert. AddWithValue takes each parameter's
                    ' type from its value, so O_ID and Entry_Date are sent as string parameters.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@O_ID", O_ID)
                    cmd.Parameters.AddWithValue("@Entry_Date", rd)
                    ' The client ID is read again from column 1, the same value given to C_ID on
                    ' the form above.
                    cmd.Parameters.AddWithValue("@C_ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The status and entry date shown on the form match what the insert wrote:
                    ' "Open" and the same rd text.
                    Frm_Operations_Setting_Order.CB_Status.Text = "Open"
                    Frm_Operations_Setting_Order.Entry_Date = rd
                    ' T_O_ID shows the number just inserted, so the form and the Setting_Orders
                    ' row refer to the same order.
                    Frm_Operations_Setting_Order.T_O_ID.Text = O_ID
                    Me.Close()
                ElseIf Receiver = "Supplier Special Order" Then
                    ' Supplier picks fill S_ID and T_Supplier_Name. The Client Special Order
                    ' branch fills Client_Id and T_Client_Name on the same form, so each side
                    ' keeps what the other set.
                    Frm_Operations_Special_Order.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Special_Order.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()

                ElseIf Receiver = "PO OTHER DETAILS" Then
                    ' PO OTHER DETAILS and Diamond PO Stone Details both set S_ID on this details
                    ' form, so the later pick wins. Each branch keeps its own C_ID member:
                    ' Supplier_C_ID_Others here and Supplier_C_ID_Stones there.
                    Frm_Operations_PO_Diamond_Item_Stone_Details.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Item_Stone_Details.T_Service_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The supplier list carries its own C_ID column. It is read by name and kept
                    ' apart from the supplier ID in column 1.
                    Frm_Operations_PO_Diamond_Item_Stone_Details.Supplier_C_ID_Others = DG.Item("C_ID", DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()

                ElseIf Receiver = "Inventory Diamond Maintenance Supplier Change" Then
                    Frm_Operations_Inventory_Maintenance_Production.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Production.L_Supplier.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Update_Supplier is called only after S_ID and L_Supplier hold the new
                    ' supplier, so it runs with the picked values already in place.
                    Frm_Operations_Inventory_Maintenance_Production.Update_Supplier()
                    Me.Close()

                ElseIf Receiver = "Tranfer Inventory To Supplier" Then
                    ' This branch answers only to Receiver text spelled exactly "Tranfer Inventory
                    ' To Supplier", because the comparison is letter for letter.
                    Frm_Operations_Transfer_Inventory_To_Supplier.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer_Inventory_To_Supplier.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Client Special Order" Then
                    ' Client picks on the special order form also copy the mobile, the address and
                    ' both balances, which the supplier side does not.
                    Frm_Operations_Special_Order.Client_Id = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Special_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Special_Order.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Address is read by name here, while most client branches take it by position
                    ' from column 6.
                    Frm_Operations_Special_Order.Address = DG.Item("Address", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Special_Order.Balance_Before_USD = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The gold balance in column 17 becomes Balance_Before_Gold, next to the money
                    ' balance taken from column 3.
                    Frm_Operations_Special_Order.Balance_Before_Gold = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString

                    Me.Close()

                ElseIf Receiver = "Online Order" Then
                    ' Online orders get the ID, the name, the mobile and the address read by
                    ' column name. Town, state and postcode are not appended here.
                    Frm_Operations_Online_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Online_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Online_Order.T_Mobile.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Online_Order.T_Address.Text = DG.Item("Address", DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Daily Transactions" Then
                    ' Only the ID and the name are passed; the daily transactions form receives no
                    ' balance.
                    Frm_Operations_Daily_Transaction.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Daily_Transaction.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString

                    Me.Close()

                ElseIf Receiver = "Client Buy Gold WholeSale" Then
                    ' The three wholesale forms take the same ID and name columns but show
                    ' different balances. This one shows none, the second shows money and gold,
                    ' and the third shows money, gold and silver.
                    Frm_Operations_WholeSale1.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_WholeSale1.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Client Buy Gold WholeSale2" Then
                    Frm_Operations_WholeSale2.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_WholeSale2.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Math.Round receives text and converts it to Double implicitly, so a blank or
                    ' non-numeric balance throws. Midpoints round to even: "0.125" shows as 0.12
                    ' and "1234.567" as 1234.57.
                    Frm_Operations_WholeSale2.L_Balance_Money.Text = "Balance Money " & Math.Round(CDbl(DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    ' The gold balance is read by the column name "995 Balance", so this branch
                    ' needs a client list that has that column.
                    Frm_Operations_WholeSale2.L_Balance_Gold.Text = "Balance Gold " & Math.Round(CDbl(DG.Item("995 Balance", DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    Me.Close()
                ElseIf Receiver = "Client Buy Gold WholeSale3" Then
                    Frm_Operations_WholeSale3.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_WholeSale3.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Mobile is read by name here, not by position 4 as in most client branches.
                    Frm_Operations_WholeSale3.Mobile = DG.Item("Mobile", DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The loss and labor defaults are each written twice from the same named
                    ' columns: once into a visible box and once into a field.
                    Frm_Operations_WholeSale3.T_Loss.Text = DG.Item("Default_Loss_Percentage", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_WholeSale3.T_Labor.Text = DG.Item("Default_Labor_Per_Gram", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_WholeSale3.Client_Loss = DG.Item("Default_Loss_Percentage", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_WholeSale3.Client_Labor = DG.Item("Default_Labor_Per_Gram", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_WholeSale3.L_Balance_Money.Text = "Balance Money " & Math.Round(CDbl(DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    Frm_Operations_WholeSale3.L_Balance_Gold.Text = "Balance Gold " & Math.Round(CDbl(DG.Item("995 Balance", DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    ' The silver balance is read by the name "Silver Balance" and rounded to two
                    ' places like the other two balances.
                    Frm_Operations_WholeSale3.L_Balance_Silver.Text = "Balance Silver " & Math.Round(CDbl(DG.Item("Silver Balance", DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    Me.Close()
                ElseIf Receiver = "Wholesales RV" Then
                    Frm_Operations_Whole_Sales_RV.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Whole_Sales_RV.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The same two-place rounding of money and gold is applied as for the second
                    ' wholesale form.
                    Frm_Operations_Whole_Sales_RV.L_Balance_Money.Text = "Balance Money " & Math.Round(CDbl(DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    Frm_Operations_Whole_Sales_RV.L_Balance_Gold.Text = "Balance Gold " & Math.Round(CDbl(DG.Item("995 Balance", DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    Me.Close()
                ElseIf Receiver = "Revoke SO" Then
                    ' Only the ID and the name are passed when revoking a special order.
                    Frm_Operations_Return_Special_Maintenance_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Return_Special_Maintenance_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString

                    Me.Close()
                ElseIf Receiver = "Supplier Purchase Details" Then
                    ' The picked account's ID goes into a member named C_ID on this form.
                    Frm_Operations_Purchase_From_Supplier_Detailed.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Purchase_From_Supplier_Detailed.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()

                ElseIf Receiver = "Supplier Gold Bulk Import" Then
                    ' This Receiver text and the next one do the same thing: both fill S_ID and
                    ' T_Supplier_Name on the import form.
                    Frm_Import_Excel.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Import_Excel.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()

                ElseIf Receiver = "Supplier Gold Bulk Import Screen" Then
                    Frm_Import_Excel.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Import_Excel.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()

                ElseIf Receiver = "Report SO" Then
                    ' Report filters receive only the ID and the name.
                    Frm_Reports_Special_Orders.C_Id = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Reports_Special_Orders.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Consignment New" Then
                    ' The consignment form gets the client's name twice, once for the order and
                    ' once for the certificate.
                    Frm_Operations_Consignment_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Order.T_Name_Certificate.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Order.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The label joins "Balance", the main currency label and the raw balance text
                    ' with single spaces. With a currency label of "USD" and a balance of "150",
                    ' it reads "Balance USD 150".
                    Frm_Operations_Consignment_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' MOF is column 21 of the client list, the same column the profile uses.
                    Frm_Operations_Consignment_Order.MOF = DG.Item(21, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Order.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Order.T_Mobile_Certificate.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Order.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Address starts from column 6 and can then grow by up to three more lines.
                    Frm_Operations_Consignment_Order.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Town, state and postcode are each appended on a new line, and only when not
                    ' blank. For example, address "Shop 4", a blank town, a blank state and
                    ' postcode "1200" give two lines: "Shop 4" and "1200".
                    If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Operations_Consignment_Order.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Operations_Consignment_Order.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Operations_Consignment_Order.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    ' Client_Discount takes column 8 as raw text, without the zero test that the
                    ' profile's fidelity rule applies.
                    Frm_Operations_Consignment_Order.Client_Discount = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Order.Country = DG.Item(20, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Only the text "1" marks a wholesaler and ticks CB_Split_Charges. The other
                    ' path sets Wholesaler to "0" but leaves CB_Split_Charges in whatever state it
                    ' already had.
                    If DG.Item(27, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        Frm_Operations_Consignment_Order.Wholesaler = "1"
                        Frm_Operations_Consignment_Order.CB_Split_Charges.Checked = True
                    Else
                        Frm_Operations_Consignment_Order.Wholesaler = "0"
                    End If
                    ' Control.Focus has no effect while a form cannot take focus, so this helps
                    ' only when the consignment form is already showing.
                    Frm_Operations_Consignment_Order.T_S_Barcode.Focus()
                    Me.Close()
                ElseIf Receiver = "Discount New" Then
                    ' The discount form gets the ID from column 1 here and the discount from
                    ' column 8 below.
                    Frm_Operations_Polish_Discount.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' T_Client joins the name, balance and mobile with single spaces. The balance
                    ' and mobile are also passed separately.
                    Frm_Operations_Polish_Discount.T_Client.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString & " " & DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString & " " & DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The balance and the discount also go into their own boxes, so they can be
                    ' read without splitting T_Client.
                    Frm_Operations_Polish_Discount.T_Account_Balance.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_Discount.T_Discount.Text = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_Discount.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Polish_Discount.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' There is no open-form check here. If the discount form is already open, its
                    ' values are overwritten in place and Show keeps it visible.
                    Frm_Operations_Polish_Discount.Show()
                    Me.Close()
                ElseIf Receiver = "Consignment Actions" Then
                    Frm_Operations_Consignment_Orders_Actions.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Consignment_Orders_Actions.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Consignment Inventory Report" Then
                    Frm_Reports_Consignment_Inventory.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Reports_Consignment_Inventory.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Gems PO" Then
                    ' Gems PO takes the supplier ID, the name and the supplier's C_ID by column
                    ' name; the default currency comes from ds below.
                    Frm_Operations_PO_Gems.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Gems.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Gems.C_ID = DG.Item("C_ID", DG.SelectedRows.Item(0).Index).Value.ToString
                    ' ds.Rows is indexed by the grid row index. That matches only while the grid
                    ' rows are in the same order as ds. Sorting a DataTable-bound grid reorders
                    ' its view, not ds.Rows, so this read would then return another account's
                    ' Default_Currency.
                    Frm_Operations_PO_Gems.Default_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString()
                    Me.Close()
                ElseIf Receiver = "Client Details" Then
                    If Application.OpenForms().OfType(Of Frm_Reports_Client_Details).Any Then
                        LocalizedMsgBox("Close the Client Details Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' The label uses a fixed "$" sign rather than Main_Currency_Label. A client
                    ' named Client A with a balance of "20" shows "Sales Details for Client A,
                    ' Current Balance $20".
                    Frm_Reports_Client_Details.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Reports_Client_Details.L_Client.Text = "Sales Details for " & DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString & ", Current Balance $" & DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Reports_Client_Details.Show()

                    Me.Close()
                ElseIf Receiver = "Gold PO" Then
                    ' Gold PO passes the same four values as Gems PO: the supplier ID, the name,
                    ' C_ID and the default currency.
                    Frm_Operations_Gold_Silver_PO.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Gold_Silver_PO.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Gold_Silver_PO.C_ID = DG.Item("C_ID", DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Default_Currency is read from ds at the grid row index, with the same
                    ' row-order dependence as in Gems PO.
                    Frm_Operations_Gold_Silver_PO.Default_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString()
                    Me.Close()
                ElseIf Receiver = "Supplier WholeSale" Then
                    ' Supplier wholesale rounds money and gold to two places. It reads money by
                    ' position 3 and gold by name.
                    Frm_Operations_Supplier_WholeSale.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Supplier_WholeSale.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Supplier_WholeSale.L_Balance_Money.Text = "Balance Money " & Math.Round(CDbl(DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    ' Supplier lists name their gold column "Balance (GOLD)", where client lists
                    ' use "995 Balance".
                    Frm_Operations_Supplier_WholeSale.L_Balance_Gold.Text = "Balance Gold " & Math.Round(CDbl(DG.Item("Balance (GOLD)", DG.SelectedRows.Item(0).Index).Value.ToString), 2)
                    Me.Close()
                ElseIf Receiver = "Gems Update" Then
                    ' The supplier's money and gold balances, columns 3 and 4 of the supplier
                    ' list, are set before Update_Supplier runs.
                    Frm_Operations_Inventory_Maintenance_Gems.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Gems.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Gems.Supplier_USD = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Gems.Supplier_Gold = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Gems.Update_Supplier()
                    Me.Close()
                ElseIf Receiver = "Setting Supplier" Then
                    ' Setting Supplier fills S_ID on the same setting order form whose C_ID the
                    ' New Setting Order branch sets, so the two picks do not overwrite each other.
                    Frm_Operations_Setting_Order.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Setting_Order.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()

                ElseIf Receiver = "Move From" Then
                    ' From and To write different members of the move form, so the two sides can
                    ' be picked in either order.
                    Frm_Operations_Move_Amount_Supplier_To_Supplier.S_ID_From = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Move_Amount_Supplier_To_Supplier.T_From.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Move To" Then
                    Frm_Operations_Move_Amount_Supplier_To_Supplier.S_ID_To = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Move_Amount_Supplier_To_Supplier.T_To.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "PO Gold" Then
                    Frm_Operations_Production_Gold.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Production_Gold.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Column 12 of a supplier list is the production loss-benefit flag, the same
                    ' column the supplier profile reads into CB_Production_Loss_Benefit. In client
                    ' lists, column 12 is the block flag instead.
                    Frm_Operations_Production_Gold.Prod_Loss_Benefit = DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "PO Stones" Then
                    Frm_Operations_Production_Stones.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Production_Stones.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "PO Others" Then
                    Frm_Operations_Production_Others.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Production_Others.T_Supplier.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' This uses the same loss-benefit column as PO Gold, but the name goes into
                    ' T_Supplier.
                    Frm_Operations_Production_Others.Prod_Loss_Benefit = DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Production Gold Details" Then
                    ' The three production detail branches all write S_ID on the same production
                    ' form, so the latest pick replaces it. Each branch puts the name into its own
                    ' box.
                    Frm_Operations_Production.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Production.T_Supplier_Name_Gold.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Production Stone Details" Then
                    Frm_Operations_Production.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Production.T_Supplier_Name_Stone_Details.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Production Other Details" Then
                    Frm_Operations_Production.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Production.T_Service_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "D PO" Then
                    ' The diamond PO reads the supplier's C_ID and default currency in the same
                    ' way as Gems PO.
                    Frm_Operations_PO_Diamond_Item.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Item.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Item.C_ID = DG.Item("C_ID", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Item.Default_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString()
                    Me.Close()
                ElseIf Receiver = "Diamond PO Stone Details" Then
                    Frm_Operations_PO_Diamond_Item_Stone_Details.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Item_Stone_Details.T_Supplier_Name_Stone_Details.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Item_Stone_Details.Supplier_C_ID_Stones = DG.Item("C_ID", DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Diamond PO Stone Details Gold" Then
                    ' The gold details of a diamond PO store the supplier's C_ID in Supplier_C_ID.
                    Frm_Operations_PO_Diamond_Gold_Details.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.T_Supplier_Name_Gold.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_PO_Diamond_Gold_Details.Supplier_C_ID = DG.Item("C_ID", DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Supplier Gold Maintenance" Then
                    ' The _New members hold the replacement supplier and its money and gold
                    ' balances, from columns 3 and 4 of the supplier list.
                    Frm_Operations_Inventory_Maintenance_Gold.S_ID_New = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Gold.T_New_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Gold.Balance_Before_New = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Inventory_Maintenance_Gold.Balance_Before_Gold_New = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Loyalty Adjustment" Then
                    ' Load_Grid is called only after C_ID, the name and Mobile are in place.
                    Frm_Operations_Adjustment_Customer_Loyalty_Points.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustment_Customer_Loyalty_Points.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustment_Customer_Loyalty_Points.Mobile = DG.Item("Mobile", DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustment_Customer_Loyalty_Points.Load_Grid()
                    Me.Close()
                ElseIf Receiver = "Sales New" Then
                    ' A block flag of "1" stops the hand-off, but Me.Close below still runs. The
                    ' lookup closes either way, and the sales forms receive nothing.
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' The profile form is only primed here, with Receiver and button states;
                        ' it is not shown. The sales order and quotation order forms are both
                        ' filled from the same row.
                        Frm_Accounts_Client_New.Receiver = "Sales New"
                        Frm_Accounts_Client_New.B_Save1.Enabled = False
                        Frm_Accounts_Client_New.B_Update1.Enabled = True
                        Frm_Accounts_Client_New.B_Delete1.Enabled = True

                        ' Same fidelity rule as the Client Profile branch.
                        If DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "0" Or DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "" Then
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = False
                        Else
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = True
                        End If

                        ' The sales order is filled first with C_ID, the name, the certificate
                        ' name and the balance; the quotation form gets a parallel set next.
                        Frm_Operations_Sales_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.T_Name_Certificate.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' The label is built from "Balance", the main currency label and the raw
                        ' balance text, as in the consignment branch.
                        Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString

                        ' The quotation form receives the same client in the same pick, so both
                        ' order screens refer to one client afterwards.
                        Frm_Operations_Quotation_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' Mobile is read by column name here, but by column 4 in the Quotation New
                        ' branch. The two agree only when column 4 is the column named Mobile.
                        Frm_Operations_Quotation_Order.Mobile = DG.Item("Mobile", DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.T_Name_Certificate.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.MOF = DG.Item(21, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.T_Mobile_Certificate.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' The quotation address is extended with town, state and postcode in the
                        ' same way as the consignment address.
                        If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Quotation_Order.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Quotation_Order.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Quotation_Order.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If


                        ' This is a numeric comparison: the text is converted to Double, so "0.00"
                        ' counts as zero here. The discount tests above compare text, and there
                        ' "0.00" counts as non-zero. An empty balance cannot be converted and
                        ' throws.
                        If DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString <> 0 Then
                            ' Red marks a balance that is not zero; the Else path below sets black
                            ' for zero.
                            Frm_Operations_Sales_Order.L_Balance.ForeColor = Color.Red
                            ' Only a non-zero balance changes the payment buttons. With a zero
                            ' balance their visibility stays as it was.
                            If Frm_Main.Cash_Payment_Non_Zero_Balance = "0" Then
                                Frm_Operations_Sales_Order.B_Visa.Visible = False
                                Frm_Operations_Sales_Order.B_Cash.Visible = False
                                Frm_Operations_Sales_Order.P_VISA.Visible = False
                            Else
                                Frm_Operations_Sales_Order.B_Visa.Visible = True
                                Frm_Operations_Sales_Order.B_Cash.Visible = True
                                Frm_Operations_Sales_Order.P_VISA.Visible = True
                            End If

                        Else
                            Frm_Operations_Sales_Order.L_Balance.ForeColor = Color.Black
                        End If

                        ' The contact, discount and country fields follow, read from the same
                        ' positions as in the consignment branch.
                        Frm_Operations_Sales_Order.MOF = DG.Item(21, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.T_Mobile_Certificate.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Sales_Order.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Sales_Order.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Sales_Order.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        Frm_Operations_Sales_Order.Client_Discount = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Sales_Order.Country = DG.Item(20, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' Same wholesaler rule as for consignment: CB_Split_Charges is only ever
                        ' set to True here.
                        If DG.Item(27, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                            Frm_Operations_Sales_Order.Wholesaler = "1"
                            Frm_Operations_Sales_Order.CB_Split_Charges.Checked = True
                        Else
                            Frm_Operations_Sales_Order.Wholesaler = "0"
                        End If
                        ' Focus is requested last, after every value has been set.
                        Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                    End If


                    Me.Close()
                ElseIf Receiver = "Production List Template1" Then
                    ' The block check comes before the open-form check, so a blocked client gets
                    ' the manager message even while the profile page is open.
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' This refusal keeps the lookup open for another try, unlike the
                        ' blocked-client path above it, which closes the lookup.
                        If Application.OpenForms().OfType(Of Frm_Accounts_Client_New).Any Then
                            LocalizedMsgBox("Close the Client Profile Page and try again", MsgBoxStyle.Information, "")
                            Exit Sub
                        End If
                        ' The profile is primed as in the sales branch, with Receiver set to the
                        ' template's text, and it is not shown.
                        Frm_Accounts_Client_New.Receiver = "Production List Template1"
                        Frm_Accounts_Client_New.B_Save1.Enabled = False
                        Frm_Accounts_Client_New.B_Update1.Enabled = True
                        Frm_Accounts_Client_New.B_Delete1.Enabled = True

                        If DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "0" Or DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "" Then
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = False
                        Else
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = True
                        End If
                        ' The template order form receives only the client ID and the name.
                        Frm_Operations_Production_Orders_Template1.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Production_Orders_Template1.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If


                    Me.Close()
                ElseIf Receiver = "Sales Restore" Then
                    ' Restoring deleted orders needs only the client ID and the name.
                    Frm_Operations_Retrieve_Deleted_Orders.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Retrieve_Deleted_Orders.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Quotation New" Then

                    ' Quotation New follows the Sales New pattern without the sales form or the
                    ' balance colouring: the block check, the open-profile check, the profile
                    ' priming and then the quotation fields.
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        If Application.OpenForms().OfType(Of Frm_Accounts_Client_New).Any Then
                            LocalizedMsgBox("Close the Client Profile Page and try again", MsgBoxStyle.Information, "")
                            Exit Sub
                        End If
                        Frm_Accounts_Client_New.Receiver = "Quotation New"


                        Frm_Accounts_Client_New.B_Save1.Enabled = False
                        Frm_Accounts_Client_New.B_Update1.Enabled = True
                        Frm_Accounts_Client_New.B_Delete1.Enabled = True

                        If DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "0" Or DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString = "" Then
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = False
                        Else
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = True
                        End If

                        Frm_Operations_Quotation_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.T_Name_Certificate.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.MOF = DG.Item(21, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' Mobile comes from column 4 here, whereas the Sales New branch reads the
                        ' same form's Mobile by name.
                        Frm_Operations_Quotation_Order.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.T_Mobile_Certificate.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Quotation_Order.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Quotation_Order.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Quotation_Order.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If

                        ' Discount and country are set only in this branch; the quotation fields
                        ' filled by Sales New do not include them.
                        Frm_Operations_Quotation_Order.Client_Discount = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Quotation_Order.Country = DG.Item(20, DG.SelectedRows.Item(0).Index).Value.ToString

                        ' Focus is requested on the quotation barcode box. Like the other Focus
                        ' calls, it has no effect unless that form can take focus.
                        Frm_Operations_Quotation_Order.T_S_Barcode.Focus()
                    End If

                    Me.Close()
                ElseIf Receiver = "Client Payment" Then

                    ' Client995 is compared here without trimming, so " 1" selects the standard
                    ' voucher. The statement branch below trims the same flag.
                    If Frm_Main.Client995 = "1" Then


                        ' Each voucher type has its own open-form check. An open 995 voucher does
                        ' not block the standard voucher, and the reverse also holds.
                        If Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Any Then
                            LocalizedMsgBox("Close the Client Receiver Voucher Page and try again", MsgBoxStyle.Information, "")
                            Exit Sub
                        End If
                        ' The 995 voucher gets the ID, the name, the balance twice (as
                        ' Balance_Before and in T_Account_USD), the contact fields and the gold
                        ' balance from column 17. Its address is not extended with town, state or
                        ' postcode.
                        Frm_Accounts_Client_Receipt_Voucher_995.T_C_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher_995.T_Client_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher_995.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher_995.T_Account_USD.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher_995.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher_995.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher_995.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher_995.Balance_Before_Gold = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' RECEIVER is set to "NEW" before Show, as it is for the standard voucher.
                        Frm_Accounts_Client_Receipt_Voucher_995.RECEIVER = "NEW"
                        Frm_Accounts_Client_Receipt_Voucher_995.Show()
                        Me.Close()
                        ' Without this exit, the standard receipt voucher below would also be
                        ' filled and shown.
                        Exit Sub


                    End If



                    ' This is reached whenever Client995 is anything other than the exact text
                    ' "1".
                    If Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher).Any Then
                        LocalizedMsgBox("Close the Client Receiver Voucher Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' The standard voucher gets the same ID, name, balance and contact columns as
                    ' the 995 voucher, but no gold balance.
                    Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Unlike the 995 voucher, this address gets town, state and postcode appended.
                    If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Accounts_Client_Receipt_Voucher.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Accounts_Client_Receipt_Voucher.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Accounts_Client_Receipt_Voucher.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Receipt_Voucher.Show()
                    Me.Close()

                ElseIf Receiver = "Client Wishlist" Then
                    ' The wishlist needs only C_ID, which is set before Show.
                    If Application.OpenForms().OfType(Of Frm_Operations_Clients_Wishlist).Any Then
                        LocalizedMsgBox("Close the Clients Wishlist Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    Frm_Operations_Clients_Wishlist.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Clients_Wishlist.Show()
                    Me.Close()
                ElseIf Receiver = "Client PV" Then
                    If Application.OpenForms().OfType(Of Frm_Accounts_Client_Payment_Voucher).Any Then
                        LocalizedMsgBox("Close the Client Payment Voucher Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' The payment voucher takes the ID, the name, the balance, the mobile and the
                    ' address. Email is not passed.
                    Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Accounts_Client_Payment_Voucher.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Accounts_Client_Payment_Voucher.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Accounts_Client_Payment_Voucher.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Payment_Voucher.Show()
                    Me.Close()
                ElseIf Receiver = "Appraisal Form" Then
                    ' The appraisal form receives the address directly in its T_Address box, so
                    ' the appended lines appear in the box itself.
                    Frm_Operations_Appraisal.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Appraisal.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Appraisal.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Appraisal.T_Address.Text = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Operations_Appraisal.T_Address.Text &= Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Operations_Appraisal.T_Address.Text &= Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                        Frm_Operations_Appraisal.T_Address.Text &= Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    Me.Close()
                ElseIf Receiver = "Client Buy Gold" Then
                    ' When buying gold, a blocked client gets the message and no values are
                    ' passed; the look-up closes either way.
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' The ID, name, balance, mobile and address are passed; the address is not
                        ' extended here.
                        Frm_Operations_Buy_Gold.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Buy_Gold.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Buy_Gold.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Buy_Gold.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Buy_Gold.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If

                    Me.Close()
                ElseIf Receiver = "Return Diff Client" Then
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' The return form takes the client through Client_ID and T_Client.
                        Frm_Operations_Return.Client_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Return.T_Client.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If
                    Me.Close()

                ElseIf Receiver = "Production Order New" Then
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' This writes C_ID on the same production form whose S_ID the production
                        ' detail branches set, so picking a client leaves the chosen supplier in
                        ' place.
                        Frm_Operations_Production.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Production.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If

                    Me.Close()
                ElseIf Receiver = "Production Order" Then
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' Production orders get the ID, the name, the mobile and the email, but no
                        ' address.
                        Frm_Operations_Production_Order.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Production_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Production_Order.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Production_Order.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    End If


                    Me.Close()
                ElseIf Receiver = "Client Repair" Then

                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' Repair orders take Client_Id, the contact fields and the country, and
                        ' then Instagram and Reference by column name.
                        Frm_Operations_Repair_Order.Client_Id = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Repair_Order.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Repair_Order.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Repair_Order.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Repair_Order.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Repair_Order.Country = DG.Item(20, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' Instagram and Reference are read by name, so they do not depend on the
                        ' positional reads that the profile branch uses for the same data.
                        Frm_Operations_Repair_Order.Instagram = DG.Item("Instagram", DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Repair_Order.Reference = DG.Item("Reference", DG.SelectedRows.Item(0).Index).Value.ToString
                        If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Repair_Order.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Repair_Order.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Repair_Order.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If

                    End If

                    Me.Close()
                ElseIf Receiver = "Client Remodel" Then
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' Remodel fills the same client fields as repair, except Instagram and
                        ' Reference.
                        Frm_Operations_Remodel.Client_Id = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Remodel.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Remodel.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Remodel.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Remodel.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Remodel.Country = DG.Item(20, DG.SelectedRows.Item(0).Index).Value.ToString
                        If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Remodel.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Remodel.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Remodel.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                    End If

                    Me.Close()
                ElseIf Receiver = "Client Manufacturing" Then
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' Manufacturing orders fill the same fields as remodel, on
                        ' Frm_Operations_Orders.
                        Frm_Operations_Orders.Client_Id = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Orders.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Orders.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Orders.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Orders.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Orders.Country = DG.Item(20, DG.SelectedRows.Item(0).Index).Value.ToString
                        If DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Orders.Address &= System.Environment.NewLine & DG.Item(24, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Orders.Address &= System.Environment.NewLine & DG.Item(25, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                        If DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString.Trim <> "" Then
                            Frm_Operations_Orders.Address &= System.Environment.NewLine & DG.Item(26, DG.SelectedRows.Item(0).Index).Value.ToString
                        End If
                    End If


                    Me.Close()
                ElseIf Receiver = "Client Instalment" Then
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        LocalizedMsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                    Else
                        ' After the block check, an open instalment page refuses the pick and
                        ' keeps the look-up open. A blocked client instead closes the look-up.
                        If Application.OpenForms().OfType(Of Frm_Operations_Instalment_Orders).Any Then
                            LocalizedMsgBox("Close the Client Instalment Page and try again", MsgBoxStyle.Information, "")
                            Exit Sub
                        End If


                        Frm_Operations_Instalment_Orders.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Instalment_Orders.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Instalment_Orders.Mobile = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Operations_Instalment_Orders.Address = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                        ' Show is reached only for a client who is not blocked, and only when no
                        ' instalment page is open.
                        Frm_Operations_Instalment_Orders.Show()

                    End If

                    Me.Close()
                ElseIf Receiver = "Client Statement" Then

                    Dim Client995_Value As String = Frm_Main.Client995
                    ' Silver_Balance "1" selects the silver statement whatever Client995 holds.
                    ' The 995 statement needs Client995 "1" with silver not set. Anything else
                    ' gets the plain statement. Both flags are trimmed, so " 1" counts as "1".
                    If Frm_Main.Client995.Trim = "1" AndAlso Frm_Main.Silver_Balance.Trim <> "1" Then
                        ' Each statement type checks only its own form for being open.
                        If Application.OpenForms().OfType(Of Frm_Accounts_Client_Statement_995).Any Then
                            LocalizedMsgBox("Close the Client Statement Page and try again", MsgBoxStyle.Information, "")
                            Exit Sub
                        End If


                        ' The 995 statement gets the money balance from column 3, the gold balance
                        ' from column 17 and the email.
                        Frm_Accounts_Client_Statement_995.T_Client_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_995.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_995.T_Account.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_995.T_Account_995.Text = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_995.Email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_995.Show()
                        Me.Close()
                    ElseIf Frm_Main.Silver_Balance.Trim = "1" Then
                        If Application.OpenForms().OfType(Of Frm_Accounts_Client_Statement_Silver).Any Then
                            LocalizedMsgBox("Close the Client Statement Page and try again", MsgBoxStyle.Information, "")
                            Exit Sub
                        End If


                        ' The silver statement adds the silver balance, read by the name
                        ' Account_Balance_Silver, to the same money and gold columns that the 995
                        ' statement uses.
                        Frm_Accounts_Client_Statement_Silver.T_Client_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_Silver.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_Silver.T_Account.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_Silver.email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_Silver.T_Account_995.Text = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_Silver.T_Account_Silver.Text = DG.Item("Account_Balance_Silver", DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement_Silver.Show()
                        Me.Close()

                    Else

                        ' The plain statement is used when Client995 and Silver_Balance, both
                        ' trimmed, are each something other than "1".
                        If Application.OpenForms().OfType(Of Frm_Accounts_Client_Statement).Any Then
                            LocalizedMsgBox("Close the Client Statement Page and try again", MsgBoxStyle.Information, "")
                            Exit Sub
                        End If
                        ' The plain statement gets only the email, the ID, the name and the money
                        ' balance.
                        Frm_Accounts_Client_Statement.email = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement.T_Client_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement.T_Account.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement.Show()
                        Me.Close()
                    End If

                ElseIf Receiver = "Transfer Client New" Then
                    ' The transfer form shows both the money balance and the 995 balance, from
                    ' columns 3 and 17.
                    Frm_Operations_Transfer.C_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer.T_Client_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer.T_Balance_USD.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Transfer.T_Balance_995.Text = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Client Adjustment" Then
                    ' Client, supplier and other-account adjustments all write the same members of
                    ' one adjustment form, so the latest pick replaces the earlier one.
                    Frm_Operations_Adjustments_New.Ref_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustments_New.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustments_New.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustments_New.Balance_Before_Gold = DG.Item(17, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Supplier Adjustment" Then
                    Frm_Operations_Adjustments_New.Ref_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustments_New.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustments_New.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Supplier gold sits at column 4, not 17 as for clients. Other accounts carry
                    ' no gold balance, so that branch passes only money.
                    Frm_Operations_Adjustments_New.Balance_Before_Gold = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Other Accounts Adjustment" Then
                    ' Balance_Before_Gold is not touched here, so it keeps whatever value the form
                    ' already held.
                    Frm_Operations_Adjustments_New.Ref_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustments_New.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Adjustments_New.Balance_Before = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Supplier Repair" Then
                    ' Supplier Repair only sets the supplier on the repair form; the Change branch
                    ' below also saves it.
                    Frm_Operations_Repair_Order.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Repair_Order.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString

                    Me.Close()
                ElseIf Receiver = "Supplier Repair Change" Then
                    Frm_Operations_Repair_Order.S_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Repair_Order.T_Supplier_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The supplier change is saved to Product_details immediately, before the
                    ' lookup closes. Hiding the panel and calling Load_Product_Details afterwards
                    ' lets the repair form show the stored supplier.
                    sql = "Update Product_details set S_ID=@S_ID where id=@ID"
                    ' The update reuses con, opened only around the command, in the same way as
                    ' the setting order insert.
                    cmd = New SqlCommand(sql, con)
                    ' The new supplier ID is read directly from column 1, the same value put into
                    ' S_ID above.
                    cmd.Parameters.AddWithValue("@S_ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    ' AddWithValue with Nothing leaves @ID without a value, and SqlClient rejects
                    ' the command. A missing PD_ID is therefore sent as an empty string.
                    cmd.Parameters.AddWithValue("@ID", If(Frm_Operations_Repair_Order.PD_ID, ""))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Frm_Operations_Repair_Order.P_Product_Details.Visible = False
                    Frm_Operations_Repair_Order.Load_Product_Details()
                    Me.Close()
                ElseIf Receiver = "Supplier Payment" Then

                    If Application.OpenForms().OfType(Of Frm_Accounts_Supplier_Payment).Any Then
                        LocalizedMsgBox("Close the Supplier Payment Voucher Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' RECEIVER is set to "NEW" before any field is filled; the client voucher
                    ' branches set it last. Either way, it is in place before Show.
                    Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The money and gold balances, columns 3 and 4, go into the two account boxes.
                    Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.MOF = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.Mobile = DG.Item(7, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.Address = DG.Item(9, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Default_Currency comes from ds by row index, as in the PO branches.
                    Frm_Accounts_Supplier_Payment.Default_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString()
                    Frm_Accounts_Supplier_Payment.Show()

                    Me.Close()
                ElseIf Receiver = "Other Account Payment" Then


                    If Application.OpenForms().OfType(Of Frm_Accounts_Other_Payment).Any Then
                        LocalizedMsgBox("Close the Account Payment Voucher Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    Frm_Accounts_Other_Payment.RECEIVER = "NEW"
                    ' Other account payment follows supplier payment but has no gold balance, and
                    ' its MOF, mobile and address each sit one column earlier.
                    Frm_Accounts_Other_Payment.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.T_Account_USD.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString

                    Frm_Accounts_Other_Payment.MOF = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString

                    Frm_Accounts_Other_Payment.Mobile = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.Address = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.Default_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString()
                    Frm_Accounts_Other_Payment.Show()

                    Me.Close()
                ElseIf Receiver = "Supplier Statement" Then

                    ' The open-form check and Exit Sub keep the look-up open while a supplier
                    ' statement is showing.
                    If Application.OpenForms().OfType(Of Frm_Accounts_Supplier_Statement).Any Then
                        LocalizedMsgBox("Close the Supplier Statement Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If

                    ' The supplier statement shows the money and gold balances from columns 3 and
                    ' 4.
                    Frm_Accounts_Supplier_Statement.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Statement.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Statement.T_Account.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Statement.T_Account_Gold.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Statement.Show()
                    Me.Close()


                ElseIf Receiver = "Other Account Statement" Then

                    If Application.OpenForms().OfType(Of Frm_Accounts_Other_Statement).Any Then
                        LocalizedMsgBox("Close the Account Statement Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If

                    ' Other account statements show only the money balance.
                    Frm_Accounts_Other_Statement.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_Statement.T_NAME.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_Statement.T_Account.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString

                    Frm_Accounts_Other_Statement.Show()
                    Me.Close()


                ElseIf Receiver = "Supplier Expense" Then
                    ' Supplier expense fills the ID, the name and the money and gold balances into
                    ' boxes.
                    Frm_Operations_Purchase_From_Supplier.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Purchase_From_Supplier.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Purchase_From_Supplier.T_Account.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Purchase_From_Supplier.T_Account_Gold.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Secondary_Currency receives the supplier's Default_Currency value, trimmed.
                    ' C_ID also comes from ds; both are read at the grid row index.
                    Frm_Operations_Purchase_From_Supplier.Secondary_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString().Trim()
                    Frm_Operations_Purchase_From_Supplier.C_ID = ds.Rows(DG.SelectedRows.Item(0).Index)("C_ID").ToString().Trim()

                    ' The value is trimmed, so "Secondary " also matches. For such suppliers the
                    ' USD amount is forced to "0" and locked. Any other value leaves the box as it
                    ' was.
                    If ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString().Trim() = "Secondary" Then
                        Frm_Operations_Purchase_From_Supplier.T_AMOUNT_USD.Text = "0"
                        Frm_Operations_Purchase_From_Supplier.T_AMOUNT_USD.Enabled = False
                    End If


                    Me.Close()
                ElseIf Receiver = "Account Expense" Then
                    ' Account expenses get the ID, the name and the money balance, from columns 1
                    ' to 3.
                    Frm_Operations_Expenses_New.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Expenses_New.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Operations_Expenses_New.T_Account.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString

                    Me.Close()
                ElseIf Receiver = "Employee Account" Then
                    ' An employee is linked to an account through A_ID and the account name.
                    Frm_New_User.A_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_New_User.T_Account_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Me.Close()
                ElseIf Receiver = "Supplier Profile" Then
                    If Application.OpenForms().OfType(Of Frm_Accounts_Supplier_New).Any Then
                        LocalizedMsgBox("Close the Supplier Profile Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' The supplier profile is put into its existing-account state, as the client
                    ' profile is.
                    Frm_Accounts_Supplier_New.B_Save.Enabled = False
                    Frm_Accounts_Supplier_New.B_Update.Enabled = True
                    Frm_Accounts_Supplier_New.B_Delete.Enabled = True

                    ' Supplier list positions differ from client lists: here phone is 6, email is
                    ' 8 and remarks is 11.
                    Frm_Accounts_Supplier_New.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_New.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_New.T_MOF.Text = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_New.T_Phone.Text = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_New.T_Mobile.Text = DG.Item(7, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_New.T_EMAIL.Text = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Supplier_New.T_Address.Text = DG.Item(9, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Parsed by the picker in the same way as DTP_DOB in the client profile
                    ' branch.
                    Frm_Accounts_Supplier_New.DTP_Active_Date.Text = String.Format("{0:d}", DG.Item(10, DG.SelectedRows.Item(0).Index).Value)
                    Frm_Accounts_Supplier_New.T_Remarks.Text = DG.Item(11, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' Default_Currency and C_ID are read by name from ds at the grid row index, so
                    ' they follow the same row-order rule as the PO branches.
                    Frm_Accounts_Supplier_New.Default_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString()
                    Frm_Accounts_Supplier_New.C_ID = ds.Rows(DG.SelectedRows.Item(0).Index)("C_ID").ToString()
                    ' Only the exact text "Primary" selects RB_Primary. Anything else, including
                    ' "" or "Primary " with a trailing space, selects secondary, because this
                    ' comparison does not trim.
                    If ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString() = "Primary" Then
                        Frm_Accounts_Supplier_New.RB_Primary.Checked = True
                    Else
                        Frm_Accounts_Supplier_New.RB_Secondary.Checked = True
                    End If
                    ' For suppliers, column 12 is the production loss-benefit flag, and only a
                    ' trimmed "1" ticks it.
                    If DG.Item(12, DG.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                        Frm_Accounts_Supplier_New.CB_Production_Loss_Benefit.Checked = True
                    Else
                        Frm_Accounts_Supplier_New.CB_Production_Loss_Benefit.Checked = False
                    End If
                    ' MANUFACTURER is read from ds by name, with the same row-order dependence as
                    ' Default_Currency.
                    If ds.Rows(DG.SelectedRows.Item(0).Index)("MANUFACTURER").ToString.Trim = "1" Then
                        Frm_Accounts_Supplier_New.CB_MANUFACTURER.Checked = True
                    Else
                        Frm_Accounts_Supplier_New.CB_MANUFACTURER.Checked = False
                    End If
                    ' Show comes after every field, including the currency radio buttons and both
                    ' flags.
                    Frm_Accounts_Supplier_New.Show()
                    Me.Close()
                ElseIf Receiver = "Other Accounts Profile" Then

                    If Application.OpenForms().OfType(Of Frm_Accounts_Other_New).Any Then
                        LocalizedMsgBox("Close the Account Profile Page and try again", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' The other-account profile is primed like the supplier profile: save is
                    ' disabled, and update and delete are enabled.
                    Frm_Accounts_Other_New.B_Save.Enabled = False
                    Frm_Accounts_Other_New.B_Update.Enabled = True
                    Frm_Accounts_Other_New.B_Delete.Enabled = True

                    ' Other accounts have no gold column, so every field after the balance sits
                    ' one column earlier than in the supplier list: MOF 4, phone 5, mobile 6,
                    ' email 7, address 8, active date 9 and remarks 10.
                    Frm_Accounts_Other_New.T_S_ID.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_New.T_Name.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_New.T_MOF.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_New.T_Phone.Text = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_New.T_Mobile.Text = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_New.T_EMAIL.Text = DG.Item(7, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_New.T_Address.Text = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
                    ' The active date is formatted and parsed in the same way as in the supplier
                    ' profile.
                    Frm_Accounts_Other_New.DTP_Active_Date.Text = String.Format("{0:d}", DG.Item(9, DG.SelectedRows.Item(0).Index).Value)
                    Frm_Accounts_Other_New.T_Remarks.Text = DG.Item(10, DG.SelectedRows.Item(0).Index).Value.ToString
                    Frm_Accounts_Other_New.Default_Currency = ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString()
                    ' Same currency rule as the supplier profile: any value but exact "Primary"
                    ' checks RadioButton2.
                    If ds.Rows(DG.SelectedRows.Item(0).Index)("Default_Currency").ToString() = "Primary" Then
                        Frm_Accounts_Other_New.RB_Primary.Checked = True
                    Else
                        Frm_Accounts_Other_New.RadioButton2.Checked = True
                    End If

                    ' Show follows the currency choice. No manufacturer or loss-benefit flags are
                    ' set for other accounts.
                    Frm_Accounts_Other_New.Show()
                    Me.Close()
                End If

            End If
        End If


    End Sub


End Class
