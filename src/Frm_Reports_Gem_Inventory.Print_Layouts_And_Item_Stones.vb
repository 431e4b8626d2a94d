' Handlers for the gem inventory report form. Two query buttons turn the filter controls into one
' grouped SQL query with ANDed, parameterized conditions and bind the result to DG. Picking a
' category stores its ID in CT_ID, which both queries read. The print buttons set a receiver
' string on one of two print forms, chosen by Frm_Main.Dynamic_Print_Layouts, before showing it.
' The handlers share sql, cmd, adp and con, and each query opens con before filling and closes it
' afterwards.
Imports System.Data.SqlClient

Imports Microsoft.Reporting.WinForms
Imports System
Imports System.Data
Imports Microsoft.VisualBasic
Imports SyriLix.clsMain
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Frm_Reports_Gem_Inventory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the ID of the selected, non-deleted category and keeps it in CT_ID for the query
    ''' buttons. If no row matches, reading cell (0,0) throws and the catch sets CT_ID to "", so a
    ''' category filter then compares I.CT_ID with an empty string.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' The ID is read back through DG_TEMP, so that grid must already hold the lookup
            ' result.
            CT_ID = DG_TEMP.Item(0, 0).Value.ToString()
        Catch
            CT_ID = ""
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B1.Click
        Try
            ' A setting of "1" opens the dynamic print form with receiver "Listing", and any other
            ' value opens the catalog form. The catch hides any error from either form.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Listing"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Listing"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Totals cost price, selling price and carat per stone type over the stone details of
    ''' non-deleted inventory with Qty above zero. Carat is summed only where ISNUMERIC accepts it,
    ''' so the carats "1.5", "n/a" and "2" add up to 3.5.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Inventory_Items_Stones.Click
        Clear_Fields()

        Dim prms As New List(Of SqlParameter)
        sql = " Select ISD.Stone_Type, sum(isd.total_Cost) as[Total Cost Price],
sum(isd.Total_Selling) as [Total Selling Price],
SUM(CASE WHEN isnumeric(isd.Carat) <> 0 THEN CAST(isd.Carat AS float) ELSE 0 END) as [Total Carat]
From Inventory_Stone_Details ISD,Inventory I
where ISD.Inv_ST_MID=I.Inv_ST_MID and I.Delete_Flag='0' and ISD.Delete_Flag='0'
and I.Qty >0
            "

        ' Each filter below is appended only when its control has a value. Every value goes in as
        ' a parameter, except the certificate and secondary-currency checks, which are fixed text.
        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & " and I.Barcode=@Barcode "
            prms.Add(New SqlParameter("@Barcode", T_S_REF_NUMBER.Text))
        End If

        If CB_Certificate.Checked = True Then
            sql = sql & " and ISD.Certificate_Number  <>'' "
        End If
        If CB_S_Category.Text <> "" Then
            sql = sql & " and I.CT_ID=@CT_ID "
            ' If CT_ID is Nothing, If() sends "" instead, so the parameter is never null.
            prms.Add(New SqlParameter("@CT_ID", If(CT_ID, "")))
        End If

        If T_Description.Text <> "" Then
            ' The wildcards are joined in SQL, so the parameter holds the raw text; "ruby" matches
            ' "Star Ruby Ring".
            sql = sql & " and I.Description like '%' + @Description + '%'"
            prms.Add(New SqlParameter("@Description", T_Description.Text))
        End If

        ' The picker text gets times appended so the whole last day is inside the BETWEEN. SQL
        ' Server converts these strings, so the picker's text format must be one the server can
        ' parse.
        If CB_ALL_DATES.Checked <> True Then
            sql = sql & " and I.entry_date between @DateFrom and @DateTo"
            prms.Add(New SqlParameter("@DateFrom", DTP_From.Text & " 00:00:00 AM"))
            prms.Add(New SqlParameter("@DateTo", DTP_TO.Text & " 11:59:59 PM"))
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            sql = sql & " and I.Secondary_Currency_Flag ='1' "
        End If

        ' S_ID filters the rows only when it is non-empty.
        If S_ID <> "" Then
            sql = sql & " and I.S_ID = @S_ID "
            prms.Add(New SqlParameter("@S_ID", S_ID))
        End If


        If CB_Warehouse.Text <> "" Then
            sql = sql & " and I.warehouse=@Warehouse "
            prms.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
        End If
        If CB_Collection.Text <> "" Then
            sql = sql & " and I.Collection=@Collection "
            prms.Add(New SqlParameter("@Collection", CB_Collection.Text))
        End If

        If CB_Origin.Text <> "" Then
            sql = sql & " and I.Origin=@Origin "
            prms.Add(New SqlParameter("@Origin", CB_Origin.Text))
        End If

        If CB_Clarity.Text <> "" Then
            sql = sql & " and ISD.Clarity=@Clarity "
            prms.Add(New SqlParameter("@Clarity", CB_Clarity.Text))
        End If

        ' GROUP BY must come after every WHERE condition, so any new filter has to be appended
        ' above this line.
        sql = sql & " Group by ISD.Stone_Type"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddRange(prms.ToArray())
        adp = New SqlDataAdapter(cmd)
        ' Allows up to 360 seconds for the aggregate on large tables.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Columns 1 to 3 hold the totals, so N2 shows 1234.5 as 1,234.50 with culture separators.
        ' The Try absorbs the error if fewer columns come back.
        Try
            DG.Columns(1).DefaultCellStyle.Format = "N2"
            DG.Columns(2).DefaultCellStyle.Format = "N2"
            DG.Columns(3).DefaultCellStyle.Format = "N2"

        Catch
        End Try
    End Sub
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sums carat per stone type and stone name over production details. They are linked to
    ''' inventory through the production order's Inventory_Ref_Number, matched to I.Barcode. Rows
    ''' with no stone type are left out. There is no Qty or certificate condition, and the clarity
    ''' filter tests PD.Clarity.
    ''' </summary>
    Private Sub B_Produced_Items_Stones_Click(sender As Object, e As EventArgs) Handles B_Produced_Items_Stones.Click
        Clear_Fields()

        Dim prms As New List(Of SqlParameter)
        sql = "   Select  PD.Stone_Type, PD.Stone_Name, SUM(PD.Carat) As [Total Carat]
