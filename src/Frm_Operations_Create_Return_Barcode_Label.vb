' Stores a reference number, description and date as the row for the current counter in
' Z_Barcode_Return, then opens the print status monitor with receiver "R". The connection is built
' when the form loads and is opened and closed around each save. The delete and insert share one
' transaction, so the old row goes only if the new one is written.
Imports System.Data.SqlClient



Public Class Frm_Operations_Create_Return_Barcode_Label
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Type As String
    Public Receiver As String
    Public Balance_After_Gold As String

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub

    Private Sub Frm_Operations_Create_Return_Barcode_Label_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry, and every save reuses this
        ' connection.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' The default date is today plus Frm_Main.Exchange_Days.
        DTP_Expiry_Date.Text = Today.AddDays(Frm_Main.Exchange_Days)
    End Sub

    Private Sub T_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        ' Code 39 is the single quote, so typed quotes are dropped.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

        T_Ref_Number.Text = T_Ref_Number.Text.ToUpper
        ' Only the text before the first hyphen is kept, e.g. "ab12-3" becomes "AB12".
        If T_Ref_Number.Text.Contains("-") Then
            T_Ref_Number.Text = T_Ref_Number.Text.Substring(0, T_Ref_Number.Text.IndexOf("-"))
        End If

        sql = "Delete  Z_Barcode_Return Where Counter= @Counter"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            Dim tr As SqlTransaction = con.BeginTransaction()
            cmd.Transaction = tr
            ' If either statement throws, Commit is skipped and Finally closes the connection with
            ' the transaction uncommitted. The exception then skips printing and leaves the fields
            ' filled.
            cmd.ExecuteNonQuery()

            sql = "insert into  Z_Barcode_Return(Counter,Barcode,Description,Weight_Gold) Values (@Counter,@Barcode,@Description,@Weight_Gold)"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Parameters.AddWithValue("@Barcode", T_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@Description", T_DESCRIPTION.Text)
            cmd.Parameters.AddWithValue("@Weight_Gold", DTP_Expiry_Date.Text)
            cmd.ExecuteNonQuery()
            tr.Commit()
        Finally
            con.Close()
        End Try

        ' Reached only after a successful commit.
        PrintJobStatusMonitor.Receiver = "R"
        PrintJobStatusMonitor.Show()

        T_DESCRIPTION.Clear()
        T_Ref_Number.Clear()
        T_Ref_Number.Focus()

    End Sub
    Private Sub B_Save1_Click(sender As Object, e As EventArgs) Handles B_Save1.Click
        Me.Close()
    End Sub

    Private Sub T_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Ref_Number.TextChanged

    End Sub

    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs)


    End Sub


End Class
