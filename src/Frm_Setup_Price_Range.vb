' Maintains the rows of the Setup_Price_Range table through a grid and three text boxes. Load
' builds the connection from the first appSettings entry and fills the grid through load_grid,
' which also clears the inputs. Clicking a grid row copies its values into the boxes and shows
' Update and Delete. Those handlers act on the selected row's hidden Id, then reload the grid and
' hide both buttons again.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Price_Range
    ' variable declaration
    Private sql As String
    ''' <summary>
    ''' Shared by every handler and assigned only in Load, so the other methods rely on Load having
    ''' run first; each command opens and closes it around its own execution.
    ''' </summary>
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter

    Private Sub B_ADD_Click(sender As Object, e As EventArgs) Handles B_ADD.Click
        Try
            ' Only emptiness is checked here; any further checking of the values is left to the
            ' database.
            If T_From.Text = "" Or T_To.Text = "" Or T_Range.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Fields can not be Empty", MsgBoxStyle.Information, "")
            Else
                sql = "insert into Setup_Price_Range (From_Value,To_Value,Range) values (@From_Value,@To_Value,@Range)"
                cmd = New SqlCommand(sql, con)
                ' AddWithValue with a String sends the values as text parameters, so SQL Server
                ' converts them to the column types and rejects text it cannot convert.
                cmd.Parameters.AddWithValue("@From_Value", T_From.Text)
                cmd.Parameters.AddWithValue("@To_Value", T_To.Text)
                cmd.Parameters.AddWithValue("@Range", T_Range.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                Call load_grid()
            End If
        Catch ex As Exception
            ' Closing here lets the next Open succeed when ExecuteNonQuery threw while the
            ' connection was open.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub Frm_Setup_Price_Range_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Public Sub load_grid()
        sql = " select Id, Range, From_Value,To_Value  FROM Setup_Price_Range order by To_Value ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill keeps the already open connection open, which is why Close follows explicitly.
        adp.Fill(table)
        con.Close()
        DG.DataSource = table
        ' The hidden Id column stays in the table, so Update and Delete can still read it from the
        ' selected row.
        DG.Columns("Id").Visible = False
        T_From.Clear()
        T_To.Clear()
        T_Range.Clear()
        T_From.Focus()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim respuesta = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Entry ?", 276, "Confirm Update !")
        If respuesta = MsgBoxResult.Yes Then
            sql = "Update Setup_Price_Range set From_Value=@From_Value,To_Value=@To_Value,
            Range=@Range  
            where Id= @Id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From_Value", T_From.Text)
            cmd.Parameters.AddWithValue("@To_Value", T_To.Text)
            cmd.Parameters.AddWithValue("@Range", T_Range.Text)
            ' The key comes from the grid's selected row, not from the text boxes, so the edited
            ' values are written to whichever row is selected when Update is pressed.
            cmd.Parameters.AddWithValue("@Id", DG.Item("Id", DG.SelectedRows(0).Index).Value.ToString)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch ex As Exception
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Try
        End If
        ' This runs whether or not the user confirmed, so the text boxes are cleared and the
        ' buttons hidden even after answering No.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim respuesta = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Entry ?", 276, "Confirm Delete !")
            If respuesta = MsgBoxResult.Yes Then
                sql = " Delete Setup_Price_Range  where ID= @Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Id", DG.Item("Id", DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking the grid's last row leaves the buttons hidden and the text boxes unchanged.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then

            B_Delete.Visible = True
            B_Update.Visible = True
            T_From.Text = DG.Item("From_Value", DG.SelectedRows(0).Index).Value.ToString
            T_To.Text = DG.Item("To_Value", DG.SelectedRows(0).Index).Value.ToString
            T_Range.Text = DG.Item("Range", DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
End Class
