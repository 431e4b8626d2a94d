' Lets the user choose a supplier, a start-date range and an optional status, then lists that
' supplier's product details in a grid and highlights rows whose weight went down. Load fills the
' supplier combo. Picking a supplier resolves its ID into S_ID. The load button needs S_ID, builds
' the query, keeps it in Sql_Report and binds the result. One shared connection is opened and
' closed around each query.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Report_Repair_Order_Tracking
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Receiver As String
    ''' <summary>
    ''' Set by the supplier selection handler and reset to empty when that lookup fails, which
    ''' blocks B_Load_Click.
    ''' </summary>
    Dim S_ID As String
    ''' <summary>
    ''' Holds the text of the last query built by B_Load_Click, so other code can read it after a
    ''' load.
    ''' </summary>
    Public Sql_Report As String
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        End If
        ' The range runs from midnight of the From date to 23:59:59 of the To date, so rows
        ' started at any time on the last day are included. The currency label becomes part of the
        ' supplier column's alias.
        sql = " select p.ID,S.Name, Type_Service,Product,Description, Weight_Before, 
                Weight_After, (Weight_Before - Weight_After) as [Weight Diff], Status,
                Supplier_USD as [Supplier_" + Frm_Main.Main_Currency_Label + "],Supplier_Gold,Start_Date,
                Finish_Date from Product_Details P, Suppliers S 
                where s.id=p.S_ID and p.S_ID='" + S_ID + "' 
                and Start_Date between '" + DTP_From.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) + "T00:00:00' and '" + DTP_TO.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) + "T23:59:59'  
                and p.delete_Flag='0' "
        If CB_Status.Text <> "" Then
            ' Single quotes are doubled so the status text stays inside the SQL literal.
            sql = sql + " and status='" + CB_Status.Text.Replace("'", "''") + "'"
        End If

        sql = sql + " order by p.id asc"
        Sql_Report = sql
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
        Finally
            con.Close()
        End Try
        DG.DataSource = tbl
        ' Clears the grid's default selection of the first row.
        DG.Rows(0).Selected = False
        Dim i As Integer
        Try
            i = 0
            Do
                ' Column 7 is the Weight Diff alias; a positive value means the weight after is
                ' lower than before. For example, 10 before and 9.5 after gives 0.5, so the row
                ' turns red with white text.
                If Not IsDBNull(DG(7, i).Value) AndAlso DG(7, i).Value.ToString > 0 Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
                i = i + 1
            Loop Until i = DG.RowCount - 1
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Looks up the ID by exact name and reads the first cell of the hidden grid. If any step
    ''' throws, such as when there is no matching row, the combo and S_ID are cleared.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = CB_Supplier.Text
            adp = New SqlDataAdapter(cmd)
            Dim tbl As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
            con.Close()
            DG_Drop.DataSource = tbl
            S_ID = DG_Drop.Item(0, 0).Value.ToString
        Catch ex As Exception
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Frm_Print_Repairs_Supplier_Tracking.Show()
    End Sub

    Private Sub Frm_Report_Repair_Order_Tracking_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Uses the first entry in appSettings as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim tbl As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl)
        con.Close()
        DG_Drop.DataSource = tbl
        Try
            Dim i As Integer = 0
            ' Copies supplier names from the hidden grid into the combo one row at a time. Errors
            ' raised inside this loop are ignored.
            Do
                Me.CB_Supplier.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Drop.Rows.Count - 1
        Catch ex As Exception

        End Try
    End Sub

End Class
