' Lets the user choose, for the current counter, which installed printers handle orders, cashier
' and barcode output, which serial port and line settings to use, and which DirectShow camera to
' use. On load the form applies language and layout, builds the connection, and fills the camera,
' printer and port lists. Only after that does it read the saved row, so the saved names are set
' into lists that are already populated. Saving runs an UPDATE keyed on Frm_Main.Counter, copies
' the chosen values into shared fields on Frm_Main and Frm_LOGO, then closes the form.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports AForge.Video
Imports AForge.Video.DirectShow

Public Class Frm_Setup_Configure_Printers
    ''' <summary>
    ''' The query text, command and adapter are shared across methods, and each method overwrites
    ''' them before use.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim videoDevices As FilterInfoCollection
    Dim videoCapabilities() As VideoCapabilities
    Dim g As Graphics
    Dim videoDevice As VideoCaptureDevice


    Private Sub Frm_Setup_Configure_Printers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' **** CENTRALIZED LANGUAGE SYSTEM ****
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' **** BUTTON LAYOUT FROM MAIN ****
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' **** HOVER TRANSLATIONS ****
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string comes from the first appSettings entry by index, so reordering the
        ' config keys changes which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        EnumerateVideoDevices()

        ' Both list loaders must run before Load_Configured_Printers, which sets each box's Text
        ' to the saved value.
        Load_Printers()
        Load_Configured_Printers()

    End Sub

    Private Sub EnumerateVideoDevices()
        videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)

        ' The placeholder item ensures the list is never empty, because setting SelectedIndex to 0
        ' on an empty list throws.
        If videoDevices.Count = 0 Then
            CB_CAMERA.Items.Add("No DirectShow devices found")
        Else

            For Each device As FilterInfo In videoDevices
                CB_CAMERA.Items.Add(device.Name)
            Next
        End If

        CB_CAMERA.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Only row 0 is read, and columns are taken by position 0 to 10. They must stay in the same
    ''' order as the SELECT list.
    ''' </summary>
    Sub Load_Configured_Printers()
        sql = " select orders_1,orders_2,Cashier,Barcode_Printer,COM_PORT,Camera, 
                BaudRate, DataBits, Parity, StopBits, Handshake

        FROM Setup_Printers where counter = @counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        adp = New SqlDataAdapter(cmd)
        Dim t2 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(t2)
        Finally
            con.Close()
        End Try
        ' Binding to the grid is how the values are read back below, cell by cell, as Item(column,
        ' row).
        DG_DROP.DataSource = t2

        ' If no row exists for this counter, Item(0, 0) throws and the empty Catch leaves every
        ' box at its default. A throw partway through keeps the boxes already set. A NULL column
        ' becomes an empty string.
        Try

            CB_Orders_1.Text = DG_DROP.Item(0, 0).Value.ToString
            CB_Orders_2.Text = DG_DROP.Item(1, 0).Value.ToString
            CB_Cashier.Text = DG_DROP.Item(2, 0).Value.ToString
            CB_Barcode_Printer.Text = DG_DROP.Item(3, 0).Value.ToString
            CB_COM_PORT.Text = DG_DROP.Item(4, 0).Value.ToString
            CB_CAMERA.Text = DG_DROP.Item(5, 0).Value.ToString
            CB_BaudRate.Text = DG_DROP.Item(6, 0).Value.ToString
            CB_DataBit.Text = DG_DROP.Item(7, 0).Value.ToString
            CB_Parity.Text = DG_DROP.Item(8, 0).Value.ToString
            CB_StopBit.Text = DG_DROP.Item(9, 0).Value.ToString
            CB_HandShake.Text = DG_DROP.Item(10, 0).Value.ToString
        Catch
        End Try

    End Sub
    Sub Load_Printers()

        ' InstalledPrinters is walked once per printer box, so all four boxes get the same names
        ' in the same order.
        For Each _Printer As String In PrinterSettings.InstalledPrinters
            CB_Orders_1.Items.Add(_Printer)
        Next


        For Each _Printer As String In PrinterSettings.InstalledPrinters
            CB_Orders_2.Items.Add(_Printer)
        Next

        For Each _Printer As String In PrinterSettings.InstalledPrinters
            CB_Cashier.Items.Add(_Printer)
        Next

        For Each _Printer As String In PrinterSettings.InstalledPrinters
            CB_Barcode_Printer.Items.Add(_Printer)
        Next

        ' Serial port names come from the system. The baud, data bit, parity, stop bit and
        ' handshake boxes are not filled here.
        For Each sp In My.Computer.Ports.SerialPortNames
            CB_COM_PORT.Items.Add(sp)
        Next sp

    End Sub
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' vbDefaultButton2 makes No the default, so pressing Enter cancels the update.
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Printers Configuration ?", vbYesNo Or vbQuestion Or vbDefaultButton2, "Confirm Update !") = vbYes Then

            ' This updates the existing row for the counter and never inserts one.
            sql = "Update Setup_Printers set Orders_1=@Orders_1 ,
                Orders_2=@Orders_2 ,Cashier=@Cashier
                ,Barcode_Printer=@Barcode_Printer   
                ,COM_PORT=@COM_PORT  ,Camera=@Camera 
                    ,BaudRate=@BaudRate  ,DataBits=@DataBits 
                        ,Parity=@Parity  ,StopBits=@StopBits 
                            ,Handshake=@Handshake  
                where counter = @counter"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Orders_1", CB_Orders_1.Text.ToString)
            cmd.Parameters.AddWithValue("@Orders_2", CB_Orders_2.Text.ToString)
            cmd.Parameters.AddWithValue("@Cashier", CB_Cashier.Text.ToString)
            ' The boxes' Text is saved, so a typed value that is not in the list is stored as
            ' typed.
            cmd.Parameters.AddWithValue("@Barcode_Printer", CB_Barcode_Printer.Text)
            cmd.Parameters.AddWithValue("@COM_PORT", CB_COM_PORT.Text)
            cmd.Parameters.AddWithValue("@Camera", CB_CAMERA.Text)
            cmd.Parameters.AddWithValue("@BaudRate", CB_BaudRate.Text)
            cmd.Parameters.AddWithValue("@DataBits", CB_DataBit.Text)
            cmd.Parameters.AddWithValue("@Parity", CB_Parity.Text)
            cmd.Parameters.AddWithValue("@StopBits", CB_StopBit.Text)
            cmd.Parameters.AddWithValue("@Handshake", CB_HandShake.Text)
            cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            ' These run only if ExecuteNonQuery did not throw. On failure the Finally closes the
            ' connection and the exception skips these lines. The barcode printer and serial
            ' settings are saved to the table but not copied to shared fields here.
            Frm_Main.Printer_Orders_1 = CB_Orders_1.Text
            Frm_Main.Printer_Orders_2 = CB_Orders_2.Text
            Frm_Main.Printer_Cashier = CB_Cashier.Text
            Frm_Main.Com_Port = CB_COM_PORT.Text
            Frm_LOGO.Default_Camera = CB_CAMERA.Text
            Frm_Main.Default_Camera = CB_CAMERA.Text
            Cls_Other_Functions.LocalizedMsgBox("Successfully Configured", vbInformation, "")
            Me.Close()

        End If

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        ' Closes without saving any changes.
        Me.Close()
    End Sub

End Class
