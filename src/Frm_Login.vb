' Logs a user into the application by one of three routes: a user name picked from a
' warehouse-filtered list plus a password typed or entered on an on-screen keypad, a user code, or
' a fingerprint that the DPFP library matches against templates stored in the users table. Every
' route ends in B_OK_Click, which takes the password path when T_Code is empty and the code path
' otherwise; the fingerprint handler only fills T_Code and calls it. The sql, con, cmd and adp
' fields are reused by every query, and each query opens con and closes it before the next one
' starts. On success the user's ID, layout template and languages are stored in public fields and
' copied into Frm_Main before a main screen is shown.
Imports System
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Configuration
Public Class Frm_Login
    Implements DPFP.Capture.EventHandler

    'Define a delegate
    Public Delegate Sub FunctionCall()


    ''' <summary>
    ''' Shared by every query in the form: each query replaces sql, cmd and adp and opens con only
    ''' for its own read, so con must be closed before another query begins.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Keypad state: 0 until the first digit after load, so Number knows to replace rather than
    ''' append.
    ''' </summary>
    Dim temp As Integer
    ''' <summary>
    ''' Holds the Security1.encryptString result for the typed password; that result, not the plain
    ''' text, is compared with the Password column.
    ''' </summary>
    Dim password As String
    Dim Finger_Print_Aaccess As String

    ''' <summary>
    ''' Created in Init; Capturer stays Nothing until Init runs, and the capture methods check for
    ''' that.
    ''' </summary>
    Dim Verificator As DPFP.Verification.Verification
    Dim Capturer As DPFP.Capture.Capture             ' Obtener una interfaz de captura
    ''' <summary>
    ''' Set from the matched users row on a successful login, by either the password path or the
    ''' code path.
    ''' </summary>
    Public User_ID As String
    Public Layout_Template_ID As String
    Public Default_Language As String
    Public Default_Language_Hover As String

    ''' <summary>
    ''' Digit last pressed on the keypad, stored as text through implicit conversion, so x = 1 gives
    ''' "1".
    ''' </summary>
    Dim x As String
    Dim Enroller As DPFP.Processing.Enrollment     ' An enrollment process

    Dim strFileToEncrypt As String
    Dim strFileToDecrypt As String
    Dim strOutputEncrypt As String
    Dim strOutputDecrypt As String
    Dim fsInput As System.IO.FileStream
    Dim fsOutput As System.IO.FileStream

    ''' <summary>
    ''' Derives a 256-bit key from a password: each character becomes one byte through Asc, the
    ''' bytes are hashed with SHA-512, and the first 32 of the 64 hash bytes are kept. The same
    ''' password always gives the same key, and CreateIV takes the bytes that follow, so key and IV
    ''' never overlap.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()
        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray

        'Use intLength to get strPassword size.
        Dim intLength As Integer = chrData.GetUpperBound(0)

        'Declare bytDataToHash and make it the same size as chrData.
        Dim bytDataToHash(intLength) As Byte

        'Use For Next to convert and store chrData into bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            ' Asc returns the character code in the current code page; a code above 255 makes
            ' CByte throw an OverflowException.
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        'Declare what hash to use.
        Dim SHA512 As New System.Security.Cryptography.SHA512Managed

        'Declare bytResult, Hash bytDataToHash and store it in bytResult
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)

        'Declare bytKey(31).  It will hold 256 bits.
        Dim bytKey(31) As Byte

        'Use For Next to put a specific size (256 bits) of 
        'bytResult into bytKey. The 0 To 31 will put the first 256 bits
        'of 512 bits into bytKey.
        For i As Integer = 0 To 31
            bytKey(i) = bytResult(i)
        Next

        Return bytKey

    End Function
    ''' <summary>
    ''' Derives a 128-bit IV from the same SHA-512 hash that CreateKey uses, taking bytes 32 to 47;
    ''' hash byte 32 becomes bytIV(0) and byte 47 becomes bytIV(15).
    ''' </summary>
    Private Function CreateIV(ByVal strPassword As String) As Byte()

        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray

        'Use intLength to get strPassword size.
        Dim intLength As Integer = chrData.GetUpperBound(0)

        'Declare bytDataToHash and make it the same size as chrData.
        Dim bytDataToHash(intLength) As Byte

        'Use For Next to convert and store chrData into bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        'Declare what hash to use.
        Dim SHA512 As New System.Security.Cryptography.SHA512Managed

        'Declare bytResult, Hash bytDataToHash and store it in bytResult
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)

        'Declare bytIV(15). It will hold 128 bits.
        Dim bytIV(15) As Byte

        'Use For Next to put a specific size (128 bits) of 
        'bytResult into bytIV.
        'Starts at the 32nd byte and stores the following 128 bits 
        'into bytIV.
        For i As Integer = 32 To 47
            bytIV(i - 32) = bytResult(i)
        Next

        Return bytIV

    End Function

    ''' <summary>
    ''' Must run before Start_Capture: it creates the capture, enrollment and verification objects
    ''' and registers this form as the capture event handler, so OnComplete and the other DPFP
    ''' callbacks arrive here. A failure is shown in a message box.
    ''' </summary>
    Private Sub Init()
        Try
            Capturer = New DPFP.Capture.Capture
            Enroller = New DPFP.Processing.Enrollment
            Verificator = New DPFP.Verification.Verification
            If Not Capturer Is Nothing Then
                Capturer.EventHandler = Me
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing if Init has not created Capturer yet.
    ''' </summary>
    Private Sub Start_Capture()
        Try
            If Not Capturer Is Nothing Then
                Capturer.StartCapture()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Public and guarded against a Nothing capturer, so B_OK_Click can call it whether or not
    ''' fingerprint capture was ever started.
    ''' </summary>
    Public Sub Stop_Capture()
        Try
            If Not Capturer Is Nothing Then
                Capturer.StopCapture()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The library fills the bitmap through its reference argument; the result stays Nothing if the
    ''' conversion does not set it.
    ''' </summary>
    Protected Function ConvertSampleToBitmap(ByVal Sample As DPFP.Sample) As Bitmap
        Dim Converter As New DPFP.Capture.SampleConversion()
        Dim bitmap As Bitmap = Nothing
        Converter.ConvertToPicture(Sample, bitmap)
        Return bitmap
    End Function
    ''' <summary>
    ''' Returns a feature set only when the extractor reports Good feedback for the sample; any
    ''' other feedback yields Nothing, which OnComplete treats as a sample to ignore.
    ''' </summary>
    Private Function ExtractFeatures(ByVal Sample As DPFP.Sample, ByVal Purpose As DPFP.Processing.DataPurpose) As DPFP.FeatureSet
        Dim Extractor As New DPFP.Processing.FeatureExtraction()  ' Create a feature extractor
        Dim feedback As DPFP.Capture.CaptureFeedback = DPFP.Capture.CaptureFeedback.None
        Dim features As New DPFP.FeatureSet
        Extractor.CreateFeatureSet(Sample, Purpose, feedback, features)
        If feedback = DPFP.Capture.CaptureFeedback.Good Then Return features
        Return Nothing
    End Function

    ''' <summary>
    ''' A finger that verifies against a user's stored template (users.ThumbImp) logs that user in
    ''' through the Code path of B_OK_Click. The reader calls this on its own thread.
    ''' </summary>
    Public Sub OnComplete(ByVal Capture As Object, ByVal ReaderSerialNumber As String, ByVal Sample As DPFP.Sample) Implements DPFP.Capture.EventHandler.OnComplete
        ' Poor samples end the callback here, so neither a database query nor the invalid-login
        ' label follows.
        Dim features As DPFP.FeatureSet = ExtractFeatures(Sample, DPFP.Processing.DataPurpose.Verification)
        If features Is Nothing Then Exit Sub
        ' The query, the shared con and cmd fields and the form controls are used on the UI thread
        ' through Invoke, so this work runs in turn with the keyboard and button handlers instead
        ' of alongside them.
        Invoke(New FunctionCall(Sub()
                                    Dim result As New DPFP.Verification.Verification.Result()
                                    Dim code As String = ""
                                    cmd = New SqlCommand("select ThumbImp, Code from users where delete_Flag='0'", con)
                                    con.Open()
                                    Dim rd As SqlDataReader = cmd.ExecuteReader
                                    ' Rows are scanned in the order the server returns them, and
                                    ' the scan stops at the first verified template; code stays
                                    ' empty when no row matches or every template is null.
                                    While code = "" AndAlso rd.Read
                                        If Not rd.IsDBNull(0) Then
                                            ' The stored template is read straight from the
                                            ' ThumbImp column as a stream and loaded into a
                                            ' DPFP.Template.
                                            Verificator.Verify(features, New DPFP.Template(rd.GetStream(0)), result)
                                            If result.Verified Then code = rd(1).ToString
                                        End If
                                    End While
                                    rd.Close()
                                    con.Close()
                                    If code = "" Then
                                        L_Invalid.Visible = True
                                    Else
                                        T_Code.Text = code
                                        ' With T_Code filled, B_OK_Click takes its code path and
                                        ' looks the user up again by that code.
                                        B_OK_Click(Nothing, EventArgs.Empty)
                                    End If
                                End Sub))
    End Sub
    Public Sub OnFingerGone(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnFingerGone
    End Sub
    Public Sub OnFingerTouch(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnFingerTouch
    End Sub
    Public Sub OnReaderConnect(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnReaderConnect
    End Sub
    Public Sub OnReaderDisconnect(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnReaderDisconnect
    End Sub
    Public Sub OnSampleQuality(ByVal Capture As Object, ByVal ReaderSerialNumber As String, ByVal CaptureFeedback As DPFP.Capture.CaptureFeedback) Implements DPFP.Capture.EventHandler.OnSampleQuality
    End Sub


    ''' <summary>
    ''' Closing the login form by any means also closes Frm_LOGO.
    ''' </summary>
    Private Sub Login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Frm_LOGO.Close()
    End Sub
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Con = New SqlConnection
        ' The connection string is the first entry in appSettings, so reordering that section
        ' changes which database is used.
        con.ConnectionString = (ConfigurationManager.AppSettings.Get(0))
        Frm_LOGO.Visible = False
        ' Resets the keypad so the first digit pressed replaces whatever t_password holds.
        temp = 0

        T_USER.Items.Clear()


        ' Lists active users of the default warehouse, users whose warehouse is All, and users
        ' linked to that warehouse through user_warehouses, sorted by name.
        sql = " Select user_name FROM users where delete_Flag='0' 
                And (Warehouse = @Warehouse   or warehouse ='All' 
                or id in (select U_id from  user_warehouses where Delete_Flag='0' and user_warehouses.w_id=(select id from setup_warehouses 
                where warehouse=@Warehouse and delete_Flag='0' ))
                    )
                order by user_name asc  "

        cmd = New SqlCommand(sql, con)
        ' Concatenating with an empty string turns a Nothing warehouse into an empty string, so
        ' the parameter always has a value.
        cmd.Parameters.AddWithValue("@Warehouse", "" & Frm_LOGO.Default_Warehouse)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        ' The user list is filled from the grid DG_DROP rather than straight from DT.
        DG_DROP.DataSource = DT

        Try
            Dim I As Integer = 0
            ' Adds grid rows 0 to Rows.Count - 2 to T_USER; for 4 grid rows it adds rows 0, 1 and
            ' 2. Any exception while reading a cell ends the loop silently through the empty
            ' Catch.
            Do
                T_USER.Items.Add((DG_DROP.Item(0, I).Value.ToString))
                I = I + 1
            Loop Until I = DG_DROP.Rows.Count - 1
        Catch
        End Try

        ' Focus starts on the code box, so a user with a code can type it and press Enter without
        ' touching the list.
        T_Code.Focus()

    End Sub

    Private Sub t_password_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_password.KeyPress
        ' Code 39 is the apostrophe, which is discarded; every other key is let through.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
        ' Keys.Enter has the value 13, the carriage-return character code, so pressing Enter
        ' submits the login.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_OK_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub T_Access_Key_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Access_Key_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Once Timer1 is started, every tick calls B_OK_Click with whatever the fields hold at
        ' that moment.
        Timer1.Start()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        B_OK_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Keypad entry: the first digit after load replaces the password text and later digits append,
    ''' so after load pressing 1, then 2, then 3 leaves "123".
    ''' </summary>
    Public Sub Number()
        If temp = 0 Then
            t_password.Text = x
        Else
            t_password.Text = t_password.Text & x
        End If
        temp = 1

    End Sub

    ''' <summary>
    ''' The keypad buttons are not numbered in digit order; each handler sets x to its own digit and
    ''' calls Number.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        x = 1
        Number()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        x = 2
        Number()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        x = 3
        Number()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        x = 4
        Number()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        x = 5
        Number()

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        x = 6
        Number()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        x = 7
        Number()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        x = 8
        Number()

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        x = 9
        Number()

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        x = 0
        Number()

    End Sub

    ''' <summary>
    ''' Clearing does not reset temp, so later digits append to the now-empty box, which gives the
    ''' same result as replacing.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        t_password.Clear()

        t_password.Focus()

    End Sub

    ''' <summary>
    ''' Only Enter acts here: it submits the login, and every other key is swallowed, so the user
    ''' list can be chosen from but not typed into.
    ''' </summary>
    Private Sub CB_USER_NAME_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_USER.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then

            Me.B_OK_Click(Nothing, Nothing)

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Choosing a user moves focus to the password box, ready for the keypad or typing.
    ''' </summary>
    Private Sub CB_USER_NAME_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles T_USER.SelectedIndexChanged
        t_password.Focus()
    End Sub

    ''' <summary>
    ''' Same filter as the password box: the apostrophe is blocked and Enter submits.
    ''' </summary>
    Private Sub T_Code_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Code.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
        If Asc(e.KeyChar) = Keys.Enter Then
            B_OK_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Handles every login route. With T_Code empty it checks the upper-cased user name and the
    ''' Security1.encryptString form of the password; otherwise it matches T_Code. Each path first
    ''' counts matching active users and goes on only when the count is exactly 1, so both no match
    ''' and duplicate matches are refused. It then reads the user's row, stores the ID, template and
    ''' language fields, and chooses the main screen.
    ''' </summary>
    Sub B_OK_Click(sender As Object, e As EventArgs) Handles B_OK.Click
        ' Stops the fingerprint reader first, so no further OnComplete calls arrive while this
        ' login is processed.
        Stop_Capture()
        If T_Code.Text = "" Then

            password = Security1.encryptString(t_password.Text)
            sql = " select count(User_Name) from users where User_Name=@User_Name and Password =@Password  and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@User_Name", T_USER.Text.ToString.ToUpper)
            ' If substitutes an empty string when encryptString returns Nothing.
            cmd.Parameters.AddWithValue("@Password", If(password, ""))
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
            Finally
                con.Close()
            End Try
            DG1.DataSource = DT
            ' The count is read back through the grid DG1; with a count of 0 or 2 the login is
            ' refused below.
            Dim User_Count As Integer = DG1.Item(0, 0).Value

            If User_Count = 1 Then


                sql = " select  User_Name, Password, Access_Right, ID, Profile,Layout_Template_ID,Default_Language,
                Default_Language_Hover
                from users where User_Name=@User_Name 
                and Password =@Password  and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User_Name", T_USER.Text.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Password", If(password, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT2)
                Finally
                    con.Close()
                End Try
                DG1.DataSource = DT2

                User_ID = DT2.Rows(0)("ID").ToString
                Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                Default_Language = DT2.Rows(0)("Default_Language").ToString
                Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString

                ' DG1 is now bound to DT2, so column 0 is User_Name and the list shows the stored
                ' name in upper case.
                T_USER.Text = DG1.Item(0, 0).Value.ToString.ToUpper

                sql = " select default_main_screen from veltenix_app_config "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DT8 As New DataTable
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT8)
                Finally
                    con.Close()
                End Try
                DG1.DataSource = DT8

                ' Only the first row of veltenix_app_config is read. An empty table or a null value
                ' throws here.
                Dim Default_Main_Screen = DT8.Rows(0)("Default_Main_Screen").trim().ToString


                ' The configured main screen is checked before the profile. A Stock user therefore
                ' gets Al Obvezo or Template_Lite when one of those is configured, and gets the
                ' stock-only screen only otherwise.
                If Default_Main_Screen = "Al Obvezo" Then

                    ' Every branch copies the same profile, template and language values into
                    ' Frm_Main; Show followed by Hide raises Frm_Main's Load the first time while
                    ' leaving the alternative screen as the visible one.
                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString

                    Frm_Main.loadTemplatecombo()
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Show()
                    Frm_Main.Hide()
                    Frm_Main_Al_Obvezo.Show()

                ElseIf Default_Main_Screen = "Template_Lite" Then

                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString

                    Frm_Main.loadTemplatecombo()
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Show()
                    Frm_Main.Hide()
                    Frm_Main_Template_Lite.Show()

                ElseIf DT2.Rows(0)("Profile").ToString = "Stock" Then

                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString

                    Frm_Main.loadTemplatecombo()
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Show()
                    Frm_Main.Hide()
                    Frm_Main_Stock_Only.Show()

                Else

                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString

                    Frm_Main.loadTemplatecombo()
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    ' Only this branch leaves Frm_Main visible as the main screen.
                    Frm_Main.Show()

                End If


            Else


                ' A failed login clears the typed password but keeps the selected user.
                L_Invalid.Text = "Invalid User Name Or Password"
                L_Invalid.Visible = True
                t_password.Text = ""


            End If

        Else

            ' The code path matches T_Code exactly as typed, without upper-casing.
            sql = " select count(User_Name) from users where Code =@Code  and delete_Flag='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Code", T_Code.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
            Finally
                con.Close()
            End Try
            DG1.DataSource = DT
            Dim User_Count As Integer = DG1.Item(0, 0).Value


            If User_Count = 1 Then

                sql = "  Select  User_Name, Password, Access_Right, ID, Profile,Layout_Template_ID,Default_Language,Default_Language_Hover
                From users  Where Code =@Code  and delete_Flag='0'  "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Code", T_Code.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT2)
                Finally
                    con.Close()
                End Try
                DG1.DataSource = DT2

                User_ID = DT2.Rows(0)("ID").ToString
                Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                Default_Language = DT2.Rows(0)("Default_Language").ToString
                Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString

                ' Fills the user list text with the name found for the code.
                T_USER.Text = DG1.Item(0, 0).Value.ToString.ToUpper

                ' This path takes the main-screen choice from Frm_Main.Default_Main_Screen instead
                ' of querying the configuration table, and it shows the chosen screen before
                ' Frm_Main's values are copied.
                If Frm_Main.Default_Main_Screen = "Al Obvezo" Then

                    Frm_Main_Al_Obvezo.Show()
                    Frm_Main.loadTemplatecombo()

                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Show()
                    Frm_Main.Hide()

                ElseIf Frm_Main.Default_Main_Screen = "Template_Lite" Then

                    Frm_Main_Template_Lite.Show()

                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString
                    Frm_Main.loadTemplatecombo()
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Show()
                    Frm_Main.Hide()

                ElseIf DT2.Rows(0)("Profile").ToString = "Stock" Then

                    Frm_Main_Stock_Only.Show()

                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString
                    Frm_Main.loadTemplatecombo()
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Show()
                    Frm_Main.Hide()


                Else

                    Frm_Main.User_Profile = DT2.Rows(0)("Profile").ToString
                    Frm_Main.loadTemplatecombo()
                    Frm_Main.Layout_Template_ID = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Default_Language = DT2.Rows(0)("Default_Language").ToString
                    Frm_Main.Default_Language_Hover = DT2.Rows(0)("Default_Language_Hover").ToString
                    Frm_Main.CB_Template.SelectedValue = DT2.Rows(0)("Layout_Template_ID").ToString
                    Frm_Main.Show()

                End If


            Else


                ' The error text names the code; t_password is cleared although this path never
                ' reads it.
                L_Invalid.Text = "Invalid User Code"
                L_Invalid.Visible = True
                t_password.Text = ""


            End If

        End If

    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Closing here raises FormClosing, which also closes Frm_LOGO.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fingerprint login has to be started explicitly: this builds the capture objects and starts
    ''' the reader, after which OnComplete can log a user in.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Init()
        Start_Capture()
    End Sub

    Private Sub t_password_TextChanged(sender As Object, e As EventArgs) Handles t_password.TextChanged

    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles BP_Facial.Click
        ' Sets the face matcher's Reference to "Users" before showing it.
        Frm_FaceMatching.Reference = "Users"
        Frm_FaceMatching.Show()

    End Sub

End Class
