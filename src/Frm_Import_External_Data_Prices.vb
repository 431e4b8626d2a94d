' A form that loads a comma-separated price file into a grid, then writes those prices to the
' database, and separately recalculates inventory selling totals from a multiplier. Browse puts
' the file path in T_Directory, Button1 parses that file into DG, and Button3 reads DG row by row
' to write both tables. Button4 works on its own and does not use the grid. All handlers share one
' connection, which Load creates and which each database step opens and closes around its own
' command, so Load must run before any of them.
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Import_External_Data_Prices
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Dim OpenFileDialog1 As New OpenFileDialog
    Dim I_ID As String
    Dim Entry_Date As String

    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click

        ' The dialog result is not checked, so after a cancel the text boxes get whatever FileName
        ' already holds.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()

        T_Directory.Text = OpenFileDialog1.FileName
        T_File_Name.Text = OpenFileDialog1.SafeFileName

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim Cur_Date As String = ""

        Dim strPath As String = T_Directory.Text
        If strPath = "" Then Exit Sub

        Using sr As New StreamReader(strPath)

        Dim dt As New DataTable()
        Dim values() As String

        ' The first line is taken as a header, and its first three comma-separated fields become
        ' the column names, so it must have at least three fields.
        values = sr.ReadLine().Split(",")

        dt.Columns.AddRange(New DataColumn() {New DataColumn(values(0)), New DataColumn(values(1)), New DataColumn(values(2))})

        While sr.EndOfStream = False
            values = sr.ReadLine().Split(",")
            ' Lines with fewer than three fields are dropped and any fields after the third are
            ' ignored. Splitting is on every comma with no quoting, so a value that contains a
            ' comma shifts the columns.
            If values.Length < 3 Then Continue While

            Dim dr As DataRow = dt.NewRow()

            dr.ItemArray = New String() {values(0), values(1), values(2)}

            dt.Rows.Add(dr)

        End While

        DG.DataSource = dt
        End Using

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim Cur_Date As String = Now


        Dim i As Integer

        i = 0
        ' The last grid row is never written. For example, with RowCount 4 the loop writes rows 0,
        ' 1 and 2 and stops when i reaches 3, and with RowCount 2 or less the handler exits at
        ' once.
        If DG.RowCount - 1 < 1 Then Exit Sub

        ' Every active pricing row is soft-deleted before the inserts, so afterwards only this
        ' import's rows remain active. The delete and the inserts are separate commands with no
        ' transaction around them.
        sql = " Update External_Reference_Pricing Set Delete_Flag='1', Delete_Date=@Delete_Date, Delete_User=@Delete_User where Delete_Flag='0'" & vbCrLf
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = Cur_Date
        cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Do
            sql = " Insert into External_Reference_Pricing ( Entry_Date,Ref_Number,Cost_Price,Selling_Price,Delete_Flag,Modified_By) " & vbCrLf &
                "values (@Entry_Date,@Ref_Number,@Cost_Price,@Selling_Price,@Delete_Flag,@Modified_By)" & vbCrLf

            cmd = New SqlCommand(sql, con)

            ' Cur_Date is read from Now once, so the delete date and every inserted Entry_Date of
            ' one import share the same text timestamp.
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Cur_Date
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG.Item(0, i).Value.ToString
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = DG.Item(2, i).Value.ToString
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Active inventory items with a matching external reference get grid columns 1 and 2
            ' as fixed labor cost and selling. The file's column order must therefore be
            ' reference, cost, selling.
            sql = "Update Inventory Set 
                G_Labor_Cost_Fixed=@G_Labor_Cost_Fixed,
                G_Labor_Selling_Fixed =@G_Labor_Selling_Fixed
                where 
                external_Ref_number=@external_Ref_number
                and Delete_Flag='0'
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@external_Ref_number", SqlDbType.NVarChar).Value = DG.Item(0, i).Value.ToString

            cmd.Parameters.Add("@G_Labor_Cost_Fixed", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
            cmd.Parameters.Add("@G_Labor_Selling_Fixed", SqlDbType.NVarChar).Value = DG.Item(2, i).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            i = i + 1
        Loop Until i = DG.RowCount - 1

        LocalizedMsgBox("Import successfully Done")
        Me.Close()

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles T_Multiplier.TextChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' The default button is No, so pressing Enter cancels the update.
        Dim MyMsg1 = "Are you sure you want to Update the Selling Prices ?" : Dim KeyType1 = vbYesNo + vbCritical + vbDefaultButton2 : Dim MyTitle1 = "Confirm Update !" : Dim Ans As Object
        Ans = LocalizedMsgBox(MyMsg1, KeyType1, MyTitle1)
        If Ans = vbNo Then Exit Sub

        If T_Multiplier.Text = "" Then
            LocalizedMsgBox("Multiplier is Mandatory")
            Exit Sub

        Else
            ' Only Diamond PO and Gold PO items that have both fixed flags set are recalculated.
            ' For example, a total cost of 200 with multiplier 1.5 gives a selling total of 300.
            sql = "Update Inventory Set T_Total_Selling = T_Total_Cost * @Multiplier
                        where Inventory_Type in ('Diamond PO','Gold PO')    and Fixed_Cost_Price=1 and Fixed_Selling_Price=1
                            and Delete_Flag='0'
                        "
            If Not CB_ALL_DATES.Checked Then

                sql += "  and entry_date between @Date_From and @Date_To "
            End If

            If RB_Selling_Zero.Checked = True Then
                ' When this option is checked, only rows whose selling total is still zero are
                ' recalculated.
                sql += " and  T_Total_Selling ='0' "
            End If

            cmd = New SqlCommand(sql, con)
            ' Only an empty multiplier is rejected, so text that CDec cannot convert throws here.
            cmd.Parameters.Add("@Multiplier", SqlDbType.Decimal).Value = CDec(T_Multiplier.Text)
            If Not CB_ALL_DATES.Checked Then
                ' The picker texts are extended with times so that the range covers both whole
                ' days. The values are sent as text for the server to compare with entry_date.
                cmd.Parameters.Add("@Date_From", SqlDbType.NVarChar).Value = DTP_From.Text & " 00:00:00 AM"
                cmd.Parameters.Add("@Date_To", SqlDbType.NVarChar).Value = DTP_TO.Text & " 11:59:59 PM"
            End If
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            LocalizedMsgBox("Inventory Updated Successfully")

        End If

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub Frm_Import_External_Data_Prices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub
End Class
