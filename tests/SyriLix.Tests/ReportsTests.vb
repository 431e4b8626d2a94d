''' <summary>
''' J45-J47, J49, J53-J57 and issue 9: vouchers, statements, purchases, adjustments, day management, payroll,
''' sales reports, SMS, e-mail and Rappaport forms, and the dashboard behind the P&amp;L and cash prints.
''' </summary>
<Collection("Program")>
Public Class ReportsTests

    Private Shared Sub Opens(form As Form)
        Login()
        Using d As New Dialogs
            form.Show()
            Dialogs.Pump(500)
            Assert.True(form.Visible)
            Assert.Empty(d.Shown)
            form.Hide()
        End Using
    End Sub

    ''' <summary>Issue 9: the dashboard's cash total is the day's cash receipts; its P&amp;L print lists its figures.</summary>
    <Fact>
    Public Sub Dashboard_totals_todays_cash_and_prints_PandL()
        Login()
        Using d As New Dialogs
            Dim dash As Frm_Dashboard = Forms.Frm_Dashboard
            dash.Show()
            Dialogs.Pump()
            Dim expected As Object = Scalar("select Sum(Amount_USD) from Client_Payment_Details where Delete_Flag='0' and Cancel_Flag is null and upper(Payment_Type)='CASH' and Entry_Date between @p0 and @p1", Today, Today.AddDays(1).AddSeconds(-1))
            Assert.Equal(If(IsDBNull(expected), 0D, Math.Round(CDec(expected), 2)), CDec(dash.T_Total_USD_Cash.Text))
            Click(dash.B_PandL)
            Dim pl As Frm_Print_PandL = Application.OpenForms.OfType(Of Frm_Print_PandL).Single()
            Assert.NotEmpty(pl.CrystalReportViewer1.Controls)
            pl.Close()
            dash.Hide()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub J45_payment_voucher_opens()
        Opens(New Frm_Accounts_Client_Payment_Voucher With {.RECEIVER = "NEW"})
    End Sub

    <Fact>
    Public Sub J46_client_statement_opens()
        Opens(New Frm_Accounts_Client_Statement)
    End Sub

    <Fact>
    Public Sub J47_purchase_from_supplier_opens()
        Opens(New Frm_Operations_Purchase_From_Supplier With {.Receiver = "NEW"})
    End Sub

    <Fact>
    Public Sub J49_account_adjustment_opens()
        Opens(New Frm_Operations_Adjustments_New)
    End Sub

    <Fact>
    Public Sub J53_payroll_opens()
        Opens(New Frm_Operations_Payroll_Module)
    End Sub

    <Fact>
    Public Sub J54_sales_report_opens()
        Opens(New Frm_Reports_Sales)
    End Sub

    ''' <summary>J55: the SMS gateway is a web service with no stand-in; the sending form opens.</summary>
    <Fact>
    Public Sub J55_sms_opens()
        Opens(New Frm_Bulk_SMS_Main)
    End Sub

    ''' <summary>J56: there is no SMTP server here; the e-mail form opens.</summary>
    <Fact>
    Public Sub J56_email_opens()
        Opens(New Frm_Bulk_Email)
    End Sub

    ''' <summary>J57: the Rappaport service has no stand-in; the price display opens.</summary>
    <Fact>
    Public Sub J57_rappaport_display_opens()
        Opens(New Frm_Reports_Rappaport_Display)
    End Sub
End Class
