' Lets the user pick a CSV file, shows its first column in the grid, then cleans each value as a
' mobile number and inserts the new ones into Other_Contacts. The connection is built in Load,
' Button1 fills DG from the file, and Button3 reads DG back row by row. Button3 therefore relies
' on both of those having run first.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Import_Contacts_csv
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim I_ID As String
    Dim Entry_Date As String
    Dim Count As Integer
    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return
        T_Directory.Text = OpenFileDialog1.FileName
        T_File_Name.Text = OpenFileDialog1.SafeFileName
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim path As String = T_Directory.Text
        If path = "" Then Exit Sub

        Using reader As New System.IO.StreamReader(path)
        Dim data As New DataTable
        ' The first line is treated as a header, and only its first comma-separated field names
        ' the single column.
        Dim line As String() = reader.ReadLine().Split(",")
        data.Columns.AddRange({New DataColumn(line(0))})

        While Not reader.EndOfStream
            line = reader.ReadLine().Split(",")
            Dim row As DataRow = data.NewRow()
            ' Only the first field of each data line is kept; any later fields are discarded.
            row.ItemArray = {line(0)}
            data.Rows.Add(row)
        End While

        DG.DataSource = data
        End Using
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Count As Integer = 0

        ' The loop stops one short of RowCount, so the grid's last row is never processed.
        Do While Count < DG.RowCount - 1
            Dim cleanMobile As String = DG.Item(0, Count).Value.ToString().Trim()

            ' Add leading zero if starts with 3
            If cleanMobile.StartsWith("3") Then
                ' For example, "3123456" becomes "03123456", which is 8 characters starting with
                ' 03, so it is accepted.
                cleanMobile = "0" + cleanMobile
            End If

            ' Remove unwanted characters
            cleanMobile = Replace(cleanMobile, "/", "")
            cleanMobile = Replace(cleanMobile, "-", "")
            cleanMobile = Replace(cleanMobile, " ", "")
            cleanMobile = Replace(cleanMobile, "\", "")

            ' Validate: length must be 8 and must start with allowed digits
            If cleanMobile.Length = 8 And (cleanMobile.StartsWith("03") Or cleanMobile.StartsWith("7") Or cleanMobile.StartsWith("8") Or cleanMobile.StartsWith("9")) Then

                ' Check if number already exists
                sql = " select count(Mobile) from Other_Contacts where Mobile=@Mobile"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Mobile", cleanMobile)
                adp = New SqlDataAdapter(cmd)
                Dim DT_itms As New DataTable
                ' The connection is closed in Finally, so a failed query still leaves it closed
                ' for the next row.
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_itms)
                Finally
                    con.Close()
                End Try

                ' A zero count means the number is absent, so a value repeated in the CSV is
                ' inserted only once.
                If DT_itms.Rows(0).ItemArray(0) = 0 Then
                    ' Insert only if not already present
                    sql = "insert into Other_Contacts (Mobile,Delete_Flag) values (@Mobile,'0')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Mobile", cleanMobile)
                    con.Open()
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        con.Close()
                    End Try
                End If
            End If

            Count += 1

        Loop

        ' This message appears after the loop however many rows were skipped or already present,
        ' and then the form closes.
        Cls_Other_Functions.LocalizedMsgBox("Contacts added successfully")
        Me.Close()
    End Sub

    Private Sub Frm_Import_Contacts_csv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub
End Class
