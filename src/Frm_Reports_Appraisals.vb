' Lists each appraisal whose entry date falls in a chosen range, with its client's name, and opens
' a chosen one again in the appraisal form. The form's Load creates the connection from the first
' app setting, so B_Load depends on it having run. B_Load fills the grid, then sets widths and the
' image layout by column index. Clicking column 0 passes the selected row's ID to the appraisal
' form.
Imports System.Data
Imports System.Data.SqlClient
Public Class Frm_Reports_Appraisals
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click


        sql = " SELECT AM.ID, C.Name,AM.Entry_Date,AM.Weight_Gold, AM.Price, AM.Image_DB, Appraisal_Details, Appraisal_Remarks
FROM      Appraisal_Main AM,Clients C
Where C.ID=AM.C_ID 
and AM.Entry_Date between @From and @To  
"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' The end date is moved to 23:59:59 so the whole last day matches: picking the 5th in both
        ' pickers covers 00:00:00 to 23:59:59 of the 5th.
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        adp = New SqlDataAdapter(cmd)
        Dim dta As New DataTable
        con.Open()
        Try
            ' Both calls use the connection opened above, and Finally closes it even when one
            ' throws.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dta)
        Finally
            con.Close()
        End Try
        DG.DataSource = dta
        ' Mono's grid makes no column for a byte() field (Windows makes an image column after Price): add it empty.
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")

        ' These indices put the query's ID at 1 and Image_DB at 6, as the cell click and the image
        ' cast rely on, so reordering the SELECT shifts them.
        DG.Columns(2).Width = 200
        DG.Columns(6).Width = 70
        DG.Columns(7).Width = 400
        DG.Columns(8).Width = 400
        DirectCast(Me.DG.Columns(6), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

    End Sub

    Private Sub Frm_Reports_Appraisals_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
            If e.ColumnIndex <> 0 Then Exit Sub
            ' Only one appraisal form may be open, since its ID and Receiver are set just before
            ' Show.
            If (System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Appraisal).Any) Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Appraisal / Valuation form first", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' The ID comes from the selected row, not the clicked cell, and any error here, such
            ' as no selected row, is ignored by the empty Catch.
            Frm_Operations_Appraisal.A_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString.Trim
            Frm_Operations_Appraisal.Receiver = "revisit"
            Frm_Operations_Appraisal.Show()
        Catch
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Me.Close()


    End Sub
End Class
