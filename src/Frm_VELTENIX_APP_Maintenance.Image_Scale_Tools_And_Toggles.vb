' Exports or copies the inventory images stored in the database, saves configuration settings,
' tests the weighing-scale serial port and flips on/off feature flags. Every database step uses
' the form-level con, sql, cmd and adp members. Each handler opens con just before a command and
' closes it right after, so each handler expects con to be closed when it starts. Each toggle
' writes a '1' or '0' flag with an UPDATE that has no WHERE clause, then copies the same string
' into the matching member of Frm_Main, so the running session sees the change at once. The image
' exports write JPEG files named by barcode into the folder held in T_DownLoad_Location, which a
' double-click on that box fills.
Imports CrystalDecisions.CrystalReports.Engine
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing

Imports System
Imports System.CodeDom
Imports System.Net.WebRequestMethods
Imports RestSharp
Imports System.Drawing.Imaging
Imports System.Runtime.Remoting
Imports DevExpress.Utils
Imports System.IO
Imports Newtonsoft.Json
Imports Seagull.BarTender.Print
Imports System.IO.Ports

Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports every live inventory image in one pass. A single query loads all Image_DB blobs into
    ''' dt5 at once. Each row is then decoded into PB_Gallery1, redrawn onto a plain Bitmap and
    ''' saved as &lt;Barcode&gt;.jpg. The outer Try swallows any failure on a row and the loop goes
    ''' on to the next one, so the final message appears even if no file was written.
    ''' </summary>
    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click

        ' Delete_Flag is compared as the string '0'. Rows with no stored image are left out here,
        ' so the decode step below normally gets a byte array rather than DBNull.
        sql = " Select Barcode, Image_DB From Inventory Where Delete_Flag='0'  and Image_DB is not null "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        ' The timeout is in seconds, so 360 allows six minutes. It is set on cmd, which is also
        ' the adapter's SelectCommand, so the Fill below runs under the same limit.
        cmd.CommandTimeout = 360
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()

        Dim File_Name As String
        Dim I As Integer = 0
        Do
            Try
                Dim MS As System.IO.MemoryStream
                Try
                    MS = New System.IO.MemoryStream(DirectCast(dt5.Rows(I)("Image_DB"), Byte()))
                    ' The previous picture is disposed before it is replaced, so each pass
                    ' releases the GDI+ image it loaded. When the loop ends, the box shows the
                    ' last image that decoded.
                    If PB_Gallery1.BackgroundImage IsNot Nothing Then PB_Gallery1.BackgroundImage.Dispose()
                    PB_Gallery1.BackgroundImage = Image.FromStream(MS)
                Catch
                    ' A blob that is not a readable image leaves BackgroundImage at Nothing.
                    ' bmOrig.Width below then throws, and the outer Catch skips this row without
                    ' writing a file.
                    PB_Gallery1.BackgroundImage = Nothing
                End Try

                ' Assigning the Barcode column to a String throws if it is DBNull, and the outer
                ' Catch also turns that into a skipped row. Two rows with the same barcode save to
                ' the same path, so the later row's file replaces the earlier one.
                File_Name = dt5.Rows(I)("Barcode")

                ' Drawing onto a new Bitmap gives an image that no longer depends on the
                ' MemoryStream, which is disposed once drawing is done. GDI+ needs the source stream
                ' of Image.FromStream to stay open while that image is used or saved.
                Dim bmOrig As Image = PB_Gallery1.BackgroundImage
                ' The new bitmap takes the source's pixel width and height, and the next call
                ' draws the source at its top-left corner.
                Dim bmNew As New Bitmap(bmOrig.Width, bmOrig.Height)
                Dim g As Graphics = Graphics.FromImage(bmNew)
                g.DrawImageUnscaled(bmOrig, Point.Empty)
                g.Dispose()
                MS.Dispose()

                ' The path is the folder text, a backslash, the barcode and .jpg. For folder
                ' C:\Out and barcode 1001 that gives C:\Out\1001.jpg. Saving as JPEG re-encodes
                ' the pixels, so the file is not a byte copy of the stored blob.
                bmNew.Save(T_DownLoad_Location.Text & "\" + File_Name & ".jpg", ImageFormat.Jpeg)
                bmNew.Dispose()

            Catch
            End Try


            File_Name = ""
            I = I + 1

        Loop Until I >= dt5.Rows.Count

        ' The message is shown whether or not any row succeeded, because every per-row error was
        ' swallowed.
        Cls_Other_Functions.LocalizedMsgBox("Job Done!")

    End Sub
    ''' <summary>
    ''' Runs the same export as Button47, but the first query fetches only Barcode and ID. Each
    ''' image is then read by its own query on ID, so only one blob at a time is held in memory, not
    ''' the whole set.
    ''' </summary>
    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click

        sql = " Select Barcode,ID From Inventory Where Delete_Flag='0'  and Image_DB is not null "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        cmd.CommandTimeout = 360
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()

        Dim File_Name As String
        Dim I As Integer = 0
        Do While I < dt5.Rows.Count
            ' Each row reopens and closes con for its own query, and dt4 holds at most the one row
            ' whose ID matches. If that row has gone since the first query, dt4.Rows(0) throws,
            ' and the outer Catch skips the row.
            sql = "Select Image_DB,Barcode From Inventory where ID = @ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' This row access sits outside any Try. The count is tested before the body runs, so
            ' with no matching row the loop is skipped.
            cmd.Parameters.AddWithValue("@ID", dt5.Rows(I)("ID").ToString)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt4 As New DataTable
            con.Open()
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            con.Close()

            Try
                Dim MS As System.IO.MemoryStream
                Try
                    MS = New System.IO.MemoryStream(DirectCast(dt4.Rows(0)("Image_DB"), Byte()))
                    If PB_Gallery1.BackgroundImage IsNot Nothing Then PB_Gallery1.BackgroundImage.Dispose()
                    PB_Gallery1.BackgroundImage = Image.FromStream(MS)
                Catch
                    PB_Gallery1.BackgroundImage = Nothing
                End Try

                ' The file name comes from the second query's Barcode rather than from dt5, so it
                ' always belongs to the image fetched with it.
                File_Name = dt4.Rows(0)("Barcode")

                Dim bmOrig As Image = PB_Gallery1.BackgroundImage
                Dim bmNew As New Bitmap(bmOrig.Width, bmOrig.Height)
                Dim g As Graphics = Graphics.FromImage(bmNew)
                g.DrawImageUnscaled(bmOrig, Point.Empty)
                g.Dispose()
                MS.Dispose()

                ' Builds the same folder\barcode.jpg path as Button47, so running both exports
                ' into one folder overwrites files of the same name.
                bmNew.Save(T_DownLoad_Location.Text & "\" + File_Name & ".jpg", ImageFormat.Jpeg)
                bmNew.Dispose()

            Catch
            End Try

            File_Name = ""
            I = I + 1

        Loop

        Cls_Other_Functions.LocalizedMsgBox("Job Done!")

    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click

        ' Shows the default Frm_Print_Test instance kept by My.Forms, so repeated clicks reuse
        ' that instance instead of creating a new form.
        My.Forms.Frm_Print_Test.Show()
    End Sub

    ''' <summary>
    ''' Copies each image blob into Image_DB2 as varbinary(max). Only rows whose Image_DB2 is still
    ''' null are selected, so a second run resumes where an earlier run stopped and leaves
    ''' already-copied rows alone.
    ''' </summary>
    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click

        sql = " Select Barcode,ID From Inventory Where Delete_Flag='0'  and Image_DB is not null
            and Image_DB2 is null "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        cmd.CommandTimeout = 360
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        Dim i As Integer = 0
        ' As in Button48, the count is tested before the body runs, so with no matching row the
        ' loop is skipped. Each row is updated on its own open and close of the connection.
        Do While i < dt.Rows.Count
            ' SQL Server performs the cast, so the image bytes never pass through the application.
            ' Each UPDATE touches only the row with the given ID.
            sql = " Update   Inventory
set Image_DB2=cast(Image_DB as varbinary(max)) where ID = @ID "
            con.Open()
            cmd = New SqlClient.SqlCommand(sql, con)
            ' The ID goes in as the object read from the DataTable, so the parameter keeps the
            ' column's own type rather than a string.
            cmd.Parameters.AddWithValue("@ID", dt.Rows(i)("ID"))
            cmd.ExecuteNonQuery()
            con.Close()

            i = i + 1

        Loop

        Cls_Other_Functions.LocalizedMsgBox("Job Done!")

    End Sub

    ''' <summary>
    ''' Loads up to 50 images into DataGrid for inspection. The second column holds the first 200
    ''' bytes of each blob, since casting to a shorter varbinary truncates. Because it has no alias,
    ''' it appears under a name the adapter makes up.
    ''' </summary>
    Private Sub B_View_Images_Click(sender As Object, e As EventArgs) Handles B_View_Images.Click

        sql = "Select top(50) Image_DB, cast(Image_DB as varbinary(200)) From Inventory 
            where Image_DB is not null "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        cmd.CommandTimeout = 360
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DataGrid.DataSource = dt

    End Sub

    ''' <summary>
    ''' Saves the website integration settings from the form's controls. The type, key, secret and
    ''' URL are passed as parameters, so their text is sent as values rather than placed into the
    ''' SQL. Unlike the toggles, this handler sets nothing on Frm_Main.
    ''' </summary>
    Private Sub B_Website_Update_Click(sender As Object, e As EventArgs) Handles B_Website_Update.Click
        Dim WC As String
        If CB_Website_Integration.Checked Then WC = "1" Else WC = "0"

        ' There is no WHERE clause, so every row of VELTENIX_Config receives these values.
        ' Website_Integration is stored as the string "1" or "0" taken from the check box.
        sql = "Update VELTENIX_Config 
            Set Website_Integration =@WC, Website_Integration_Type =@Integration_Type, 
          Website_Integration_key=@Integration_Key,Website_Integration_Secret=@Integration_Secret
                ,Website_Integration_URL=@Integration_URL
                    
                    "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@WC", WC)
        cmd.Parameters.AddWithValue("@Integration_Type", CB_Integration_Type.Text)
        cmd.Parameters.AddWithValue("@Integration_Key", T_Integration_Key.Text)
        cmd.Parameters.AddWithValue("@Integration_Secret", T_Integration_Secret.Text)
        cmd.Parameters.AddWithValue("@Integration_URL", T_Integration_URL.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully")

    End Sub

    Private Sub TG_Sales_Simulation_Load(sender As Object, e As EventArgs) Handles TG_Sales_Simulation.Load

    End Sub

    ''' <summary>
    ''' Calls Load_Balance_Connection on every tick while Timer1 is enabled. Any exception is
    ''' discarded, so a failed attempt shows nothing and the next tick simply tries again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Load_Balance_Connection()
        Catch

        End Try
    End Sub

    Private Sub TG_Production_Module2_Load(sender As Object, e As EventArgs) Handles TG_Production_Module2.Load
    End Sub

    ''' <summary>
    ''' Runs the scale check on demand. The result appears only in L_Connection.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        Check_Scale_Connectivity()
    End Sub

    ''' <summary>
    ''' Hashes the text in T_Key1 with BCrypt at cost factor 10, which means 2^10 key-expansion
    ''' rounds, and shows the hash in T_Key2. Each click makes a fresh random salt, so the same text
    ''' gives a different hash every time. The salt and cost are stored inside the hash string.
    ''' </summary>
    Private Sub B_Encrypt_Click(sender As Object, e As EventArgs) Handles B_Encrypt.Click
        Dim pwd As String = T_Key1.Text

        Dim hash As String = BCrypt.Net.BCrypt.HashPassword(pwd, BCrypt.Net.BCrypt.GenerateSalt(10))

        T_Key2.Text = hash
    End Sub

    ''' <summary>
    ''' Produces a new BCrypt hash of T_Key1 in the same way as B_Encrypt, with its own random salt.
    ''' The output is a one-way hash, not the original text.
    ''' </summary>
    Private Sub B_Decrypt_Click(sender As Object, e As EventArgs) Handles B_Decrypt.Click
        Dim pwd As String = T_Key1.Text

        Dim hash As String = BCrypt.Net.BCrypt.HashPassword(pwd, BCrypt.Net.BCrypt.GenerateSalt(10))

        T_Key2.Text = hash
    End Sub

    ''' <summary>
    ''' Stores the query text in every VELTENIX_Config row, then sets Frm_Main.Sales_Archive_Query
    ''' so the open session uses the new text at once. The Frm_Main copy changes only after
    ''' ExecuteNonQuery returns, so a failed UPDATE leaves it as it was.
    ''' </summary>
    Private Sub B_Sales_Archive_Query_Click(sender As Object, e As EventArgs) Handles B_Sales_Archive_Query.Click

        sql = "Update VELTENIX_Config 
            Set Sales_Archive_Query=@Sales_Archive_Query  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Sales_Archive_Query", T_Sales_Archive_Query.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Sales_Archive_Query = T_Sales_Archive_Query.Text

        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    Private Sub TG_Finger_Print_Access_Click(sender As Object, e As EventArgs) Handles VELTENIX_CONFIG.Click


    End Sub
    ''' <summary>
    ''' Opens the port named in Frm_Main.Com_Port and applies the baud rate, data bits, parity, stop
    ''' bits and handshake held as strings on Frm_Main. The label says connected only if the open
    ''' and every setting succeed. Any exception, such as a missing port or a value CInt cannot
    ''' parse, shows Scale Not-Connected instead. The open port stays in comPort1 for other code to
    ''' use.
    ''' </summary>
    Public Sub Check_Scale_Connectivity()
        Try
            ' OpenSerialPort returns a port that is already open with default settings, so the
            ' properties below are changed on a live port.
            comPort1 = My.Computer.Ports.OpenSerialPort(My.Forms.Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen()           'Returns the COM port state
            blRtsEnabled_C1 = comPort1.RtsEnable

            ' ReadTimeout is in milliseconds, so 90000 lets a read wait up to 90 seconds before it
            ' times out.
            comPort1.ReadTimeout = 90000

            comPort1.BaudRate = CInt(My.Forms.Frm_Main.BaudRate)
            comPort1.DataBits = CInt(My.Forms.Frm_Main.DataBits)

            ' The match is exact and case-sensitive. Any other string, including an empty one,
            ' falls through to Mark parity.
            If My.Forms.Frm_Main.Parity = "None" Then
                comPort1.Parity = System.IO.Ports.Parity.None
            ElseIf My.Forms.Frm_Main.Parity = "Even" Then
                comPort1.Parity = System.IO.Ports.Parity.Even
            ElseIf My.Forms.Frm_Main.Parity = "Odd" Then
                comPort1.Parity = System.IO.Ports.Parity.Odd
            ElseIf My.Forms.Frm_Main.Parity = "Space" Then
                comPort1.Parity = System.IO.Ports.Parity.Space
            Else
                comPort1.Parity = System.IO.Ports.Parity.Mark
            End If

            ' Unlike parity, stop bits have no fallback: a string not listed here leaves the
            ' port's current setting.
            If My.Forms.Frm_Main.StopBits = "None" Then
                comPort1.StopBits = System.IO.Ports.StopBits.None
            ElseIf My.Forms.Frm_Main.StopBits = "One" Then
                comPort1.StopBits = System.IO.Ports.StopBits.One
            ElseIf My.Forms.Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = System.IO.Ports.StopBits.OnePointFive
            ElseIf My.Forms.Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = System.IO.Ports.StopBits.Two
            End If

            ' The handshake also has no fallback, so an unlisted string keeps the port's current
            ' handshake.
            If My.Forms.Frm_Main.Handshake = "None" Then
                comPort1.Handshake = System.IO.Ports.Handshake.None
            ElseIf My.Forms.Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = System.IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf My.Forms.Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
            ElseIf My.Forms.Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = System.IO.Ports.Handshake.XOnXOff
            End If

            ' This line is reached only when nothing above threw, so the label reflects the open
            ' and all the settings together.
            L_Connection.Text = "Scale Connected"
            L_Connection.Visible = True
        Catch
            L_Connection.Text = "Scale Not-Connected"
            L_Connection.Visible = True
        End Try
    End Sub

    Private Sub TG_Email_Auto_Load(sender As Object, e As EventArgs) Handles TG_Email_Auto.Load

    End Sub

    ''' <summary>
    ''' Stops Timer1 so Load_Balance_Connection is no longer called, then clears T_PORT_READER.
    ''' </summary>
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click

        Timer1.Enabled = False
        Timer1.Stop()
        T_PORT_READER.Clear()

    End Sub

    Private Sub TG_Exchange_Load(sender As Object, e As EventArgs) Handles TG_Exchange.Load

    End Sub

    ''' <summary>
    ''' Starts the periodic Load_Balance_Connection calls at Timer1's configured interval. Button33
    ''' stops them again.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub TG_Client995_Load(sender As Object, e As EventArgs) Handles TG_Client995.Load

    End Sub

    ''' <summary>
    ''' Lets the user pick the export folder used by Button47 and Button48. Cancelling the dialog
    ''' keeps the current text.
    ''' </summary>
    Private Sub T_DownLoad_Location_DoubleClick(sender As Object, e As EventArgs) Handles T_DownLoad_Location.DoubleClick

        Dim fbd As New FolderBrowserDialog()
        If fbd.ShowDialog() = DialogResult.OK Then

            T_DownLoad_Location.Text = fbd.SelectedPath

        End If
    End Sub

    Private Sub TG_Exsting_Barcode_Load(sender As Object, e As EventArgs) Handles TG_Exsting_Barcode.Load

    End Sub

    ''' <summary>
    ''' The value written is the opposite of Checked as read inside this Click handler. False writes
    ''' '1' and reports Enabled; True writes '0' and reports Disabled. Each Click handler below
    ''' repeats this mapping, choosing the SQL text, the Frm_Main value and the message word in the
    ''' same branch.
    ''' </summary>
    Private Sub TG_Sales_Simulation_Click(sender As Object, e As EventArgs) Handles TG_Sales_Simulation.Click

        Dim Sales_Simulation_G As String
        If TG_Sales_Simulation.Checked = False Then
            ' There is no WHERE clause, so every row of VELTENIX_Config is updated. Most toggles below
            ' write VELTENIX_App_Config instead.
            sql = "Update VELTENIX_Config Set Sales_Simulation='1'  "
            Sales_Simulation_G = "Enabled"
            My.Forms.Frm_Main.Sales_Simulation = "1"
        Else
            sql = "Update VELTENIX_Config Set Sales_Simulation='0'  "
            Sales_Simulation_G = "Disabled"
            My.Forms.Frm_Main.Sales_Simulation = "0"
        End If
        ' The command is built only after both branches have chosen sql. con is opened and closed
        ' around that single statement.
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Sales_Simulation is " & Sales_Simulation_G & " !")
    End Sub

    Private Sub Toggle3_Load(sender As Object, e As EventArgs) Handles TG_Print_Certificate.Load

    End Sub

    ''' <summary>
    ''' Checked False selects Module2 and True selects Module1. The message words Enabled and
    ''' Disabled stand for those two choices, and the chosen module name is what goes into
    ''' Frm_Main.Default_Production_Module.
    ''' </summary>
    Private Sub TG_Production_Module2_Click(sender As Object, e As EventArgs) Handles TG_Production_Module2.Click

        Dim Default_Production_Module As String
        If TG_Production_Module2.Checked = False Then
            sql = "Update VELTENIX_Config Set Default_Production_Module ='Module2'  "
            Default_Production_Module = "Enabled"
            My.Forms.Frm_Main.Default_Production_Module = "Module2"
        Else
            sql = "Update VELTENIX_Config Set Default_Production_Module='Module1'  "
            Default_Production_Module = "Disabled"
            My.Forms.Frm_Main.Default_Production_Module = "Module1"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Default Production Module is set to " & Default_Production_Module & " !")
    End Sub

    Private Sub Toggle4_Load(sender As Object, e As EventArgs) Handles TG_End_Day_SMS.Load

    End Sub

    ''' <summary>
    ''' Result is a form-level field shared by the toggles, not a local. Each handler sets it in
    ''' both branches before building its message, so a value left by an earlier toggle is never
    ''' shown.
    ''' </summary>
    Private Sub TG_Auto_SMS_Click(sender As Object, e As EventArgs) Handles TG_Auto_SMS.Click
        If TG_Auto_SMS.Checked = False Then
            ' There is no WHERE clause, so every row in VELTENIX_App_Config gets the flag.
            sql = "Update VELTENIX_App_Config Set Send_SMS_Auto='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Send_SMS_Auto = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Send_SMS_Auto='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Send_SMS_Auto = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Send_SMS_Auto " & Result & " !")

    End Sub

    Private Sub TG_Print_Receipt_Load(sender As Object, e As EventArgs) Handles TG_Print_Receipt.Load

    End Sub

    ''' <summary>
    ''' Performs the same flip as TG_Auto_SMS, on the Send_Email_Auto column and Frm_Main member.
    ''' </summary>
    Private Sub TG_Email_Auto_Click(sender As Object, e As EventArgs) Handles TG_Email_Auto.Click
        If TG_Email_Auto.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Send_Email_Auto='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Send_Email_Auto = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Send_Email_Auto='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Send_Email_Auto = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Send_Email_Auto " & Result & " !")
    End Sub

    Private Sub Toggle7_Load(sender As Object, e As EventArgs) Handles TG_Repair_Service_Enabled.Load

    End Sub

    Private Sub TG_Exchange_Click(sender As Object, e As EventArgs) Handles TG_Exchange.Click
        If TG_Exchange.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Barcode_Exchange='1'"
            Result = "Enabled"
            ' The Frm_Main flag is set here, before the UPDATE runs. If the UPDATE throws, the
            ' in-memory value has already changed while the stored one has not. The same order
            ' holds in every toggle.
            My.Forms.Frm_Main.Barcode_Exchange = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Barcode_Exchange='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Barcode_Exchange = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Barcode_Exchange " & Result & " !")

    End Sub

    Private Sub TG_Repair_Serial_Mandatory_Load(sender As Object, e As EventArgs) Handles TG_Repair_Serial_Mandatory.Load

    End Sub

    ''' <summary>
    ''' The message spells it "Client 995" with a space, while the column and the Frm_Main member
    ''' are both Client995.
    ''' </summary>
    Private Sub TG_Client995_Click(sender As Object, e As EventArgs) Handles TG_Client995.Click


        If TG_Client995.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Client995='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Client995 = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Client995='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Client995 = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Client 995 " & Result & " !")

    End Sub

    Private Sub TG_Print_Payment_Voucher_Load(sender As Object, e As EventArgs) Handles TG_Print_Payment_Voucher.Load

    End Sub

    ''' <summary>
    ''' Changes Existing_Barcode_Button in VELTENIX_App_Config and on Frm_Main together, using the
    ''' same '1'/'0' flip.
    ''' </summary>
    Private Sub TG_Exsting_Barcode_Click(sender As Object, e As EventArgs) Handles TG_Exsting_Barcode.Click


        If TG_Exsting_Barcode.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Existing_Barcode_Button='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Existing_Barcode_Button = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Existing_Barcode_Button='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Existing_Barcode_Button = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Existing_Barcode_Button " & Result & " !")

    End Sub

    Private Sub TG_Print_Old_Tags_Load(sender As Object, e As EventArgs) Handles TG_Print_Old_Tags.Load

    End Sub

    ''' <summary>
    ''' The Handles clause binds this handler to TG_Print_Certificate, so its Toggle3 name does not
    ''' identify the control.
    ''' </summary>
    Private Sub Toggle3_Click(sender As Object, e As EventArgs) Handles TG_Print_Certificate.Click


        If TG_Print_Certificate.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Print_Certificate='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Print_Certificate = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Print_Certificate='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Print_Certificate = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Print_Certificate " & Result & " !")

    End Sub

    Private Sub Toggle12_Load(sender As Object, e As EventArgs) Handles TG_Client_PV.Load

    End Sub

    ''' <summary>
    ''' Flips End_Day_SMS in VELTENIX_App_Config and on Frm_Main with the same mapping.
    ''' </summary>
    Private Sub TG_End_Day_SMS_Click(sender As Object, e As EventArgs) Handles TG_End_Day_SMS.Click
        If TG_End_Day_SMS.Checked = False Then
            sql = "Update VELTENIX_App_Config Set End_Day_SMS='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.End_Day_SMS = "1"
        Else
            sql = "Update VELTENIX_App_Config Set End_Day_SMS='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.End_Day_SMS = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("End_Day_SMS " & Result & " !")
    End Sub

    Private Sub TG_Discount_Sales_Enabled_Load(sender As Object, e As EventArgs) Handles TG_Discount_Sales_Enabled.Load

    End Sub

    ''' <summary>
    ''' This flag is stored in the License table, not VELTENIX_App_Config, so every License row
    ''' receives the value.
    ''' </summary>
    Private Sub TG_Print_Receipt_Click(sender As Object, e As EventArgs) Handles TG_Print_Receipt.Click

        If TG_Print_Receipt.Checked = False Then
            sql = "Update License Set Print_Receipt_Voucher='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Print_Receipt_Voucher = "1"
        Else
            sql = "Update License Set Print_Receipt_Voucher='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Print_Receipt_Voucher = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Print_Receipt_Voucher " & Result & " !")

    End Sub

    Private Sub TG_Order_Return_Lookup_Visible_Load(sender As Object, e As EventArgs) Handles TG_Order_Return_Lookup_Visible.Load

    End Sub

    ''' <summary>
    ''' Flips Repair_Service_Enabled in VELTENIX_App_Config and on Frm_Main with the same mapping.
    ''' </summary>
    Private Sub TG_Repair_Service_Enabled_Click(sender As Object, e As EventArgs) Handles TG_Repair_Service_Enabled.Click


        If TG_Repair_Service_Enabled.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Repair_Service_Enabled='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Repair_Service_Enabled = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repair_Service_Enabled='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Repair_Service_Enabled = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Repair_Service_Enabled " & Result & " !")

    End Sub

    Private Sub TG_Print_All_Data_In_The_Grid_Load(sender As Object, e As EventArgs) Handles TG_Print_All_Data_In_The_Grid.Load

    End Sub

    ''' <summary>
    ''' Flips Repair_Serial_Mandatory in VELTENIX_App_Config and on Frm_Main with the same mapping.
    ''' </summary>
    Private Sub TG_Repair_Serial_Mandatory_Click(sender As Object, e As EventArgs) Handles TG_Repair_Serial_Mandatory.Click


        If TG_Repair_Serial_Mandatory.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Repair_Serial_Mandatory='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Repair_Serial_Mandatory = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repair_Serial_Mandatory='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Repair_Serial_Mandatory = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Repair_Serial_Mandatory " & Result & " !")

    End Sub

    Private Sub TG_Sales_Order_Auto_Add_Load(sender As Object, e As EventArgs) Handles TG_Sales_Order_Auto_Add.Load

    End Sub

    ''' <summary>
    ''' Like Print_Receipt_Voucher, this flag is written to every row of License rather than
    ''' VELTENIX_App_Config.
    ''' </summary>
    Private Sub TG_Print_Payment_Voucher_Click(sender As Object, e As EventArgs) Handles TG_Print_Payment_Voucher.Click


        If TG_Print_Payment_Voucher.Checked = False Then
            sql = "Update License Set Print_Payment_Voucher='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Print_Payment_Voucher = "1"
        Else
            sql = "Update License Set Print_Payment_Voucher='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Print_Payment_Voucher = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Print_Payment_Voucher " & Result & " !")

    End Sub

    Private Sub TG_Simplify_Cash_RV_PV_Screens_Load(sender As Object, e As EventArgs) Handles TG_Simplify_Cash_RV_PV_Screens.Load

    End Sub

    ''' <summary>
    ''' Flips Print_Old_Tags in VELTENIX_App_Config and on Frm_Main with the same mapping.
    ''' </summary>
    Private Sub TG_Print_Old_Tags_Click(sender As Object, e As EventArgs) Handles TG_Print_Old_Tags.Click


        If TG_Print_Old_Tags.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Print_Old_Tags='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Print_Old_Tags = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Print_Old_Tags='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Print_Old_Tags = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Print_Old_Tags " & Result & " !")

    End Sub

    Private Sub TG_Fixed_Cost_Load(sender As Object, e As EventArgs) Handles TG_Fixed_Cost.Load

    End Sub

    ''' <summary>
    ''' The Handles clause binds this handler to TG_Client_PV, and it changes the Client_PV column
    ''' and Frm_Main member.
    ''' </summary>
    Private Sub Toggle12_Click(sender As Object, e As EventArgs) Handles TG_Client_PV.Click


        If TG_Client_PV.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Client_PV='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Client_PV = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Client_PV='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Client_PV = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Client_PV " & Result & " !")

    End Sub

    Private Sub TG_Fixed_Selling_Load(sender As Object, e As EventArgs) Handles TG_Fixed_Selling.Load

    End Sub

    ''' <summary>
    ''' The column and the Frm_Main member both carry the Set_ prefix (Set_Discount_Sales_Enabled),
    ''' while the message drops it.
    ''' </summary>
    Private Sub TG_Discount_Sales_Enabled_Click(sender As Object, e As EventArgs) Handles TG_Discount_Sales_Enabled.Click


        If TG_Discount_Sales_Enabled.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Set_Discount_Sales_Enabled='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Set_Discount_Sales_Enabled = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Set_Discount_Sales_Enabled='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Set_Discount_Sales_Enabled = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Discount_Sales_Enabled " & Result & " !")

    End Sub

    Private Sub TG_Export_CSV_Load(sender As Object, e As EventArgs) Handles TG_Export_CSV.Load

    End Sub

    ''' <summary>
    ''' The column and the Frm_Main member are Order_Return_Lookup_Keep_Visible, a longer name than
    ''' the control's, and the message uses that longer name.
    ''' </summary>
    Private Sub TG_Order_Return_Lookup_Visible_Click(sender As Object, e As EventArgs) Handles TG_Order_Return_Lookup_Visible.Click


        If TG_Order_Return_Lookup_Visible.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Order_Return_Lookup_Keep_Visible='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Order_Return_Lookup_Keep_Visible = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Order_Return_Lookup_Keep_Visible='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Order_Return_Lookup_Keep_Visible = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Order_Return_Lookup_Keep_Visible " & Result & " !")
    End Sub

    Private Sub Toggle2_Load(sender As Object, e As EventArgs) Handles TG_Consignment.Load

    End Sub

    ''' <summary>
    ''' The control's name says Data, but the column, the Frm_Main member and the message all use
    ''' Print_All_Items_In_The_Grid.
    ''' </summary>
    Private Sub TG_Print_All_Data_In_The_Grid_Click(sender As Object, e As EventArgs) Handles TG_Print_All_Data_In_The_Grid.Click

        If TG_Print_All_Data_In_The_Grid.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Print_All_Items_In_The_Grid='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Print_All_Items_In_The_Grid = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Print_All_Items_In_The_Grid='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Print_All_Items_In_The_Grid = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Print_All_Items_In_The_Grid " & Result & " !")
    End Sub

    Private Sub TG_Repairs_Load(sender As Object, e As EventArgs) Handles TG_Repairs.Load

    End Sub

End Class
