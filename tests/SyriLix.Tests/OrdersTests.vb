''' <summary>
''' J37-J43, J50: repair/remodel, polish, setting, special, production, manufacturing, appraisal and gold purchase
''' orders. Each test opens the job's entry form as its menu does (behind the licence check, ADMIN logged in) and
''' checks that it loads on the database without a message.
''' </summary>
<Collection("Program")>
Public Class OrdersTests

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

    <Fact>
    Public Sub J37_repair_order_opens()
        Opens(New Frm_Operations_Repair_Order)
    End Sub

    <Fact>
    Public Sub J38_polish_order_opens()
        Opens(New Frm_Operations_Polish_New)
    End Sub

    <Fact>
    Public Sub J39_setting_order_opens()
        Opens(New Frm_Operations_Setting_Order)
    End Sub

    <Fact>
    Public Sub J40_special_order_opens()
        Opens(New Frm_Operations_Special_Order)
    End Sub

    <Fact>
    Public Sub J41_production_opens()
        Opens(New Frm_Operations_Production)
    End Sub

    <Fact>
    Public Sub J42_manufacturing_opens()
        Opens(New Frm_Operations_Manufacturing)
    End Sub

    <Fact>
    Public Sub J43_appraisal_opens()
        Opens(New Frm_Operations_Appraisal)
    End Sub

    <Fact>
    Public Sub J50_gold_purchase_opens()
        Opens(New Frm_Operations_Buy_Gold)
    End Sub
End Class
