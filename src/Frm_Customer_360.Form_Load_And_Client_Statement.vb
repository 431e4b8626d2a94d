' Sets up the Customer 360 form and fills its grid with the selected client's account statement.
' On load it applies the language and layout settings, builds the shared SQL connection from the
' first appSettings entry, opens the radial menu, sets the start date to one year ago and loads
' client details. The statement button needs that connection and C_ID to be set already. It runs a
' parameterised query over the chosen date range and highlights the matching rows.
Imports System.Configuration
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports SyriLix.Cls_Other_Functions

Partial Public Class Frm_Customer_360
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Customer_360_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection With {.ConnectionString = ConfigurationManager.AppSettings.Get(0)}
        Open_Radial()
        DTP_From.Text = Today.AddYears(-1)
        Load_Client_Details()

        ' Users whose profile is anything other than exactly "Admin" keep the form but lose these
        ' two items.
        If Frm_Main.User_Profile <> "Admin" Then
            BB_OTHER_ITEM.Enabled = False
            B_Sales_Summary.Visible = False
        End If
        B_Show_In_Catalog.Visible = False

    End Sub
    Public Sub Open_Radial()
        Dim p As Point = New Point(10, 540)
        ' The menu pops up at a fixed point and is then expanded, so its items show without a
        ' click.
        RadialMenu1.ShowPopup(p)
        RadialMenu1.Expand()

    End Sub

    Private Sub B_PENDING_ORDERS_Click(sender As Object, e As EventArgs)
        Frm_LookUp_Orders.receiver = "Customer 360"
        Frm_LookUp_Orders.Client_ID = C_ID
        Frm_LookUp_Orders.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub B_CLIENT_STATEMENT_Click(sender As Object, e As EventArgs) Handles B_CLIENT_STATEMENT.Click
        DG_Details.Visible = False

        Source = "ClientStatement"
        sql = " select  Entry_date as [Date] ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,Remarks,
                Warehouse,Hide,ID  from CLIENT_STATEMENT where 
c_id =@C_ID and Entry_DATE between @Date_From and @Date_To  "

        ' With the box checked, rows whose Hide is '1' are dropped, while rows with a null Hide
        ' are kept.
        If CB_EXCLUDE.Checked = True Then sql += " and (Hide <> '1' Or Hide is null) "

        sql += "ORDER BY ID ASC "

        cmd = New SqlCommand(sql, con)
        ' When C_ID is Nothing, an empty string is sent instead of a null parameter.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' Adding a time to each date makes the range run from the first second of the From day to
        ' the last second of the To day.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            ' The connection is closed even when the query throws.
            con.Close()
        End Try

        DG.DataSource = DT

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"

            DG.Columns(1).Width = 220
            DG.Columns(2).Width = 100
            DG.Columns(3).Width = 100
            DG.Columns(4).Width = 100
            DG.Columns(5).Width = 100
            DG.Columns(6).Width = 100
            DG.Columns(7).Width = 100
        End With
        DG.Visible = True
        Try
            ' The Try swallows the error when the grid has fewer than twelve columns.
            DG.Columns(11).Visible = False
        Catch : End Try
        DG.Columns(0).Visible = False

        Try
            Dim i As Integer = 0
            Do
                ' An empty grid or a Nothing cell throws here, and the Catch stops the colouring
                ' for every row after that point.
                If DG.Item(10, i).Value.ToString.Trim = "1" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                i += 1
            Loop Until i = DG.Rows.Count
        Catch : End Try

    End Sub

End Class
