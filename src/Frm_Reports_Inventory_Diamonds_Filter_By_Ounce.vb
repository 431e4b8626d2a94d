' Lists inventory items with a Gold_Ounce inside a range typed into two boxes. Only items with
' stock above zero, not deleted, and of type Production, Diamond PO or Gold PO are included. The
' connection is built on Load from the first appSettings entry. It is opened only while Button1
' runs the query, and the result is bound to DG. Key filters limit both range boxes to digits,
' backspace and a leading minus sign.
Imports System.ComponentModel

Imports System.Data
Imports System.Data.SqlClient

Public Class Frm_Reports_Inventory_Diamonds_Filter_By_Ounce
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Receiver As String
    Public C_ID As String
    Public CT_ID As String
    Public SC_ID As String
    Private Sub T_Ounce2_TextChanged(sender As System.Object, e As System.EventArgs) Handles T_Ounce2.TextChanged

    End Sub

    Private Sub T_Ounce1_TextChanged(sender As System.Object, e As System.EventArgs) Handles T_Ounce1.TextChanged

    End Sub

    Private Sub Frm_Reports_Inventory_Diamonds_Filter_By_Ounce_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) picks the first appSettings entry by position, not by key name.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' BETWEEN includes both ends, so bounds 2 and 5 return items at exactly 2 or 5. If the
        ' lower bound exceeds the upper, no rows are returned.
        sql = " select    ID,Gold_Ounce,Barcode,  Category, Description,QTY,G_Weight_Gold,G_Stock_Type,G_Weight_Gold2,G_Stock_Type2,MD_Carat, MD_Stones_Qty,OD_Carat, OD_Stones_Qty,CS_Carat, CS_Stones_Qty,T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Highlight,Fixed_Cost_Price,Fixed_Selling_Price   ,Image_File_Name, Image_File_Directory,G_Loss,G_Loss2,Inventory_Type,Prefix1,Prefix2,Prefix3,MD_Carat_Price,OD_Carat_Price,CS_Carat_Price from Inventory  where Qty>0 and delete_flag='0' and ( Inventory_Type ='Production' or Inventory_Type='Diamond PO' or Inventory_Type='Gold PO') and Gold_Ounce between @Ounce1 and @Ounce2 "

        cmd = New SqlCommand(sql, con)
        ' The bounds are sent as the raw text of the boxes, and SQL Server converts them when
        ' comparing against Gold_Ounce.
        cmd.Parameters.AddWithValue("@Ounce1", T_Ounce1.Text)
        cmd.Parameters.AddWithValue("@Ounce2", T_Ounce2.Text)
        adp = New SqlDataAdapter(cmd)
        ' The timeout is 360 seconds.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Clears the automatic selection of the first row after binding.
        DG.Rows(0).Selected = False
    End Sub

    Private Sub T_Ounce2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Ounce2.KeyPress
        ' Code 45 is the minus sign and Keys.Back is backspace. Every other key is swallowed.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or (Asc(e.KeyChar)) = 45 Then
            If (Asc(e.KeyChar)) = 45 Then
                ' A minus is only accepted into an empty box, so "-3" can be typed but "3-"
                ' cannot.
                If T_Ounce2.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key rules as T_Ounce2, applied to the lower bound.
    ''' </summary>
    Private Sub T_Ounce1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Ounce1.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or (Asc(e.KeyChar)) = 45 Then
            If (Asc(e.KeyChar)) = 45 Then
                If T_Ounce1.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
