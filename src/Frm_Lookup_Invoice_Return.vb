' Looks up saved returns and hands the chosen one to an operations form for printing, with the
' public receiver value selecting either polish order returns or sales returns. Load prepares the
' connection and the warehouse picker from shared settings on Frm_Main. B_Search_Click builds a
' receiver-specific query and binds the result to DG. DG_CellContentClick then copies the selected
' row into the matching operations form, shows that form and closes this one. Receiver must be set
' before searching, and the click handler depends on the column layout the search produced.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Lookup_Invoice_Return
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Only "Polish" and "Sales Return" have any effect; any other value makes both search and row
    ''' selection do nothing.
    ''' </summary>
    Public receiver As String

    Private Sub Frm_Lookup_Invoice_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position rather than by key, so reordering the
        ' config file changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' When warehouse updates are "OFF", the user stays on the default warehouse set just
        ' above.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            ' Clearing the text also keeps the warehouse filter out of the sales-return search.
            CB_Warehouse.Text = ""
        Else
            CB_Warehouse.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row into the target form according to receiver, setting that form's
    ''' Receiver to "PRINT".
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick


        ' Clicks are ignored when the selected row, not necessarily the clicked cell's row, is the
        ' grid's last row.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else

            ' Any exception while copying is discarded, leaving this form open and the target form
            ' possibly half filled.
            Try
                If receiver = "Polish" Then
                    Frm_Operations_Polish_Return.Receiver = "PRINT"
                    ' Polish fields are read by column position, e.g. index 1 as invoice number
                    ' and 14 as MOF, so any change to the Polish select list or the grid's columns
                    ' shifts every field.
                    Frm_Operations_Polish_Return.T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Mobile.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Address.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Reg.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Balance_Before.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Subtotal.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Discount.Text = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Total.Text = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Return_Number.Text = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.MOF = DG.Item(14, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Total_TAX.Text = DG.Item(15, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Total_TTC.Text = DG.Item(16, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.T_Balance_After.Text = DG.Item(17, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Polish_Return.Address = DG.Item(18, DG.SelectedRows(0).Index).Value.ToString

                    ' The target form is filled before it is shown, and this lookup closes itself
                    ' afterwards.
                    Frm_Operations_Polish_Return.Show()
                    Call Me.Close()
                ElseIf receiver = "Sales Return" Then
                    ' Sales-return fields are read by column name, so the aliases DATE and CLIENT
                    ' in the search query must stay as they are.
                    Frm_Operations_Return.Client_ID = DG.Item("C_ID", DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Return.T_Client.Text = DG.Item("CLIENT", DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Return.T_Client_Name.Text = DG.Item("CLIENT", DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Return.Return_Date = DG.Item("DATE", DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Return.Return_Number = DG.Item("Return_Number", DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Return.Entry_Date = DG.Item("DATE", DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Return.T_Invoice_Number.Text = DG.Item("Invoice_Number", DG.SelectedRows(0).Index).Value.ToString
                    Frm_Operations_Return.Receiver = "PRINT"


                    Frm_Operations_Return.Show()
                    ' This is set after Show(), which runs the target form's Load on its first
                    ' showing, so this value is the one left in place.
                    Frm_Operations_Return.CB_Warehouse.Text = DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString
                    Call Me.Close()
                End If

            Catch
            End Try
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Call Me.Close()
    End Sub
    ''' <summary>
    ''' Public, so other forms can run the search; it rebuilds the query text on every call.
    ''' </summary>
    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        If receiver = "Polish" Then
            sql = " select O_ID as [Order#],Entry_Date as [DATE],c.name as [CLIENT],C.id,
            C.Mobile,C.address,'',account_balance,Subtotal,o.Discount,Total,R_ID as [RETURN#]
            ,email,C.MOF,Total_Tax, Total_TTC,C.Account_Balance,C.Address
            from Clients c, Polish_Order_Return O
            where  C.ID = o.C_ID "
            ' An invoice number replaces the date-range filter instead of narrowing it.
            If T_Invoice_Number.Text <> "" Then
                sql &= " and o.O_ID=@Invoice_Number "
            Else
                sql &= " and Entry_Date between @From_Date and @To_Date "
            End If
            cmd = New SqlCommand(sql, con)
            ' All three parameters are always added; whichever the query text does not reference
            ' is simply unused.
            cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
            cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
            ' Extends the end date to the last second of the chosen day, e.g. 5 March 14:10
            ' becomes 5 March 23:59:59.
            cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            ' The connection is opened here, so Fill leaves it open and the Finally block is what
            ' closes it, even when the query fails.
            con.Open()
            Try
                ' The select is executed once here and again by Fill; only Fill's result is kept.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)

            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' Hides columns by position, so these indexes must follow any change to the select
            ' list.
            DG.Columns(4).Visible = False
            DG.Columns(5).Visible = False
            DG.Columns(6).Visible = False
            DG.Columns(7).Visible = False
            DG.Columns(13).Visible = False
        ElseIf receiver = "Sales Return" Then
            ' Here the date range always applies, and a number typed in the box only narrows it.
            sql = " select Invoice_Number, Return_Number,Total,Entry_Date as [DATE],c.name as [CLIENT],O.Warehouse,O.C_ID
          
                     from Clients c, Order_Return O
            where  C.ID = o.C_ID
            and Entry_Date between @From_Date and @To_Date "
            If T_Invoice_Number.Text <> "" Then
                ' In this mode the number box filters on Return_Number, not on Invoice_Number.
                sql &= " and Return_Number=@Return_Number "
            End If
            ' The warehouse filter applies only when a warehouse is chosen and warehouses are
            ' enabled on common forms.
            If CB_Warehouse.Text <> "" And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
                sql &= " and O.warehouse =@Warehouse "
            End If

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
            cmd.Parameters.AddWithValue("@Return_Number", T_Invoice_Number.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)

            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' C_ID is hidden but still read by the click handler to set Client_ID.
            DG.Columns("C_ID").Visible = False
        End If

    End Sub

End Class