From Production_Details PD, Inventory I, Production_Order P
Where (PD.Stone_Type Is Not NULL) And PD.PO_ID = P.ID And P.Inventory_Ref_Number = I.Barcode
And I.Delete_Flag='0' and P.Delete_Flag='0' and PD.Delete_Flag='0' "

        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & " and I.Barcode=@Barcode "
            prms.Add(New SqlParameter("@Barcode", T_S_REF_NUMBER.Text))
        End If

        If CB_S_Category.Text <> "" Then
            sql = sql & " and I.CT_ID=@CT_ID "
            prms.Add(New SqlParameter("@CT_ID", If(CT_ID, "")))
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and I.Description like '%' + @Description + '%'"
            prms.Add(New SqlParameter("@Description", T_Description.Text))
        End If

        If CB_ALL_DATES.Checked <> True Then
            sql = sql & " and I.entry_date between @DateFrom and @DateTo"
            prms.Add(New SqlParameter("@DateFrom", DTP_From.Text & " 00:00:00 AM"))
            prms.Add(New SqlParameter("@DateTo", DTP_TO.Text & " 11:59:59 PM"))
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            sql = sql & " and I.Secondary_Currency_Flag ='1' "
        End If

        If S_ID <> "" Then
            sql = sql & " and I.S_ID = @S_ID "
            prms.Add(New SqlParameter("@S_ID", S_ID))
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql & " and I.warehouse=@Warehouse "
            prms.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
        End If
        If CB_Collection.Text <> "" Then
            sql = sql & " and I.Collection=@Collection "
            prms.Add(New SqlParameter("@Collection", CB_Collection.Text))
        End If

        If CB_Origin.Text <> "" Then
            sql = sql & " and I.Origin=@Origin "
            prms.Add(New SqlParameter("@Origin", CB_Origin.Text))
        End If

        If CB_Clarity.Text <> "" Then
            sql = sql & " and PD.Clarity=@Clarity "
            prms.Add(New SqlParameter("@Clarity", CB_Clarity.Text))
        End If


        ' The grouping matches both selected non-aggregate columns and has to stay last, after the
        ' filters.
        sql = sql & "
GROUP BY PD.Stone_Type, PD.Stone_Name
        "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddRange(prms.ToArray())
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        ' Column 2 is Total Carat. This line has no Try around it, unlike the stone-details query.
        DG.Columns(2).DefaultCellStyle.Format = "N2"
    End Sub

    ''' <summary>
    ''' Sends "Template2" to the dynamic form. Otherwise it falls back to the catalog form with
    ''' "Listing".
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles B3.Click
        Try

            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Template2"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Listing"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sends "Template3" to the dynamic form. Otherwise it falls back to the catalog form with
    ''' "Listing".
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles B4.Click
        Try
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Template3"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Listing"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Adds the typed barcode to the second cell of a new row, and empty text is added too.
    ''' Clearing and refocusing the box lets the next barcode be entered straight away.
    ''' </summary>
    Private Sub B_Add_Multiple_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Barcode.Click
        Dim row As New DataGridViewRow()
        row.CreateCells(DG_Catalog_Barcodes)
        row.Cells(1).Value = T_Catalog_Barcode.Text
        DG_Catalog_Barcodes.Rows.Add(row)
        T_Catalog_Barcode.Clear()
        T_Catalog_Barcode.Focus()
    End Sub

    ''' <summary>
    ''' Any content click removes the first row in SelectedRows, not the row at e.RowIndex. If no
    ''' row is selected, nothing happens.
    ''' </summary>
    Private Sub DG_Catalog_Barcodes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Catalog_Barcodes.CellContentClick
        Try
            If DG_Catalog_Barcodes.SelectedRows.Count > 0 Then
                Dim row As DataGridViewRow = DG_Catalog_Barcodes.SelectedRows(0)
                DG_Catalog_Barcodes.Rows.Remove(row)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both print forms receive "Catalog" here.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B2.Click
        Try
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Catalog"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Catalog"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Always opens the dynamic form with "Template4", whatever Dynamic_Print_Layouts holds.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles B5.Click
        Try
            Frm_Print_Gems_Inventory_Dynamic.receiver = "Template4"
            Frm_Print_Gems_Inventory_Dynamic.Show()
        Catch
        End Try
    End Sub

End Class
