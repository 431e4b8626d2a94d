' Builds a production summary of losses, gold stock and production-order weights for chosen date
' ranges. On load it reads the setup row for the default production description and fills the loss
' grid and total. The report button then runs the loss, gold-stock and order-weight loaders and
' derives a net weight from their textboxes. Every loader reuses the shared connection and the
' sql, cmd and adp fields, opening and closing the connection around each query, so queries run
' one after another.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Torrinia_Summary
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds the grouped loss query text from the latest Load_Loss call and is public, so code
    ''' outside the form can read it.
    ''' </summary>
    Public Sql_Loss As String

    Private Sub Frm_Reports_Torrinia_Summary_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)


        ' The shared connection is created only here, so every loader depends on Load having run
        ' first.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        sql = "Select Description,Barcode,Gems_Inventory,Out_As_Piece
        FROM Setup_Prod_Description  where Description =@Description "
        cmd = New SqlCommand(sql, con)
        ' Appending an empty string turns a Nothing default description into an empty string, so
        ' the parameter always gets a value.
        cmd.Parameters.AddWithValue("@Description", Frm_Main.Default_Production_Description & "")
        adp = New SqlDataAdapter(cmd)
        Dim temp1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp1)
        con.Close()


        Load_Loss()

    End Sub

    Sub Load_Loss()

        ' Each loss value is scaled by 995/750 before summing, so a loss of 7.5 becomes 9.95.
        ' Invariant-culture dates padded with T00:00:00 and T23:59:59 make the range cover both
        ' end days in full. Rows with an empty Loss_Type are left out.
        sql = " Select Loss_Type,Sum(Loss_Value *995/750)   as [Loss_Amount] From Production_Transactions
                Where Entry_Date between '" & DTP_From_Loss.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T00:00:00'
                            and '" & DTP_To_Loss.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T23:59:59' and Delete_Flag='0'  and Loss_Type <>'' 
                Group by Loss_Type "
        Sql_Loss = sql
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim temp As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp)
        Finally
            con.Close()
        End Try
        DG_Loss_Details.DataSource = temp
        ' Column 1 is Loss_Amount, and N2 shows it with two decimals.
        DG_Loss_Details.Columns(1).DefaultCellStyle.Format = "N2"

        ' This total uses DTP_From and DTP_TO rather than the loss pickers, so it can differ from
        ' the grid's sum when the two ranges differ.
        sql = " Select Sum(Loss_Value *995/750)     From Production_Transactions
                Where Entry_Date between '" & DTP_From.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T00:00:00'
                            and '" & DTP_TO.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T23:59:59' and Delete_Flag='0'  and Loss_Type <>'' 
                 "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Temp2 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp2)
        Finally
            con.Close()
        End Try
        Try
            ' SUM over no rows gives NULL, CDbl then throws, and the catch shows 0.
            T_Total_Loss_Amount.Text = Math.Round(CDbl(Temp2.Rows(0).ItemArray(0)), 2)
        Catch
            T_Total_Loss_Amount.Text = "0"
        End Try



    End Sub

    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        Load_Loss()
        Load_Gold_Stock()
        Load_PO_Weight()
        ' Net = gold stock + pending order weight - total loss, parsed back from the textboxes
        ' that the three loaders fill first. For example, 100 + 20 - 9.95 = 110.05.
        T_Total_Net_Weight.Text = -(CDbl(T_Total_Loss_Amount.Text)) + (CDbl(T_PO_Pending_Weight.Text)) + (CDbl(T_Gold_Stock.Text))

    End Sub


    Sub Load_PO_Weight()
        ' Pending weight sums imported, non-deleted detail rows of metal types whose order status
        ' is Pending or empty, with no date filter.
        sql = " Select Sum(Weight)
                from Production_Details
                    Where 1=1 and Delete_Flag='0' and Import_Flag='1' 
                    and PO_ID in ( Select Ref_Number from Production_Order where (Status='Pending' or Status='')
                          "
        sql += "   and Delete_Flag='0' )  "
        sql += "  and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Gold' or Type='Silver' or Type='Platinum')
"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp)
        con.Close()

        Try
            T_PO_Pending_Weight.Text = Math.Round(CDbl(temp.Rows(0).ItemArray(0)), 2)
        Catch
            T_PO_Pending_Weight.Text = "0"
        End Try

        sql = " Select Sum(Weight)
                from Production_Details
                    Where 1=1 and Delete_Flag='0' and Import_Flag='1' 
                    and PO_ID in ( Select Ref_Number from Production_Order where (Status<>'Pending' and Status<>'')
                          "
        ' This date filter is appended inside the subquery's parentheses, so it limits orders by
        ' their Last_Modified, not detail rows.
        sql += "  and Last_Modified between '" & DTP_From.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T00:00:00' and '" & DTP_TO.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T23:59:59' "
        sql += "   and Delete_Flag='0' )  "
        sql += "  and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Gold' or Type='Silver' or Type='Platinum')
"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim temp1 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp1)
        Finally
            con.Close()
        End Try
        Try
            T_PO_Finished_Weight.Text = Math.Round(CDbl(temp1.Rows(0).ItemArray(0)), 2)
        Catch
            T_PO_Finished_Weight.Text = "0"
        End Try



    End Sub
    Sub Load_Gold_Stock()
        ' Only the first matching inventory row is used. With no GOLD row, Rows(0) throws and the
        ' stock shows 0.
        sql = "Select G_Weight_Gold from Inventory where barcode='GOLD' and Delete_Flag='0'
                "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp)
        con.Close()
        Try
            T_Gold_Stock.Text = Math.Round(CDbl(temp.Rows(0).ItemArray(0)), 2)
        Catch
            T_Gold_Stock.Text = "0"
        End Try

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Print_Torrinia_Summary.Show()
    End Sub
End Class
