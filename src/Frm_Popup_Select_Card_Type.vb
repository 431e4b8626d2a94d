' Shows the card types whose delete_flag is '0' in a grid and sends the clicked one back to the
' sales order form. Load fills the grid from Setup_Cards_Type using the first appSettings
' connection string. A cell click copies the chosen value into both Card_Type_Selected and
' Payment_Method on Frm_Operations_Sales_Order, then calls its Proceed_With_Visa and closes the
' popup.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Popup_Select_Card_Type

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Popup_Select_Card_Type_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        Me.BringToFront()

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        sql = "select Card_Type from Setup_Cards_Type where delete_flag='0' "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Details As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Details)
        con.Close()
        DG_Details.DataSource = DT_Details

    End Sub

    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        ' Clicks while the grid's last row is selected are ignored, so nothing is sent back and
        ' the popup stays open.
        If DG_Details.SelectedRows(0).Index <> DG_Details.RowCount - 1 Then
            Frm_Operations_Sales_Order.Card_Type_Selected = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Payment_Method = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Proceed_With_Visa()
            Me.Close()
        End If
    End Sub
End Class
