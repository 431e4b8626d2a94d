' Loads a comma-separated client list into the grid DG, then inserts each grid row as a new record
' in the Clients table. Browse puts the chosen path in T_Directory, Button1 parses that file into
' DG, and Button3 runs Save_Client, which reads DG back by column name and index. The form load
' fills CB_Warehouse with warehouse names and creates the shared connection con, so Load must run
' before Save_Client and the file must be parsed before saving. Every query in the form reuses the
' sql, cmd and con fields.
Imports System.IO
Imports System.Data.SqlClient
Public Class Frm_Import_Clients_CSV
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Frm_Import_Clients_CSV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry in the application's appSettings section.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        CB_Warehouse.Items.Clear()

        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The warehouse names pass through the hidden grid DG_TEMP before they are copied into the
        ' combo box.
        DG_TEMP.DataSource = dt
        Try
            Dim I As Integer = 0
            Do
                CB_Warehouse.Items.Add(DG_TEMP.Item(0, I).Value.ToString)
                I = I + 1
            Loop Until I = DG_TEMP.Rows.Count - 1
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' A new Random is created on each call. Next returns a value from Min up to Max - 1 and throws
    ''' when Min is greater than Max.
    ''' </summary>
    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        Dim Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function
    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click

        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        ' T_Directory holds the full path that Import_Clients_CSV opens. T_File_Name gets only the
        ' file name.
        T_Directory.Text = OpenFileDialog1.FileName
        T_File_Name.Text = OpenFileDialog1.SafeFileName
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Import_Clients_CSV()

    End Sub

    Dim OpenFileDialog1 As New OpenFileDialog
    Dim I_ID As String
    Dim Entry_Date As String
    Public S_ID As String

    Public Sub Import_Clients_CSV()

        '-----------------------------------READ THE CSV FILE---------------------------------

        Dim S_DATA As String = ""
        Dim path As String = T_Directory.Text
        ' An empty path ends the import without reading anything.
        If path = "" Then Exit Sub
        Using reader As New StreamReader(path)
        Dim table As New DataTable
        Dim row As DataRow
        ' The first line is the header. Its first 11 comma-separated fields become the column
        ' names that Save_Client later looks up, such as Mobile, Email, Account_Balance and
        ' Birthday. Any fields past the eleventh are dropped, and a repeated header name makes
        ' AddRange throw.
        Dim data() As String = reader.ReadLine.Split(","c)

        table.Columns.AddRange(New DataColumn() {New DataColumn(data(0)), New DataColumn(data(1)), New DataColumn(data(2)), New DataColumn(data(3)), New DataColumn(data(4)), New DataColumn(data(5)), New DataColumn(data(6)), New DataColumn(data(7)), New DataColumn(data(8)), New DataColumn(data(9)), New DataColumn(data(10))})

        Do Until reader.EndOfStream
            ' Lines are split on every comma, with no handling for quoted commas. A line with
            ' fewer than 11 fields, including a blank line, throws when data(10) is read.
            data = reader.ReadLine.Split(","c)
            row = table.NewRow
            row.ItemArray = New Object() {data(0), data(1), data(2), data(3), data(4), data(5), data(6), data(7), data(8), data(9), data(10)}
            table.Rows.Add(row)
        Loop

        ' The parsed table is shown in DG, and Save_Client reads its rows from there.
        DG.DataSource = table
        End Using
    End Sub

    Public CT_ID As String

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Close()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Save_Client()

    End Sub
    Public Sub Save_Client()

        Dim Cpt As Integer = 0

        Dim EntryD As String = Now
        ' Each pass inserts grid row Cpt. The loop ends once Cpt equals DG.RowCount - 1, so with
        ' RowCount 6 it saves rows 0 to 4.
        Do

            sql = " Insert into Clients ( Name,Account_Balance,Mobile,Email,Active_Date,Delete_Flag,
                    Block_CLient,Reference,Bday_Flag,Account_Balance_Gold,DOB,
                Fidelity_Discount,Code,
                    Groups,Cloud_C_ID,Warehouse,Image_File_Name, Image_File_Directory, 
