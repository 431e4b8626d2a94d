' Shows a scrolling ticker of the newest gold buying prices. On load the form opens its
' connection, and Load_Gold_Rate reads one row of rates. The rates are passed through the DG_Temp
' grid into the public rate fields, and then joined into the ticker text. Timer1 then rotates that
' text one character per tick, so it scrolls left.
Imports System.Data.SqlClient
Public Class Frm_Display_Gold_Purchase
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public C_ID As String
    Public C_ID_BC As String
    Public GP_ID_BC As String
    Public Receiver As String
    Public Balance_Before As String
    Public Net_Weight As String
    Dim Buying_Price_Per_Gram_Real As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String
    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String


    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String
    Dim Balance_After As String
    Dim Entry_Date As String
    Dim Safe_Gold As String
    Dim Safe_Usd_Balance As String

    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Balance_USD As String

    Dim Save_Flag As Integer
    Dim buffer As String
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean

    Private COM_PORT As String
    Public Gold_Ounce As String
    Public Diamond_Buying As String
    Public Diamond_Selling As String
    Public Gold_Buying_9K As String
    Public Gold_Buying_22K As String
    Public Gold_Buying_18K_Real As String
    Public Gold_Buying_21K_Real As String
    Public Gold_Buying_14K_Real As String
    Public Gold_Buying_18K As String
    Public Gold_Buying_21K As String
    Public Gold_Buying_14K As String
    Public Gold_Selling_18K As String
    Public Gold_Selling_21K As String
    Public Gold_Selling_14K As String

    Private Sub L_Buying_Click(sender As Object, e As EventArgs) Handles L_Buying.Click

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick moves the first character to the end. Scroll speed therefore depends only on
        ' Timer1's interval.
        T_Ticker.Text = MarqueeLeft(T_Ticker.Text)
    End Sub
    ''' <summary>
    ''' For example, "abc" returns "bc" &amp; "a" = "bca". An empty Text makes Remove(0, 1) throw,
    ''' so the ticker must never be blank while Timer1 runs.
    ''' </summary>
    Public Function MarqueeLeft(ByVal Text As String)
        Dim lStr As String = Text.Remove(0, 1)
        Dim rStr As String = Text(0)
        Return lStr & rStr
    End Function
    Private Sub Frm_Display_Gold_Purchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, so reordering the
        ' config changes which database is used. Load_Gold_Rate relies on con being created here
        ' first.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Load_Gold_Rate()
    End Sub

    Public Sub Load_Gold_Rate()
        ' Ordering by id descending and taking TOP (1) yields the row with the highest id. The
        ' column order fixes the grid indexes read below. Ounce is column 5 and is not read.
        sql = " Select   TOP (1)  Gold_Buying_9K,Gold_Buying_14K, Gold_Buying_18K,Gold_Buying_21K,Gold_Buying_22K, Ounce from Exchange_Rates order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' Item takes (column, row), and only row 0 is used. The query must return a row, or these
        ' lookups fail.
        Gold_Buying_9K = DG_Temp.Item(0, 0).Value
        Gold_Buying_14K = DG_Temp.Item(1, 0).Value
        Gold_Buying_18K = DG_Temp.Item(2, 0).Value
        Gold_Buying_21K = DG_Temp.Item(3, 0).Value
        Gold_Buying_22K = DG_Temp.Item(4, 0).Value
        ' Each price ends with a spaced asterisk, so the entries stay apart as the text wraps
        ' around. Each one is prefixed with the currency label from Frm_Main.
        T_Ticker.Text = "      Gold 9K Buying Price is " + Frm_Main.Main_Currency_Label + " " + Gold_Buying_9K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 14K Buying Price is " + Frm_Main.Main_Currency_Label + " " + Gold_Buying_14K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 18K Buying Price is " + Frm_Main.Main_Currency_Label + " " + Gold_Buying_18K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 21K Buying Price is " + Frm_Main.Main_Currency_Label + " " + Gold_Buying_21K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 22K Buying Price is " + Frm_Main.Main_Currency_Label + " " + Gold_Buying_22K + "      * "
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

    End Sub
End Class
