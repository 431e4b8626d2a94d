' Maintains the Setup_Products table from one form. The grid DG lists every product, and a click
' on a row copies its values into the inputs and shows the Update and Delete buttons. The save,
' update and delete handlers write through the shared connection and then call load_grid, which
' reloads the list and empties the inputs. The connection is built in the Load handler, so that
' must run before any other method. Product names are checked for uniqueness by a count query
' before each insert or rename.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Setup_Products
    ''' <summary>
    ''' sql, cmd and adp are overwritten by each handler before use, so they carry nothing from one
    ''' call to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in the Load handler; each method opens it only around its own command and
    ''' closes it again.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Products_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key, so reordering the config entries changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' The four checks run in order and only the first empty field is reported;
            ' T_Allow_Type and CB_Default_Purity may be left empty.
            If T_Products.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Product name is mandatory", vbInformation)
            ElseIf T_Loss_Percentage.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Loss % is mandatory", vbInformation)
            ElseIf T_Labor_Per_Gram.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Labor per gram is mandatory", vbInformation)
            ElseIf T_Alloy_Price_Per_Gram.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Alloy price per gram is mandatory", vbInformation)
            Else
                sql = " select count(ID)FROM Setup_Products where Product=@Product "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product", T_Products.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                ' The count is read back through DG1 as text from its first cell. For example,
                ' with one product named Ring already stored, typing Ring yields "1", which is not
                ' "0", so the insert is refused.
                DG1.DataSource = DT

                Dim num As String = DG1.Item(0, 0).Value.ToString
                ' The insert is refused when a row with this name already exists.
                If num <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Product Already Exists!", vbInformation)
                Else
                    sql = "insert into Setup_Products (Product,Loss_Percentage,Labor_Per_Gram,Alloy_Type,Alloy_Price_Per_Gram,Default_Purity) 
                    values (@Product,@Loss_Percentage,@Labor_Per_Gram,@Alloy_Type,@Alloy_Price_Per_Gram,@Default_Purity)"

                    cmd = New SqlCommand(sql, con)
                    ' Every value is passed as the text typed, so any conversion to the column
                    ' types is left to the database, and an error there reaches the Catch below.
                    cmd.Parameters.AddWithValue("@Product", T_Products.Text)
                    cmd.Parameters.AddWithValue("@Loss_Percentage", T_Loss_Percentage.Text)
                    cmd.Parameters.AddWithValue("@Labor_Per_Gram", T_Labor_Per_Gram.Text)
                    cmd.Parameters.AddWithValue("@Alloy_Type", T_Allow_Type.Text)
                    cmd.Parameters.AddWithValue("@Alloy_Price_Per_Gram", T_Alloy_Price_Per_Gram.Text)
                    cmd.Parameters.AddWithValue("@Default_Purity", CB_Default_Purity.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation)
                load_grid()
                End If
            End If
        Catch ex As Exception
            ' The connection is closed if the failure left it open, so later handlers can open it
            ' again.
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical)
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim Msg, Style, Title, Response
        Msg = "Are you sure you want to Update the Type Entry ?"
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Title = "Confirm Update !"    ' Define title.
        ' Display message.
        Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)
        If Response = vbYes Then
            If T_Products.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Product name is mandatory", vbInformation)
            ElseIf T_Loss_Percentage.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Loss % is mandatory", vbInformation)
            ElseIf T_Labor_Per_Gram.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Labor per gram is mandatory", vbInformation)
            ElseIf T_Alloy_Price_Per_Gram.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Alloy price per gram is mandatory", vbInformation)
            Else
                cmd = New SqlCommand(" select count(ID)FROM Setup_Products where Product=@Product and Product<>@Old_Product ", con)
                cmd.Parameters.AddWithValue("@Product", T_Products.Text)
                ' Product<>@Old_Product excludes the row being edited. Keeping the name Ring on
                ' Ring counts 0 and passes, while renaming Ring to Chain when Chain exists counts
                ' 1 and is refused. The old name comes from column 1 of the selected row, the same
                ' cell DG_CellContentClick copied into T_Products.
                cmd.Parameters.AddWithValue("@Old_Product", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                Dim taken As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If taken > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Product Already Exists!", vbInformation)
                    Exit Sub
                End If
                sql = "Update Setup_Products set Product=@Product,Loss_Percentage=@Loss_Percentage,
                Labor_Per_Gram=@Labor_Per_Gram,Alloy_Type=@Alloy_Type,
                Alloy_Price_Per_Gram=@Alloy_Price_Per_Gram,Default_Purity=@Default_Purity where Product= @Old_Product"
                ' The WHERE matches the old name, so a rename still finds its row; every row
                ' holding that old name is changed.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product", T_Products.Text)
                cmd.Parameters.AddWithValue("@Loss_Percentage", T_Loss_Percentage.Text)
                cmd.Parameters.AddWithValue("@Labor_Per_Gram", T_Labor_Per_Gram.Text)
                cmd.Parameters.AddWithValue("@Alloy_Type", T_Allow_Type.Text)
                cmd.Parameters.AddWithValue("@Alloy_Price_Per_Gram", T_Alloy_Price_Per_Gram.Text)
                cmd.Parameters.AddWithValue("@Default_Purity", CB_Default_Purity.Text)
                cmd.Parameters.AddWithValue("@Old_Product", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                ' The Finally closes the connection even when the update fails. The exception
                ' itself is not caught here, so it leaves the handler before load_grid runs.
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
            End If
        End If
        ' This runs even when the user answers No, so the inputs are cleared and the row must be
        ' picked again; a name another product holds leaves them as typed.
        load_grid()
        ' With the buttons hidden, another row must be clicked before a further update or delete.
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub


    ''' <summary>
    ''' After a Yes answer, deletes every row whose name matches column 1 of the selected grid row.
    ''' Any exception is ignored, and the grid is reloaded and the buttons hidden either way.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim Msg, Style, Title, Response
            Msg = "Are you sure you want to Delete the Product Entry ?"
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Delete !"    ' Define title.
            ' Display message.
            Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)
            If Response = vbYes Then
                sql = " Delete Setup_Products  where Product= @Product"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        Catch ex As Exception

        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    ''' <summary>
    ''' Reloads the grid sorted by product name and resets every input, so each successful save,
    ''' update and delete ends with an empty form and focus on the name box.
    ''' </summary>
    Sub load_grid()
        sql = " select Product,Loss_Percentage,Labor_Per_Gram,Alloy_Type,Alloy_Price_Per_Gram,Default_Purity FROM Setup_Products order by Product ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG.DataSource = DT

        T_Products.Clear()
        T_Loss_Percentage.Clear()
        T_Labor_Per_Gram.Clear()
        T_Allow_Type.Clear()
        T_Alloy_Price_Per_Gram.Clear()
        CB_Default_Purity.Text = ""
        T_Products.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks are ignored when the selected row is the last grid row. With five rows, RowCount
        ' - 1 is 4, so only indexes 0 to 3 fill the inputs. Columns 1 to 6 map in order to name,
        ' loss, labor, alloy type, alloy price and purity.
        If DG.SelectedRows.Item(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Products.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
            T_Loss_Percentage.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
            T_Labor_Per_Gram.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
            T_Allow_Type.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
            T_Alloy_Price_Per_Gram.Text = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
            CB_Default_Purity.Text = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString
        End If
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Products.KeyPress
        ' Character code 39 is the apostrophe, so that key is swallowed in the name box and every
        ' other key passes through.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

End Class
