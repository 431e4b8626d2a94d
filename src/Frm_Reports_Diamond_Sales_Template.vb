' Lists diamond sale template records in a grid, filtered by barcode or else by date range, plus
' optional description, client name or mobile, and status. The search opens the connection created
' in the Load handler, so Load must run before any search. Clicking a grid cell passes the
' selected row's ID to the simple sales form in update mode. Pressing Enter in the barcode box
' runs the same search.
Imports System.Configuration
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class Frm_Reports_Diamond_Sales_Template
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public Frm As String
    Public ID As String
    ''' <summary>
    ''' One table is kept for the form's lifetime and cleared before each search, so results never
    ''' pile up across searches.
    ''' </summary>
    Dim ds1 As New DataTable
    Private Sub RB_QTY_Greater_Zero_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Sold.CheckedChanged

    End Sub

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        ds1.Clear()
        sql = "Select  Entry_Date_Time,Entry_Date,Client_Name,Mobile,Description,Weight,Gold_Karat,Diamond_Weight,Price,
                Notes,File_Name,File_Directory,Status,ID,Barcode from 
            Diamonds_Sales_Template where Delete_Flag='0' "
        ' A barcode filter replaces the date range, so a barcode search ignores both date pickers.
        If T_Barcode.Text <> "" Then
            sql += " And Barcode =@Barcode "
        Else

            ' Dates go into the SQL as the pickers' text with a whole-day time span, so the
            ' pickers' display format decides how the server reads them.
            sql += "and Entry_Date  between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'   
                    "
        End If
        If T_Description.Text <> "" Then
            sql += " And Description Like @Description "
        End If

        If T_CLient.Text <> "" Then
            sql += " and ( Client_Name like @Client or Mobile Like @Client ) "
        End If

        If RB_Available.Checked = True Then
            sql += "  and Status='Available' "
        ElseIf RB_Sold.Checked = True Then
            sql += "  and Status='Sold' "
        End If

        cmd = New SqlCommand(sql, con)
        ' All three parameters are added whether or not their clause was appended. Description and
        ' client are wrapped for a contains match, so "ring" becomes "%ring%".
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Description", "%" & T_Description.Text & "%")
        cmd.Parameters.AddWithValue("@Client", "%" & T_CLient.Text & "%")
        adp = New SqlDataAdapter(cmd)
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds1)
        Finally
            con.Close()
        End Try

        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(ds1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' This needs at least one selected row, or indexing SelectedRows fails.
        ID = DG.SelectedRows(0).Cells("ID").Value
        Frm_Operations_Diamonds_Sales_Simple_Form.Receiver = "Update"
        Frm_Operations_Diamonds_Sales_Simple_Form.ID = ID
        Frm_Operations_Diamonds_Sales_Simple_Form.Show()
    End Sub

    Private Sub Frm_Reports_Diamond_Sales_Template_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is whichever appSettings entry comes first.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Character 39 is the apostrophe, and it is swallowed here so it never reaches the barcode
        ' text.
        If Asc(e.KeyChar) = 39 Then

            e.Handled = True

        Else

            e.Handled = False

        End If

        ' Enter runs the search directly, and the handler never reads its sender or event
        ' arguments.
        If Asc(e.KeyChar) = Keys.Enter Then
            Call B_Load_Click(Nothing, Nothing)
        End If
    End Sub
End Class
