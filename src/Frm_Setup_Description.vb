' Maintains the Setup_Description service rows. Load builds the shared connection and calls
' load_grid, which fills the grid with live rows and resets the entry boxes. Save checks for a
' live duplicate description before inserting. Update and Delete act on the ID of the selected
' grid row, and DG_CellContentClick copies that row into the boxes. Every command reuses the
' shared sql, cmd and con fields and opens and closes the connection around its single call, so
' con must be set in Load before any handler runs.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Polish > Setup Services: the services of the polish orders, kept in Setup_Description as the polish screens read
''' them (Item_Description, Price, and Directory, the picture's file name in the polish image directory). Setup
''' Services Mapping puts them on the order form's buttons.
''' </summary>
Public Class Frm_Setup_Description
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Description_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) reads the first appSettings entry by position, so the connection string used
        ' depends on the order of the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If T_Description.Text = "" Then
            LocalizedMsgBox("Description can not be Empty", vbInformation, "")
            Exit Sub
        ElseIf T_Price.Text = "" Then
            LocalizedMsgBox("Price can not be Empty", vbInformation, "")
            Exit Sub
        End If
        sql = " select count(ID) FROM Setup_Description where Item_Description=@Description and delete_flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        con.Open()
        ' COUNT returns one integer, so a result of "0" means no live row uses this description;
        ' deleted rows with the same text do not block a save.
        Dim found As String = cmd.ExecuteScalar.ToString
        con.Close()
        If found <> "0" Then
            LocalizedMsgBox("Description Already Exists!", vbInformation, "")
            Exit Sub
        End If
        sql = "insert into Setup_Description (Item_Description,Price,Directory,Delete_Flag) values (@Description,@Price,@Directory,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        ' Price is sent as the box text rather than as a number, so any conversion to the column's
        ' type happens on the server.
        cmd.Parameters.AddWithValue("@Price", T_Price.Text)
        cmd.Parameters.AddWithValue("@Directory", T_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
        load_grid()
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If LocalizedMsgBox("Are you sure you want to Update the Description Entry ?", 276, "Confirm Update !") = vbYes Then
            sql = "Update Setup_Description set Item_Description=@Description,Price=@Price,Directory=@Directory where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Price", T_Price.Text)
            cmd.Parameters.AddWithValue("@Directory", T_Directory.Text)
            ' Column 1 holds the hidden ID, so the row selected in the grid decides which record
            ' is changed.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' This runs whatever the answer, so even after No the boxes are cleared and the Update and
        ' Delete buttons are hidden.
        load_grid()
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If LocalizedMsgBox("Are you sure you want to Delete the Description Entry ?", 276, "Confirm Delete !") = vbYes Then
            ' A soft delete, as the services setup does: the mapping lists only rows with Delete_Flag '0'.
            sql = " update Setup_Description set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            ' CStr(Now) stores the date as text in the current culture's format.
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        load_grid()
    End Sub
    Sub load_grid()
        sql = " select ID,Item_Description as [Description],Price,Directory FROM Setup_Description where delete_flag='0' and Item_Description<>'' order by Item_Description ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        adp.Fill(dt)
        ' Column 0 is the designer's button column, so the ID bound after it sits at index 1.
        DG.DataSource = dt
        DG.Columns(1).Visible = False
        T_Description.Clear()
        T_Price.Clear()
        T_Directory.Clear()
        ' The buttons stay hidden until DG_CellContentClick shows them for a clicked row.
        B_Delete.Visible = False
        B_Update.Visible = False
        T_Description.Focus()
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the last grid row is ignored, leaving the buttons hidden and the boxes
        ' unchanged.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        ' Columns 2 to 4 are Description, Price and Directory, which follow the button column and
        ' the hidden ID.
        T_Description.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        T_Price.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
        T_Directory.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
