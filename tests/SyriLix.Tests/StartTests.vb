Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>The start path. The licence check stays in force: on the fresh database it refuses.</summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub Start_ends_at_the_licence_refusal_and_the_renewal_form()
        Using d As New Dialogs
            Dim logo As New Frm_LOGO()
            logo.Show()
            Dialogs.Pump(1000)
            Assert.Contains(d.Shown, Function(s) s.StartsWith("License is not valid"))
            Dim renewal As Frm_License_Renewal = Application.OpenForms.OfType(Of Frm_License_Renewal).Single()
            Assert.False(renewal.B_Proceed.Visible)
            ' The timer that would open the login form is stopped.
            Assert.False(logo.Timer1.Enabled)
            renewal.Hide()
            logo.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub Hotfix_45_logs_its_steps_under_today_on_a_day_first_client()
        ' A Thai client writes dates day first in the Buddhist era (17/12/2569 for 17 Dec 2026).
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("th-TH")
        Try
            Run_Hotfix(Sub(logo) logo.Execute_HF_45())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' The fresh database has every column already, so each of the 15 steps logs its Failure row, dated now.
        Dim logged As DataTable = Session.Table("select Entry_Date from HF_LOG where HF_ID = 45")
        Assert.Equal(15, logged.Rows.Count)
        Assert.All(logged.Rows.Cast(Of DataRow), Sub(r) Assert.InRange(CDate(r(0)), Now.AddMinutes(-5), Now.AddMinutes(1)))
    End Sub

    <Fact>
    Public Sub Hotfix_3_run_again_keeps_the_selling_prices_already_set()
        Dim barcode As String = Session.Unique("HF3")
        Session.Table("insert into Inventory (Barcode, Delete_Flag, T_Overall_Cost, T_Overall_Selling) values (@p0, '0', 800, 950)", barcode)
        Run_Hotfix(Sub(logo) logo.Execute_HF_3())
        Assert.Equal(950D, CDec(Session.Scalar("select T_Overall_Selling from Inventory where Barcode = @p0", barcode)))
    End Sub

    <Fact>
    Public Sub Hotfix_99_widens_the_item_sheet_columns_and_logs_under_99()
        Run_Hotfix(Sub(logo) logo.Execute_HF_99())
        Assert.Equal("Ok", Session.Scalar("select Status from HF_LOG where HF_ID = 99 and HF_SUB_ID = 1").ToString().Trim())
    End Sub

    <Fact>
    Public Sub Hotfix_218_balances_a_stone_master_without_live_stones()
        ' A Diamond PO item with 500 of stones whose stone master holds no stone lines yet.
        Dim master As String = Session.Scalar("insert into Inventory_Stone_Main (Dummy) values (''); select scope_identity()").ToString
        Session.Scalar("insert into Inventory (Barcode, Warehouse, Inventory_Type, Delete_Flag, T_Total_Diamonds_Stones, T_Other7, Inv_ST_MID) values (@p0, 'MAIN', 'Diamond PO', '0', 500, 0, @p1)", "HF218-" & master, master)
        Run_Hotfix(Sub(logo) logo.Execute_HF_218())
        Assert.Equal(500D, CDec(Session.Scalar("select sum(Total_Cost) from Inventory_Stone_Details where Inv_ST_MID = @p0 and Description = 'Stones'", master)))
    End Sub

    <Fact>
    Public Sub Hotfix_87_keeps_a_stone_unit_set_by_the_user()
        ' Hotfix 87 adds Stones_Inventory.Unit and fills it with 'ct'; run again, it leaves a unit already chosen alone.
        Dim barcode As String = Session.Unique("HF87")
        Session.Scalar("insert into Stones_Inventory (Barcode, Carat, Unit, Warehouse, Delete_Flag) values (@p0, 1, 'pcs', 'MAIN', '0')", barcode)
        Run_Hotfix(Sub(logo) logo.Execute_HF_87())
        Assert.Equal("pcs", Session.Scalar("select Unit from Stones_Inventory where Barcode=@p0", barcode).ToString)
    End Sub

    ' Runs one hotfix of the start on the test database, as Frm_LOGO's load does.
    Private Shared Sub Run_Hotfix(run As Action(Of Frm_LOGO))
        Dim logo As New Frm_LOGO()
        GetType(Frm_LOGO).GetField("con", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(logo, New SqlConnection(ConfigurationManager.AppSettings.Get(0)))
        run(logo)
        logo.Dispose()
    End Sub
End Class
