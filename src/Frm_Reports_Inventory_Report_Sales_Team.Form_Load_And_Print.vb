' Prepares the sales-team inventory report form. On load it applies the language, layout and hover
' translations, then creates the shared connection from the first app setting. It fills the
' category and supplier boxes with active names in alphabetical order by binding each query result
' to DG_TEMP and copying its first column. It then shows the warehouse picker only when warehouses
' are enabled, binds it to the user's warehouses, and moves controls for a 1024x768 screen.
' Printing sorts the grid and empties Z_Inventory before the print form opens.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.ComponentModel


Partial Public Class Frm_Reports_Inventory_Report_Sales_Team
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Reports_Inventory_Report_Sales_Team_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The connection is created here, so every later query in this class depends on the load
        ' handler running first.
        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill leaves an already open connection open, so the Finally closes it even when the
            ' query fails.
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG_TEMP.DataSource = dt
        ' The loop copies rows 0 through Rows.Count - 2, and any error, such as an empty cell,
        ' silently ends the fill.
        Try
            Dim i As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try


        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()

        DG_TEMP.DataSource = dt2
        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' The flag value "1" shows both the warehouse box and its label; any other value hides
        ' them.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' Only this resolution moves the grid and buttons; all others keep the designer layout.
        If Frm_Main.Screen_Resolution = "1024x768" Then
            DG.Location = New Point(2, 170)
            DG.Width = 840
            DG.Height = 480
            B_Load.Location = New Point(244, 108)
            GroupBox2.Location = New Point(8, 104)
            B_Close.Location = New Point(593, 656)

        End If

        ' Binding a DataSource changes the selection, so the default warehouse text is set again
        ' after the binding.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub

    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        ' Character code 39, the apostrophe, is blocked here in the same way as in the description
        ' and reference boxes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub T_S_REF_NUMBER_KeyDown(sender As Object, e As KeyEventArgs) Handles T_S_REF_NUMBER.KeyDown

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()
    End Sub

    Private Sub B_Print_Click(sender As Object, e As EventArgs)

        DG.Sort(DG.Columns(2), ListSortDirection.Ascending)

        Try
            ' A failure while emptying Z_Inventory is ignored, and the print form still opens.
            sql = (" delete Z_Inventory")
            cmd = New SqlClient.SqlCommand(sql, con)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Catch
        End Try


        Try

            Dim i As Int16 = 0


            Do

                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch
        End Try

        Frm_Print_Inventory.Show()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Frm_Reports_Gems_Catalog.Show()


    End Sub


End Class
