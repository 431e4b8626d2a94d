' Handles a manual adjustment of fund balances. After the user confirms, it credits or debits one
' balance, either in the central safe or in the money or cheque account of a chosen warehouse or
' branch. For the safe, the new balance is worked out in the form's text boxes, a fresh funds row
' holding all safe and cashier balances is inserted, and one Fund_Statement entry records the
' amount with its balance before and after. For a branch, the stored balances are read from
' Setup_Warehouses, written back by ID, and logged in Warehouse_Fund_Statement. Both paths share
' the Transfer_Date timestamp and the parameters built by Add_Statement_Parameters, which reads
' Transfer_Date and the amount and note boxes, so it has to run after Transfer_Date is set and
' before those boxes are cleared.
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click handler for the adjustment button. It validates the inputs for the selected mode and
    ''' changes at most one balance per click, because each option chain is an If/ElseIf that acts
    ''' on the first checked option only. Each database write is a separate command on the shared
    ''' con and cmd fields, so a later write can fail after an earlier one has already been stored.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        ' The second button is the default, so pressing Enter on this prompt answers No and
        ' nothing is adjusted.
        If LocalizedMsgBox("Are you sure you want to proceed with the Adjustment ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Adjustment !") = vbYes Then
            ' This runs as soon as Yes is chosen and before any field is checked, so it still
            ' happens when a mandatory field turns out to be missing and nothing is saved.
            Refresh_Accounts()
            ' With the main fund selected, the adjustment applies to the central safe balances.
            ' Otherwise it applies to the chosen warehouse or branch, where only the money and
            ' cheque options are accepted.
            If RB_Main_Fund.Checked = True Then

                If RB_CR_Gold.Checked = False And RB_DR_Gold.Checked = False And RB_CR_USD.Checked = False And RB_DR_Secondary.Checked = False And
                    RB_CR_Secondary.Checked = False And RB_DR_USD.Checked = False And RB_CR_Cheque.Checked = False And RB_DR_Cheque.Checked = False Then
                    ' Each failed check shows its message and ends the handler for this click. No
                    ' balance box has changed and no row has been written by then.
                    LocalizedMsgBox("Adjustment Option is mandatory", MsgBoxStyle.Information, "")
                ElseIf (RB_CR_Gold.Checked = True Or RB_DR_Gold.Checked = True) And CB_Stock_Type.Text = "" Then
                    ' Stock type is required only for the two gold options. The money, secondary
                    ' and cheque options ignore CB_Stock_Type entirely.
                    LocalizedMsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Adjustment_Amount.Text = "" Then
                    ' Only empty text is rejected here. The amount must still parse as a number
                    ' for the arithmetic below, otherwise the conversion raises an exception
                    ' before the funds insert runs.
                    LocalizedMsgBox("Adjustment Amount is mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Notes_Adjustment.Text = "" Then
                    LocalizedMsgBox("Adjustment Note is mandatory", MsgBoxStyle.Information, "")
                Else
                    ' These balances are captured before any branch changes the text boxes, so
                    ' they can later be written as the statement's balance before.
                    Safe_USD = T_Safe_Usd_Balance.Text
                    Safe_Secondary = T_Safe_Secondary_Balance.Text
                    Safe_Cheques = T_Safe_Cheque_Balance.Text
                    ' One timestamp is shared by the funds row and the statement entry, so both
                    ' records carry the same moment.
                    Transfer_Date = Now
                    ' CR lowers the chosen balance and DR raises it, so a credit of 5 on 100
                    ' leaves 95 and a debit of 5 leaves 105.
                    If RB_CR_Gold.Checked = True Then
                        ' Each karat choice maps to its own safe box. Safe_Gold is assigned only
                        ' inside these gold branches, so it carries a meaningful before value only
                        ' when a gold option is chosen.
                        If CB_Stock_Type.Text = "18K" Then
                            ' The old balance has to be read before the next line overwrites the
                            ' box. Otherwise the statement would record the new value as the
                            ' balance before.
                            Safe_Gold = T_Safe_Gold_Balance_18K.Text
                            ' The minus operator works only on numbers, so both strings are
                            ' converted: "100" - "5" gives 95.
                            T_Safe_Gold_Balance_18K.Text = T_Safe_Gold_Balance_18K.Text - T_Adjustment_Amount.Text
                        ElseIf CB_Stock_Type.Text = "21K" Then
                            Safe_Gold = T_Safe_Gold_Balance_21K.Text
                            T_Safe_Gold_Balance_21K.Text = T_Safe_Gold_Balance_21K.Text - T_Adjustment_Amount.Text
                        ElseIf CB_Stock_Type.Text = "14K" Then
                            Safe_Gold = T_Safe_Gold_Balance_14K.Text
                            T_Safe_Gold_Balance_14K.Text = T_Safe_Gold_Balance_14K.Text - T_Adjustment_Amount.Text
                        ElseIf CB_Stock_Type.Text = "24K" Then
                            Safe_Gold = T_Safe_Gold_Balance_24K.Text
                            T_Safe_Gold_Balance_24K.Text = T_Safe_Gold_Balance_24K.Text - T_Adjustment_Amount.Text
                        ElseIf CB_Stock_Type.Text = "22K" Then
                            Safe_Gold = T_Safe_Gold_Balance_22K.Text
                            T_Safe_Gold_Balance_22K.Text = T_Safe_Gold_Balance_22K.Text - T_Adjustment_Amount.Text
                        ElseIf CB_Stock_Type.Text = "995" Then
                            ' The 995 choice and any other non-empty stock type both adjust the
                            ' main gold balance box.
                            Safe_Gold = T_Safe_Gold_Balance_Main.Text
                            T_Safe_Gold_Balance_Main.Text = T_Safe_Gold_Balance_Main.Text - T_Adjustment_Amount.Text
                        ElseIf CB_Stock_Type.Text <> "" Then
                            Safe_Gold = T_Safe_Gold_Balance_Main.Text
                            T_Safe_Gold_Balance_Main.Text = T_Safe_Gold_Balance_Main.Text - T_Adjustment_Amount.Text
                        End If

                    ElseIf RB_DR_Gold.Checked = True Then
                        ' The debit path mirrors the credit path karat by karat. With the 21K box
                        ' at 100 and an amount of 5, Safe_Gold keeps "100" and the box becomes
                        ' 105.
                        If CB_Stock_Type.Text = "18K" Then
                            Safe_Gold = T_Safe_Gold_Balance_18K.Text
                            ' The CDbl calls are required here. With plus, two strings would be
                            ' joined, so "100" + "5" would give "1005" instead of 105.
                            T_Safe_Gold_Balance_18K.Text = CDbl(T_Safe_Gold_Balance_18K.Text) + CDbl(T_Adjustment_Amount.Text)
                        ElseIf CB_Stock_Type.Text = "21K" Then
                            Safe_Gold = T_Safe_Gold_Balance_21K.Text
                            T_Safe_Gold_Balance_21K.Text = CDbl(T_Safe_Gold_Balance_21K.Text) + CDbl(T_Adjustment_Amount.Text)
                        ElseIf CB_Stock_Type.Text = "14K" Then
                            Safe_Gold = T_Safe_Gold_Balance_14K.Text
                            T_Safe_Gold_Balance_14K.Text = CDbl(T_Safe_Gold_Balance_14K.Text) + CDbl(T_Adjustment_Amount.Text)
                        ElseIf CB_Stock_Type.Text = "24K" Then
                            Safe_Gold = T_Safe_Gold_Balance_24K.Text
                            T_Safe_Gold_Balance_24K.Text = CDbl(T_Safe_Gold_Balance_24K.Text) + CDbl(T_Adjustment_Amount.Text)
                        ElseIf CB_Stock_Type.Text = "22K" Then
                            Safe_Gold = T_Safe_Gold_Balance_22K.Text
                            T_Safe_Gold_Balance_22K.Text = CDbl(T_Safe_Gold_Balance_22K.Text) + CDbl(T_Adjustment_Amount.Text)
                        ElseIf CB_Stock_Type.Text = "995" Then
                            Safe_Gold = T_Safe_Gold_Balance_Main.Text
                            T_Safe_Gold_Balance_Main.Text = CDbl(T_Safe_Gold_Balance_Main.Text) + CDbl(T_Adjustment_Amount.Text)
                        ElseIf CB_Stock_Type.Text <> "" Then
                            Safe_Gold = T_Safe_Gold_Balance_Main.Text
                            T_Safe_Gold_Balance_Main.Text = CDbl(T_Safe_Gold_Balance_Main.Text) + CDbl(T_Adjustment_Amount.Text)
                        End If

                    ElseIf RB_CR_USD.Checked = True Then
                        ' A credit of 40 on a USD box showing 250 gives 210. Assigning the numeric
                        ' result to Text stores it as the string "210", which the funds insert
                        ' below reads back.
                        T_Safe_Usd_Balance.Text = T_Safe_Usd_Balance.Text - T_Adjustment_Amount.Text
                    ElseIf RB_DR_USD.Checked = True Then
                        T_Safe_Usd_Balance.Text = CDbl(T_Safe_Usd_Balance.Text) + CDbl(T_Adjustment_Amount.Text)

                    ElseIf RB_CR_Secondary.Checked = True Then
                        ' Secondary money follows the same rule. Its before value was captured in
                        ' Safe_Secondary above, not here.
                        T_Safe_Secondary_Balance.Text = T_Safe_Secondary_Balance.Text - T_Adjustment_Amount.Text
                    ElseIf RB_DR_Secondary.Checked = True Then
                        T_Safe_Secondary_Balance.Text = CDbl(T_Safe_Secondary_Balance.Text) + CDbl(T_Adjustment_Amount.Text)

                    ElseIf RB_CR_Cheque.Checked = True Then
                        ' Cheque balances are adjusted as plain numbers in the same way as money,
                        ' for example 12 minus 2 leaves 10.
                        T_Safe_Cheque_Balance.Text = T_Safe_Cheque_Balance.Text - T_Adjustment_Amount.Text
                    ElseIf RB_DR_Cheque.Checked = True Then
                        T_Safe_Cheque_Balance.Text = CDbl(T_Safe_Cheque_Balance.Text) + CDbl(T_Adjustment_Amount.Text)

                    End If

                    ' This inserts a new row holding every safe and cashier balance, not just the
                    ' adjusted one. Each box must therefore hold a value the column accepts,
                    ' including the untouched ones.
                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
                    ' The shared cmd field is replaced by a new command for every write in this
                    ' handler, so parameters from one statement never carry over to the next.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", T_Safe_Usd_Balance.Text)
                    cmd.Parameters.AddWithValue("@Safe_Secondary", T_Safe_Secondary_Balance.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", T_Safe_Gold_Balance_18K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", T_Safe_Gold_Balance_21K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", T_Safe_Gold_Balance_14K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", T_Safe_Gold_Balance_24K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_22K", T_Safe_Gold_Balance_22K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", T_Safe_Gold_Balance_Main.Text)
                    ' The cashier balances are never changed on this screen. They are copied from
                    ' their boxes as they stand so that the new funds row stays complete.
                    cmd.Parameters.AddWithValue("@Cashier_Usd", T_Cashier_Balance_USD.Text)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", T_Safe_Cheque_Balance.Text)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", T_Cashier_Cheque_Balance.Text)
                    ' Convert.ToString on a DateTime uses the current culture's date format, so
                    ' the stored text depends on the machine's regional settings.
                    cmd.Parameters.AddWithValue("@Last_Modified", Convert.ToString(Transfer_Date))
                    ' Modified_By is stored in upper case. The statement helper below keeps both
                    ' the typed and the upper-cased user name.
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    ' Each write opens and closes the connection on its own. The funds row is
                    ' already stored before the statement insert below runs.
                    Try
                        con.Open()
                        cmd.ExecuteNonQuery()
                    Finally
                        con.Close()
                    End Try


                    ' Starts empty and is filled by the matching karat branch from the box after
                    ' it was updated. Every non-empty stock type reaches one of the branches, and
                    ' validation has already rejected an empty one.
                    Dim Gold_Balance_After As String = ""
                    If RB_CR_Gold.Checked = True Then
                        If CB_Stock_Type.Text = "18K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_18K.Text
                            ' The gold CR entries use priority 2, while every other entry on this
                            ' screen uses 1.
                            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'GOLD 18K',@Notes,'2')"
                        ElseIf CB_Stock_Type.Text = "21K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_21K.Text
                            sql = " Insert Into Fund_Statement (Employee, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'GOLD 21K',@Notes,'2')"
                        ElseIf CB_Stock_Type.Text = "14K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_14K.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'GOLD 14K',@Notes,'2')"
                        ElseIf CB_Stock_Type.Text = "24K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_24K.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'GOLD 24K',@Notes,'2')"
                        ElseIf CB_Stock_Type.Text = "22K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_22K.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'GOLD 22K',@Notes,'2')"
                        ElseIf CB_Stock_Type.Text = "995" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_Main.Text
                            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'GOLD 995',@Notes,'2')"
                        ElseIf CB_Stock_Type.Text <> "" Then
                            ' For a stock type outside the listed karats, the account name comes
                            ' from the @Account parameter rather than a fixed literal.
                            Gold_Balance_After = T_Safe_Gold_Balance_Main.Text
                            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',@Account,@Notes,'2')"
                        End If
                        ' The same parameter set is built for each gold karat. Safe_Gold holds the
                        ' balance read before the change.
                        cmd = New SqlCommand(sql, con)
                        ' The helper adds the seven common parameters: user, upper-cased name,
                        ' timestamp, amount, balance before, balance after and note. SqlClient
                        ' binds parameters by name, so adding @Account afterwards still works.
                        Add_Statement_Parameters(cmd, Safe_Gold, Gold_Balance_After)
                        ' @Account is added on every gold path, but only the fallback statement
                        ' text refers to it.
                        cmd.Parameters.AddWithValue("@Account", "GOLD " & Frm_Main.Main_Gold_Fund_Type)
                        ' The connection is opened just for this one insert and closed again
                        ' straight after it.
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf RB_DR_Gold.Checked = True Then
                        ' Debit entries put the amount in Debit and a literal '0' in Credit, the
                        ' reverse of the credit entries above. Their Priority is '1'.
                        If CB_Stock_Type.Text = "18K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_18K.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'GOLD 18K',@Notes,'1')"
                        ElseIf CB_Stock_Type.Text = "21K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_21K.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'GOLD 21K',@Notes,'1')"
                        ElseIf CB_Stock_Type.Text = "14K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_14K.Text
                            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'GOLD 14K',@Notes,'1')"
                        ElseIf CB_Stock_Type.Text = "24K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_24K.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'GOLD 24K',@Notes,'1')"
                        ElseIf CB_Stock_Type.Text = "22K" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_22K.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                               "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'GOLD 22K',@Notes,'1')"
                        ElseIf CB_Stock_Type.Text = "995" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_Main.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'GOLD 995',@Notes,'1')"
                        ElseIf CB_Stock_Type.Text <> "" Then
                            Gold_Balance_After = T_Safe_Gold_Balance_Main.Text
                            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',@Account,@Notes,'1')"
                        End If
                        cmd = New SqlCommand(sql, con)
                        Add_Statement_Parameters(cmd, Safe_Gold, Gold_Balance_After)
                        cmd.Parameters.AddWithValue("@Account", "GOLD " & Frm_Main.Main_Gold_Fund_Type)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf RB_CR_USD.Checked = True Then
                        ' USD adjustments are recorded under the account literal MONEY, with
                        ' Source 'Safe' like every entry on the main fund path.
                        sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'MONEY',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        ' The balance before comes from the value captured before the box was
                        ' changed, and the balance after comes from the updated box.
                        Add_Statement_Parameters(cmd, Safe_USD, T_Safe_Usd_Balance.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf RB_DR_USD.Checked = True Then
                        sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                   "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'MONEY',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        ' As in the credit case, Safe_USD gives the before value and the updated
                        ' box gives the after value. A debit of 40 on 250 is logged as 250 before
                        ' and 290 after.
                        Add_Statement_Parameters(cmd, Safe_USD, T_Safe_Usd_Balance.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf RB_CR_Secondary.Checked = True Then
                        ' Secondary money is recorded under the account 'MONEY Secondary', so it
                        ' is kept apart from the main MONEY entries in the statement.
                        sql = " Insert Into Fund_Statement (Employee, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                  "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'MONEY Secondary',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        ' Safe_Secondary was captured before the box changed, so a credit of 5 on
                        ' 100 is logged as 100 before and 95 after.
                        Add_Statement_Parameters(cmd, Safe_Secondary, T_Safe_Secondary_Balance.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf RB_DR_Secondary.Checked = True Then
                        sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                  "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'MONEY Secondary',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        Add_Statement_Parameters(cmd, Safe_Secondary, T_Safe_Secondary_Balance.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf RB_CR_Cheque.Checked = True Then
                        ' Cheque adjustments are recorded under the account literal CHEQUES.
                        sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                               "values (@Employee,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Adjustment CR',N'CHEQUES',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        ' Safe_Cheques holds the cheque balance from before the adjustment, and
                        ' the box now holds the balance after it.
                        Add_Statement_Parameters(cmd, Safe_Cheques, T_Safe_Cheque_Balance.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf RB_DR_Cheque.Checked = True Then
                        sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                  "values (@Employee,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Adjustment DR',N'CHEQUES',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        Add_Statement_Parameters(cmd, Safe_Cheques, T_Safe_Cheque_Balance.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If
                    ' Controls are reset only after every write has completed. Load_Summary then
                    ' redraws the figures from the new state.
                    LocalizedMsgBox("Amount Successfully Adjusted", MsgBoxStyle.Information, "")
                    ' Clearing the amount and note means a second click fails the mandatory checks
                    ' instead of repeating the same adjustment.
                    T_Adjustment_Amount.Clear()
                    T_Notes_Adjustment.Clear()
                    RB_CR_Gold.Checked = False
                    RB_CR_USD.Checked = False
                    RB_DR_Gold.Checked = False
                    RB_DR_USD.Checked = False
                    RB_DR_Cheque.Checked = False
                    RB_CR_Cheque.Checked = False
                    ' The stock type is emptied so that a later gold adjustment has to pick its
                    ' karat again.
                    CB_Stock_Type.Text = ""
                    ' Load_Summary is called last, after every write and reset, so its figures are
                    ' drawn from the updated state.
                    Load_Summary()
                End If
            Else
                ' The branch path takes its own timestamp, shared by the warehouse update and its
                ' statement entry.
                Transfer_Date = Now

                ' Gold and secondary money are not offered for a branch, so only the money and
                ' cheque options count here.
                If RB_CR_USD.Checked = False And RB_DR_USD.Checked = False And RB_CR_Cheque.Checked = False And RB_DR_Cheque.Checked = False Then
                    ' Each failed check shows its message and ends the handler for this click,
                    ' before any database access on this path.
                    LocalizedMsgBox("Adjustment Option is mandatory", MsgBoxStyle.Information, "")
                ElseIf CB_warehouse.Text = "" Then
                    ' An empty branch name is rejected here. A name that matches no active row is
                    ' caught after the lookup below.
                    LocalizedMsgBox("Warehouse / Branch is mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Adjustment_Amount.Text = "" Then
                    LocalizedMsgBox("Adjustment Amount is mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Notes_Adjustment.Text = "" Then
                    LocalizedMsgBox("Adjustment Note is mandatory", MsgBoxStyle.Information, "")
                Else

                    ' Only rows with delete_Flag '0' are considered. Rows(0) below needs the
                    ' name to match at least one such row. With none, the adjustment stops with a
                    ' message before any balance is changed.
                    sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    ' The same mandatory message is reused when the name matches no active row.
                    ' Exit Sub leaves before the update, so nothing is written.
                    If dt.Rows.Count = 0 Then
                        LocalizedMsgBox("Warehouse / Branch is mandatory", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' If several active rows share the name, only the first returned row is used,
                    ' and its ID drives both the update and the statement entry.
                    WH_ID = dt.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = dt.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = dt.Rows(0).ItemArray(2)

                    ' Both after-values start as the stored balances. The update below sets both
                    ' columns, so the account not being adjusted is written back unchanged.
                    WH_Account_USD_After = dt.Rows(0).ItemArray(1)
                    WH_Account_Cheques_After = dt.Rows(0).ItemArray(2)

                    ' With Account_USD at 500, a credit of 20 gives an after value of 480, while
                    ' Account_Cheques keeps its stored value.
                    If RB_CR_USD.Checked = True Then
                        ' The same conversion rule applies as for the safe: minus converts both
                        ' sides to numbers, while plus needs the explicit CDbl to avoid string
                        ' joining.
                        WH_Account_USD_After = WH_Account_USD_Before - T_Adjustment_Amount.Text
                    ElseIf RB_DR_USD.Checked = True Then
                        ' A debit of 20 on 500 gives 520. The explicit CDbl calls keep the plus
                        ' from joining the two values as text.
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(T_Adjustment_Amount.Text)
                    ElseIf RB_CR_Cheque.Checked = True Then
                        WH_Account_Cheques_After = WH_Account_Cheques_Before - T_Adjustment_Amount.Text
                    ElseIf RB_DR_Cheque.Checked = True Then
                        ' A cheque debit of 3 on a stored 10 gives 13, and the USD after value
                        ' stays equal to its before value.
                        WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + CDbl(T_Adjustment_Amount.Text)
                    End If

                    ' The row is matched by ID rather than by name, using the ID read above.
                    sql = "Update Setup_Warehouses set Account_USD=@Account_USD, Account_Cheques=@Account_Cheques where Id=@Id "
                    cmd = New SqlCommand(sql, con)
                    ' Both after values are sent as text. A credit of 20 on USD 500 writes "480"
                    ' for USD and the unchanged cheque value back.
                    cmd.Parameters.AddWithValue("@Account_USD", Convert.ToString(WH_Account_USD_After))
                    cmd.Parameters.AddWithValue("@Account_Cheques", Convert.ToString(WH_Account_Cheques_After))
                    ' The ID read from the lookup row is converted to text for the parameter.
                    cmd.Parameters.AddWithValue("@Id", Convert.ToString(WH_ID))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    ' Branch entries go to a separate statement table and carry the warehouse ID
                    ' alongside the common parameters.
                    If RB_CR_USD.Checked = True Then
                        ' Branch entries use Source 'Warehouse' instead of 'Safe', so they can be
                        ' told apart from safe entries.
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                  "values (@Employee,@WH_ID,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Warehouse','Adjustment CR',N'MONEY',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        ' Here the before and after values come from the values read and computed
                        ' above, not from text boxes, because branch balances are not shown in
                        ' boxes on this path.
                        Add_Statement_Parameters(cmd, WH_Account_USD_Before, WH_Account_USD_After)
                        ' @WH_ID is added after the common parameters. The order does not matter
                        ' because SqlClient binds by name.
                        cmd.Parameters.AddWithValue("@WH_ID", Convert.ToString(WH_ID))
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    ElseIf RB_DR_USD.Checked = True Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@WH_ID,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Warehouse','Adjustment DR',N'MONEY',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        Add_Statement_Parameters(cmd, WH_Account_USD_Before, WH_Account_USD_After)
                        cmd.Parameters.AddWithValue("@WH_ID", Convert.ToString(WH_ID))
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    ElseIf RB_CR_Cheque.Checked = True Then
                        ' Cheque credits for a branch use the CHEQUES account literal and its own
                        ' before and after pair.
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                  "values (@Employee,@WH_ID,@Name,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Warehouse','Adjustment CR',N'CHEQUES',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        Add_Statement_Parameters(cmd, WH_Account_Cheques_Before, WH_Account_Cheques_After)
                        cmd.Parameters.AddWithValue("@WH_ID", Convert.ToString(WH_ID))
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    ElseIf RB_DR_Cheque.Checked = True Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) " &
                                 "values (@Employee,@WH_ID,@Name,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Warehouse','Adjustment DR',N'CHEQUES',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        Add_Statement_Parameters(cmd, WH_Account_Cheques_Before, WH_Account_Cheques_After)
                        cmd.Parameters.AddWithValue("@WH_ID", Convert.ToString(WH_ID))
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If
                    ' From here on the branch path resets the form, in the same way as the main
                    ' fund path.
                    LocalizedMsgBox("Amount Successfully Adjusted", MsgBoxStyle.Information, "")
                    T_Adjustment_Amount.Clear()
                    T_Notes_Adjustment.Clear()
                    RB_CR_Gold.Checked = False
                    RB_CR_USD.Checked = False
                    RB_DR_Gold.Checked = False
                    RB_DR_USD.Checked = False
                    RB_DR_Cheque.Checked = False
                    RB_CR_Cheque.Checked = False
                    ' After a branch adjustment the form returns to main fund mode.
                    RB_Main_Fund.Checked = True
                    ' The warehouse box is set to "0", not emptied. Since the check above rejects
                    ' only empty text, "0" passes it and is then left to the warehouse lookup to
                    ' match or reject.
                    CB_warehouse.Text = "0"
                    ' WH_ID is cleared so that no branch ID carries over into the next adjustment.
                    WH_ID = ""
                    ' Load_Summary below runs after the switch back to main fund mode, so it
                    ' refreshes the view for that mode.
                    CB_Stock_Type.Text = ""
                    Load_Summary()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the parameters that every statement insert on this screen shares. The caller supplies
    ''' only the before and after balances, and everything else is read from Transfer_Date, the
    ''' login form and the adjustment boxes at the time of the call.
    ''' </summary>
    Private Sub Add_Statement_Parameters(command As SqlCommand, balanceBefore As Object, balanceAfter As Object)
        ' @Employee takes the user name exactly as typed, while @Name is its upper-cased form, so
        ' a login of "admin" is stored as "admin" and "ADMIN".
        command.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        command.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
        ' Transfer_Date has to be set before this call. The statement entry then carries the same
        ' text as the related funds or warehouse write.
        command.Parameters.AddWithValue("@Entry_Date", Convert.ToString(Transfer_Date))
        ' The amount goes in as the typed text, not the converted number, so the statement keeps
        ' the value as the user entered it.
        command.Parameters.AddWithValue("@Amount", T_Adjustment_Amount.Text)
        ' The balances arrive as Object because callers pass either strings captured from boxes or
        ' values read from the database or computed. Convert.ToString turns each of them into text
        ' before it is sent.
        command.Parameters.AddWithValue("@Balance_Before", Convert.ToString(balanceBefore))
        command.Parameters.AddWithValue("@Balance_After", Convert.ToString(balanceAfter))
        ' The note is stored as typed. The mandatory check above only ensures that it is not
        ' empty.
        command.Parameters.AddWithValue("@Notes", T_Notes_Adjustment.Text)
    End Sub

End Class