last_Transaction_Date,Wholesaler,Country,Address,Town,State,PostCode,Remarks) 
values (@Name,@Account_Balance,@Mobile,@Email,@Active_Date,@Delete_Flag,@Block_CLient,
                @Reference,@Bday_Flag,@Account_Balance_Gold,@DOB,@Fidelity_Discount,@Code,
@Groups,@Cloud_C_ID,@Warehouse,@Image_File_Name, @Image_File_Directory,
@last_Transaction_Date,@Wholesaler,@Country,@Address,@Town,@State,@PostCode,@Remarks)
"

            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DG.Item(0, Cpt).Value.ToString
            ' The length test reads column 1 by position, but the value is taken from the column
            ' named Mobile. For example, "3123456" is saved as "03123456".
            If DG.Item(1, Cpt).Value.ToString.Length = 7 And DG.Item(1, Cpt).Value.ToString().StartsWith("3") Then
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = "0" & DG.Item("Mobile", Cpt).Value.ToString
            Else
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = DG.Item("Mobile", Cpt).Value.ToString
            End If

            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = DG.Item("Email", Cpt).Value.ToString
            ' Column 3 is tested by position, and an empty value stores a balance of "0".
            ' Otherwise the value comes from the column named Account_Balance.
            If DG.Item(3, Cpt).Value.ToString = "" Then
                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = "0"
            Else
                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = DG.Item("Account_Balance", Cpt).Value.ToString
            End If
            ' Dates are stored as text made by CStr, so their format follows the current culture.
            cmd.Parameters.Add("@Active_Date", SqlDbType.NVarChar).Value = CStr(Today)
            ' An empty Birthday stores today's date as the date of birth and sets Bday_Flag to
            ' "0". A given birthday sets the flag to "1".
            If DG.Item("Birthday", Cpt).Value.ToString = "" Then
                cmd.Parameters.Add("@DOB", SqlDbType.NVarChar).Value = CStr(Today)
                cmd.Parameters.Add("@Bday_Flag", SqlDbType.NVarChar).Value = "0"
            Else
                cmd.Parameters.Add("@DOB", SqlDbType.NVarChar).Value = DG.Item("Birthday", Cpt).Value.ToString
                cmd.Parameters.Add("@Bday_Flag", SqlDbType.NVarChar).Value = "1"
            End If
            ' These fields get the same fixed values for every imported client.
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Block_CLient", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Groups", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Cloud_C_ID", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Fidelity_Discount", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Wholesaler", SqlDbType.NVarChar).Value = "0"
            ' Every client gets the warehouse currently shown in CB_Warehouse.
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Image_File_Name", SqlDbType.NVarChar).Value = "Empty.jpg"
            cmd.Parameters.Add("@Image_File_Directory", SqlDbType.NVarChar).Value = "C:\Backoffice\Gallery\Empty.jpg"
            cmd.Parameters.Add("@last_Transaction_Date", SqlDbType.NVarChar).Value = CStr(Today)
            cmd.Parameters.Add("@Country", SqlDbType.NVarChar).Value = DG.Item("Country", Cpt).Value.ToString
            cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = DG.Item("Address", Cpt).Value.ToString
            cmd.Parameters.Add("@Town", SqlDbType.NVarChar).Value = DG.Item("Town", Cpt).Value.ToString
            cmd.Parameters.Add("@State", SqlDbType.NVarChar).Value = DG.Item("State", Cpt).Value.ToString
            cmd.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = DG.Item("PostCode", Cpt).Value.ToString
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG.Item("Remarks", Cpt).Value.ToString

            ' The connection is opened and closed once per row. If an insert throws, Finally
            ' closes the connection and the error ends the loop, while the rows already inserted
            ' stay in the table.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cpt = Cpt + 1
        Loop Until Cpt = DG.RowCount - 1

        ' The message shows only after every insert has succeeded, and then the form closes.
        LocalizedMsgBox("Import successfully Done")
        Me.Close()

    End Sub

End Class
