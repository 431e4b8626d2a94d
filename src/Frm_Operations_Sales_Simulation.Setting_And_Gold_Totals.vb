' Sums the per-item price boxes into two running totals, one for settings and one for gold and
' platinum, and re-runs the per-carat price lookup when the stone type changes. Each total routine
' resets its result box to "0", adds every non-blank price box in a fixed order, and rounds after
' each addition. If any box holds non-numeric text, the result box is cleared and the shared
' connection con is closed.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Simulation
    Inherits System.Windows.Forms.Form

    Sub Cal_Setting_Total_Price()
        Try
            ' The running sum lives in the result box itself and is re-parsed at each step, so
            ' seeding it with "0" lets the first CDbl of the total succeed.
            T_Setting_Total_Price.Text = "0"
            ' Each addition is rounded to 2 places, so sub-cent amounts drop out along the way.
            ' For example, 1.231 + 2.5 gives 3.73, and adding 0.004 after that still gives 3.73.
            ' Text that is not a number makes CDbl throw, and the total box is then left
            ' empty.
            If T_Setting_07_Price.Text <> "" Then T_Setting_Total_Price.Text = Math.Round(CDbl(T_Setting_Total_Price.Text) + CDbl(T_Setting_07_Price.Text), 2)
            ' Only an exactly empty box is skipped; any other text goes through CDbl.
            If T_Setting_02_Price.Text <> "" Then T_Setting_Total_Price.Text = Math.Round(CDbl(T_Setting_Total_Price.Text) + CDbl(T_Setting_02_Price.Text), 2)
            If T_Setting_05_Price.Text <> "" Then T_Setting_Total_Price.Text = Math.Round(CDbl(T_Setting_Total_Price.Text) + CDbl(T_Setting_05_Price.Text), 2)
            If T_Setting_10_Price.Text <> "" Then T_Setting_Total_Price.Text = Math.Round(CDbl(T_Setting_Total_Price.Text) + CDbl(T_Setting_10_Price.Text), 2)
            If T_Setting_15_Price.Text <> "" Then T_Setting_Total_Price.Text = Math.Round(CDbl(T_Setting_Total_Price.Text) + CDbl(T_Setting_15_Price.Text), 2)
            If T_Setting_20_Price.Text <> "" Then T_Setting_Total_Price.Text = Math.Round(CDbl(T_Setting_Total_Price.Text) + CDbl(T_Setting_20_Price.Text), 2)
            If T_Setting_A20_Price.Text <> "" Then T_Setting_Total_Price.Text = Math.Round(CDbl(T_Setting_Total_Price.Text) + CDbl(T_Setting_A20_Price.Text), 2)
        Catch ex As Exception
            ' Clearing the box keeps a partial sum from the boxes already added from being shown
            ' as a total.
            T_Setting_Total_Price.Text = ""
            Try
                ' Any error from closing con is swallowed by the inner Try, so nothing escapes
                ' this method.
                con.Close()
            Catch exs As Exception
            End Try
        End Try
    End Sub

    Sub Cal_Gold_Total_Price()
        Try
            T_Gold_Total_Price.Text = "0"
            ' For example, 9YG "100.5" and 14YG "20.25" with every other box blank give "120.75".
            If T_Gold_9YG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_9YG_Price.Text), 2)
            If T_Gold_9WG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_9WG_Price.Text), 2)
            If T_Gold_9PRG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_9PRG_Price.Text), 2)
            If T_Gold_14YG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_14YG_Price.Text), 2)
            If T_Gold_14WG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_14WG_Price.Text), 2)
            If T_Gold_18YG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_18YG_Price.Text), 2)
            If T_Gold_18WG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_18WG_Price.Text), 2)
            If T_Gold_18PRG_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_18PRG_Price.Text), 2)
            If T_Gold_Platinum_Price.Text <> "" Then T_Gold_Total_Price.Text = Math.Round(CDbl(T_Gold_Total_Price.Text) + CDbl(T_Gold_Platinum_Price.Text), 2)
        Catch ex As Exception
            ' As with the setting total, a bad entry shows an empty total rather than a partial
            ' sum.
            T_Gold_Total_Price.Text = ""
            Try
                con.Close()
            Catch exs As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' TextChanged fires on every edit, whether typed or selected, so the lookup runs once per
    ''' keystroke.
    ''' </summary>
    Private Sub CB_Stone_Type_TextChanged(sender As Object, e As EventArgs) Handles CB_Stone_Type.TextChanged
        Retrieve_Price_Per_Carat()
    End Sub

End Class
