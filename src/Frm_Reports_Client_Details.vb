' Fills the grid with one client's non-deleted order lines, newest first, entirely inside Load.
' There is no search button, so the result reflects C_ID as it stood when the form loaded.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Sales details of one client: Frm_LookUp sets C_ID and the heading L_Client before showing it.
''' </summary>
Public Class Frm_Reports_Client_Details
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Must be set before the form is shown; a value set later is never read.
    ''' </summary>
    Public C_ID As String

    Private Sub Frm_Reports_Client_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        cmd = New SqlCommand("select od.Entry_Date, od.O_ID as [Invoice], od.Barcode, od.Description, od.Qty, od.Weight_Gold,
                od.Final_Price, od.Warehouse from Order_Details od where od.C_ID=@C_ID and od.Delete_Flag='0' order by od.Entry_Date desc", con)
        ' AddWithValue sends the string as it stands, and SQL Server converts it for the
        ' comparison with od.C_ID.
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        DG.DataSource = dt
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
