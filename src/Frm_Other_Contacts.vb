' Maintains a list of mobile numbers in the Other_Contacts table. On load the form is localized,
' one shared SqlConnection is built and the grid is filled with distinct undeleted numbers. Adding
' checks the typed number, counts existing rows and inserts it with Delete_Flag '0'. Clicking
' column 0 of a row soft-deletes that number. Every query reuses the class-level fields, opening
' and closing the connection around each call.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Other_Contacts
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub T_Mobile_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Mobile_Number.KeyPress
        ' Lets through only digits and backspace (code 8); any other key is swallowed.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Frm_Other_Contacts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is the first appSettings entry, read by index, so entry order in
        ' the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.[Get](0)
        Load_Grid()
    End Sub

    Sub Load_Grid()
        sql = " select distinct Mobile from Other_Contacts WHERE Delete_Flag='0' order by Mobile asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' One is subtracted for the trailing new-entry row, which the click handler also ignores;
        ' five numbers give RowCount 6 and a total of 5.
        T_Total.Text = DG.RowCount - 1
    End Sub

    Private Sub DG_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Only clicks in column 0 of an existing row go on; the number itself is read from column
        ' 1.
        If e.RowIndex < 0 OrElse DG.Rows(e.RowIndex).IsNewRow OrElse e.ColumnIndex <> 0 Then Exit Sub
        Try
            Select Case LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + vbDefaultButton2 + vbCritical, "Confirm Delete !")
                Case MsgBoxResult.Yes
                    ' The row stays in the table, and the flag hides it from the grid query; every
                    ' row with this Mobile is updated.
                    sql = " Update Other_Contacts set delete_flag='1', Delete_User =@Delete_User, Delete_Date =@Delete_Date  where Mobile= @Mobile"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Mobile", DG.Item(1, e.RowIndex).Value.ToString)
                    con.Open()
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        con.Close()
                    End Try
                    LocalizedMsgBox("Deleted Successfully", vbInformation, "")
                    T_Mobile_Number.Clear()
                Case Else
            End Select
        Catch ex As Exception
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        ' Runs whether the user confirmed, declined or an error was shown.
        Load_Grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub B_Add1_Click(sender As Object, e As EventArgs) Handles B_Add1.Click
        If T_Mobile_Number.Text = "" Then
            LocalizedMsgBox(" Mobile Number is mandatory", vbInformation, "")
            Exit Sub
        End If
        ' VB converts "8" to a number for the comparison, so exactly eight characters pass:
        ' 12345678 passes, 1234567 does not.
        If Not Len(Me.T_Mobile_Number.Text) = "8" Then
            LocalizedMsgBox(" Wrong Mobile format ", vbInformation, "")
            Exit Sub
        End If
        ' The count ignores Delete_Flag, so a number marked deleted still counts as existing.
        sql = " select count(Mobile) from Other_Contacts where Mobile=@Mobile"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Mobile", Me.T_Mobile_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG_Temp.DataSource = dt
        ' The count comes back as the single cell of DG_Temp.
        Dim Var As Integer = Me.DG_Temp.Item(0, 0).Value
        If Var = 1 Then
            LocalizedMsgBox("Mobile Number already Exist", vbInformation, "")
        ElseIf Var = 0 Then
            sql = "insert into Other_Contacts (Mobile,Delete_Flag) values (@Mobile,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Mobile", T_Mobile_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            Me.T_Mobile_Number.Clear()
            Load_Grid()
        End If

    End Sub

End Class
