' Adds an item to a gold/silver purchase order when the Add button is clicked. It checks the
' required fields in a fixed order and stops at the first one that is missing. It fills defaults
' for the optional fields and works out the total gold and labor. In one committed transaction it
' clears the counter's pending barcode rows, then inserts the product. In single-product piece
' mode it instead inserts one record per piece, numbering each from the highest reference for the
' prefix. The shared Transaction_Failed flag decides whether the insert and the later refresh
' steps run.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Add.Click

        If S_ID = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Supplier Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If CB_Item_Type.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Item Type Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        ' A reference number may be left empty only when the stock type is "Other". The stock type
        ' is read here before any default is filled in, so an empty stock type still needs a
        ' reference number.
        If T_Ref_Number.Text = "" And CB_Stock_Type.Text <> "Other" Then

            Cls_Other_Functions.LocalizedMsgBox("Reference Number Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If CT_ID = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Category Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If T_Description.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Description Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If T_Weight.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Weight Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If T_Qty.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Qty Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If T_Labor_Cost_Price_Usd.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Labor Cost Price Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If T_Labor_Selling_Price_USD.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Labor Selling Price Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        ' The group is required only when the main form's Item_Group_Mandatory setting is "1".
        If CB_Group.Text = "" And Frm_Main.Item_Group_Mandatory = "1" Then

            Cls_Other_Functions.LocalizedMsgBox("Item Group Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        If CB_Warehouse.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Warehouse Is mandatory", MsgBoxStyle.Information, "")

            Exit Sub

        End If

        ' Optional fields that were left blank get defaults here, so the later arithmetic and
        ' inserts always see a value.
        If CB_Stock_Type.Text = "" Then

            CB_Stock_Type.Text = Frm_Main.Default_Stock_Type_PO_Gold

        End If

        If T_Loss_Percentage.Text = "" Then

            T_Loss_Percentage.Text = "0"

        End If

        If T_Labor_Cost_Price_Fixed.Text = "" Then

            T_Labor_Cost_Price_Fixed.Text = "0"

        End If

        If T_Labor_Selling_Price_Fixed.Text = "" Then

            T_Labor_Selling_Price_Fixed.Text = "0"

        End If

        If T_Default_Discount.Text = "" Then

            T_Default_Discount.Text = "0"

        End If

        If T_Margin_Profit_Percentage.Text = "" Then

            If Frm_Main.Conf_Margin_Profit.Trim = "Multiplier" Then

                T_Margin_Profit_Percentage.Text = "1"

            Else

                T_Margin_Profit_Percentage.Text = "0"

            End If

        End If

        ' When images are stored locally, a chosen file is saved through
        ' Create_Image_Purchase_Order into the main form's PO directory. With no file chosen, the
        ' item points at the placeholder Empty.jpg in the fixed gallery folder.
        If Frm_Main.Images_Location = "Local" Then

            If File_Name <> "" Then

                PO_Directory = Frm_Main.PO_Directory

                Create_Image_Purchase_Order()

            Else

                File_Name = "Empty.jpg"
                PO_Directory = "C:\Backoffice\Gallery\"

            End If

        End If

        ' A piece's weight and labor are per unit. For example, qty 3 and weight 2.5 give a
        ' Total_Gold of 7.5. Other item types already hold totals, so their values are used as
        ' entered.
        If CB_Item_Type.Text = "Piece" Then

            Total_Gold = T_Qty.Text * T_Weight.Text
            Total_Labor = T_Qty.Text * T_Labor_Cost_Price_Usd.Text

        Else

            Total_Gold = T_Weight.Text
            Total_Labor = T_Labor_Cost_Price_Usd.Text

        End If

        If CB_Show_In_Catalog.Checked = True Then

            Show_Catalog = "1"

        Else

            Show_Catalog = "0"

        End If

        Try

            ' con is a shared field, and opening a connection that is already open throws, so any
            ' open state is closed first.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()

            transaction = con.BeginTransaction

            Transaction_Failed = "0"

            ' The barcode rows queued under this counter are removed before the new item is
            ' inserted.
            sql = " delete Z_Barcode Where Counter=@Counter "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            transaction.Commit()

        Catch ex As Exception

            ' The rollback is skipped when the transaction has already completed, because its
            ' Connection is then Nothing.
            If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"

            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

        Finally

            If con.State = ConnectionState.Open Then con.Close()

        End Try

        If Transaction_Failed = "0" Then

            ' Insert_Product runs once, except in single-product mode for pieces.
            If Frm_Main.Single_Product <> "1" Or CB_Item_Type.Text <> "Piece" Then

                Insert_Product()

            Else

                ' In single-product mode, qty 3 becomes three inserts of qty 1. The totals are
                ' recomputed with qty 1 so each record holds one piece's weight and labor.
                ' Do...Loop Until runs the body at least once, so a qty of 0 still inserts one
                ' record.
                Dim i As Integer = 0
                Dim q As Integer = Me.T_Qty.Text
                Me.T_Qty.Text = "1"

                If CB_Item_Type.Text = "Piece" Then

                    Total_Gold = T_Qty.Text * T_Weight.Text
                    Total_Labor = T_Qty.Text * T_Labor_Cost_Price_Usd.Text

                Else

                    Total_Gold = T_Weight.Text
                    Total_Labor = T_Labor_Cost_Price_Usd.Text

                End If

                Do

                    Insert_Product()

                    Try
                        sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Prefix", If(Prefix, ""))
                        adp = New SqlDataAdapter(cmd)
                        Dim dt As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        con.Close()
                        DG_Temp.DataSource = dt

                        ' The next piece takes the highest Ref_Number for the prefix plus one. If
                        ' no row matches, Max returns DBNull, its ToString is empty, and CInt
                        ' throws. That failure, or any other in the query, falls back to "101".
                        Me.T_Ref_Number.Text = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1

                    Catch
                        Me.T_Ref_Number.Text = "101"
                    End Try

                    ' Inventory_ID is cleared so the next pass does not carry over the previous
                    ' record's ID.
                    Inventory_ID = ""

                    i = i + 1

                Loop Until i >= q

            End If

            ' The flag is checked again because Insert_Product runs between this check and the
            ' first one.
            If Transaction_Failed = "0" Then

                If Frm_Main.Barcode_Print_From = "External" Then

                    ' A failure to launch the external printer is shown, and the success message
                    ' and grid refresh still run.
                    Try

                        Process.Start(Frm_Main.Print_External_Location)

                    Catch ex As Exception
                        Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
                    End Try

                End If

                Cls_Other_Functions.LocalizedMsgBox("Item Added successfully", MsgBoxStyle.Information, "")

                Load_Monture_Grid()
                Load_Summary()

                Clear_Fields()

                ' The category change handler is called directly, with Nothing for sender and
                ' args, so its logic runs again on the cleared form.
                CB_Category_SelectedIndexChanged(Nothing, Nothing)

            End If

        End If

    End Sub

End Class
