' Records attendance for the current operation day: on load it gives every active user an "N/A"
' row in Attendance_Log if the day has no rows yet, then identifies the user by typed code,
' fingerprint scan or a face-matching form, as chosen by Frm_Main.Attendance_Type. Identification
' sets U_ID, then Load_Status reads that user's latest row for the day into A_ID and Status and
' enables either check in or check out. The check handlers write through the shared connection
' using A_ID and Status, then close the form. Fingerprint samples arrive through the capture event
' methods, which need Init to run before Start_Capture.
Imports DPFP.Capture
Imports DPFP.Verification
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
''' <summary>
''' Implementing the capture EventHandler interface lets the reader call this form's On* methods
''' directly once Init registers it.
''' </summary>
Public Class Frm_Operations_Attendance_Log
    Implements DPFP.Capture.EventHandler
    ''' <summary>
    ''' sql, cmd and adp are rebuilt by each query, and con is opened and closed around every
    ''' command, so calls never share an open connection state.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Id of the user's latest row for the day, or "0" when the user has none; it stays empty until
    ''' Load_Status runs, and the check buttons do nothing while it is empty.
    ''' </summary>
    Dim A_ID As String
    ''' <summary>
    ''' Status text of that latest row; B_Check_In_Click reads it to choose between insert and
    ''' update.
    ''' </summary>
    Dim Status As String
    Dim Image_FILE As String
    Private Verificator As DPFP.Verification.Verification
    Private Capturer As DPFP.Capture.Capture
    Private Enroller As DPFP.Processing.Enrollment
    Private Template As DPFP.Template
    ''' <summary>
    ''' Set by a fingerprint match or a code lookup, then read by Load_Status and by the check-in
    ''' insert.
    ''' </summary>
    Public U_ID As String

    ''' <summary>
    ''' Wraps lambdas passed to Invoke so that code touching controls runs on the form's thread
    ''' while a capture event is being handled.
    ''' </summary>
    Public Delegate Sub FunctionCall()

    Private Sub Frm_Operations_Attendance_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection() ' database connection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0) 'database connection string

        'get the operation day from the setting table in the database.
        T_Operation_Day.Text = Frm_Main.Operation_Day
        ' Drops a midnight time text from the day value, leaving the date part with a trailing
        ' space; this trimmed text is what the count query and Load_Status compare against.
        T_Operation_Day.Text = Replace(T_Operation_Day.Text, "12:00:00 AM", "")
        'display the different warehouse of the user.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse selector is shown only when Inventory_Warehouses is "1".
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The selector is locked only when general warehouse updates are "OFF" and
        ' Dynamic_Warehouse is not 1; either setting alone unlocks it.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Binding a DataSource selects its first item, so the default warehouse text is set again
        ' after binding.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' Check the table is empty using selection query command to the database.
        sql = "Select count(*) from Attendance_Log where Operation_Day =@Operation_Day "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = T_Operation_Day.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' The count is read by Fill below; ExecuteNonQuery runs the same select once more without
        ' using its result.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' A count of zero means no row exists for this day yet, so the first opening of the form
        ' on a new day seeds one row per active user.
        If dt.Rows(0).ItemArray(0) = 0 Then ' if the table is empty then insert all the users according to warehouse.
            ' Only users whose delete_Flag is '0' are seeded.
            sql = "Select ID,User_Name from users where delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            ' One timestamp, formatted by the current culture, is shared by all seeded rows.
            Dim Today_stamp As String = Now
            Dim i As Integer = 0
            Do ' In this Loops all the users will be inserted in the newly created O_Day with Status N/A which means that no check in and check out dates yet.
                sql = "Insert into Attendance_Log (Warehouse,Operation_Day,U_ID,Status,Modified_By,Entry_Date)  values (@Warehouse,@Operation_Day,@U_ID,@Status,@Modified_By,@Entry_Date) "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                ' Every seeded row takes the warehouse currently shown in the selector.
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = dt1.Rows(i).ItemArray(0)
                cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "N/A"
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = Today_stamp
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i += 1
            Loop Until i = dt1.Rows.Count
        End If
        ' Exactly one identification control is shown per mode; any other Attendance_Type value
        ' leaves the controls as the designer set them.
        If Frm_Main.Attendance_Type = "Code" Then ' in case of code only display the code textbox 
            B_Finger_Print.Visible = False
            L_Finger_Print.Visible = False
            T_User_Code.Visible = True
            L_User_Code.Visible = True
            BP_Face.Visible = False
        ElseIf Frm_Main.Attendance_Type = "Finger Print" Then ' in case of finger print only display the finger print button
            B_Finger_Print.Visible = True
            L_Finger_Print.Visible = True
            T_User_Code.Visible = False
            L_User_Code.Visible = False
            BP_Face.Visible = False
        ElseIf Frm_Main.Attendance_Type = "Face Recognition" Then
            B_Finger_Print.Visible = False
            L_Finger_Print.Visible = False
            T_User_Code.Visible = False
            L_User_Code.Visible = False
            BP_Face.Visible = True
            ' Face mode opens the matching form at once, without a click.
            B_Face_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Each click rebuilds the capture objects and starts listening; samples then arrive at
    ''' OnComplete.
    ''' </summary>
    Private Sub B_Finger_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Finger_Print.Click
        L_Finger_Print.Visible = True
        Init()
        Start_Capture()
    End Sub
    Private Sub Init()
        '' Finger Print init ... Begin ...
        Try
            ' The previous capturer is stopped before it is replaced, so an old capture does not
            ' keep running alongside the new one.
            Stop_Capture()
            Capturer = New DPFP.Capture.Capture                      ' Create a capture operation.
            Enroller = New DPFP.Processing.Enrollment                         ' Create an enrollment.
            Verificator = New DPFP.Verification.Verification                  ' Create a verification engine.

            ' Registering Me is what routes reader events to OnComplete and the other handlers.
            If Not Capturer Is Nothing Then Capturer.EventHandler = Me 'Generate events only When data becomes available
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub Start_Capture()
        Try
            If Not Capturer Is Nothing Then Capturer.StartCapture()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub Stop_Capture()
        Try
            If Not Capturer Is Nothing Then Capturer.StopCapture()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub DrawPicture(ByVal bitmap As Bitmap)
        ' The bitmap is scaled to the picture box size, not cropped.
        PictureBox1.Image = New Bitmap(bitmap, PictureBox1.Size) ' fit the image into the picture box
    End Sub
    Protected Function ConvertSampleToBitmap(ByVal Sample As DPFP.Sample) As Bitmap
        Dim Convertor As New DPFP.Capture.SampleConversion()   ' Create a sample convertor.
        Dim Bitmap As Bitmap = Nothing
        ' ConvertToPicture fills Bitmap through its ByRef argument.
        Convertor.ConvertToPicture(Sample, Bitmap)
        Return Bitmap
    End Function
    ''' <summary>
    ''' Draws the sample, then matches its features against the stored template of each active user,
    ''' in query order, stopping at the first verified match; a sample whose quality is not Good
    ''' yields no features and is dropped without a message.
    ''' </summary>
    Private Sub Process_Login(ByVal Sample As DPFP.Sample)
        ' Invoke is needed because this runs from the reader's event, and DrawPicture sets a
        ' control's image.
        Invoke(New FunctionCall(Sub() DrawPicture(ConvertSampleToBitmap(Sample))))
        Dim features As DPFP.FeatureSet = ExtractFeatures(Sample, DPFP.Processing.DataPurpose.Verification)

        If (Not features Is Nothing) Then
            Dim result As DPFP.Verification.Verification.Result = New DPFP.Verification.Verification.Result()
            'Read the database for matching
            Dim fpSql As String = "select ThumbImp, User_name,ID,Image_File_Directory from users where delete_Flag='0' ;"
            Dim fpCon As New SqlConnection(ConfigurationManager.AppSettings.Get(0))
            Dim fpCmd As New SqlCommand(fpSql, fpCon)

            fpCon.Open()
            Dim da1 As SqlDataReader = fpCmd.ExecuteReader
            If da1.HasRows Then
                While da1.Read
                    ' Users with a NULL template are skipped.
                    If Not da1.IsDBNull(0) Then
                        Dim tempTemplate As New DPFP.Template(da1.GetStream(0))
                        Verificator.Verify(features, tempTemplate, result)
                        If result.Verified Then
                            Dim DeviceLabelset As FunctionCall = Sub()
                                                                     L_Welcome.Text = ("Welcome " & da1.GetString(1))
                                                                     L_Welcome.Visible = True
                                                                     Dim NB As Integer = Convert.ToInt32(da1.GetDecimal(2))
                                                                     ' The decimal ID is stored in U_ID as its string
                                                                     ' form.
                                                                     U_ID = da1.GetDecimal(2)

                                                                     Try
                                                                         ' Column 3 holds a file path; any failure to load
                                                                         ' it, including NULL or a missing file, falls back
                                                                         ' to the fixed Empty.jpg picture.
                                                                         PB_Gallery1.BackgroundImage = Image.FromFile((da1.GetString(3)))
                                                                         PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
                                                                     Catch
                                                                         PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                                                                         PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
                                                                     End Try
                                                                     ' The reader's connection is closed here, since the
                                                                     ' scan ends with this match. Load_Status uses the
                                                                     ' form's own connection.
                                                                     fpCon.Close()
                                                                     Load_Status()
                                                                 End Sub

                            ' Invoke waits until the lambda finishes, so da1 is still on the
                            ' matching row when the lambda reads columns 1 to 3.
                            Invoke(DeviceLabelset)
                            Exit Sub
                        End If
                    End If
                End While
            Else
                ' No rows at all means no active users; execution then falls through, so "Finger
                ' Print not found." is shown as well.
                Cls_Other_Functions.LocalizedMsgBox("No rows found.")
                fpCon.Close()
            End If
            ' Reached when the loop ends without a verified match.
            da1.Close()
            Cls_Other_Functions.LocalizedMsgBox("Finger Print not found.")
            fpCon.Close()

        End If
    End Sub
    ''' <summary>
    ''' Each complete sample starts a full template scan.
    ''' </summary>
    Public Sub OnComplete(ByVal Capture As Object, ByVal ReaderSerialNumber As String, ByVal Sample As DPFP.Sample) Implements DPFP.Capture.EventHandler.OnComplete
        Process_Login(Sample)
    End Sub
    ''' <summary>
    ''' Rows are ordered by id descending, so row 0 is the latest, e.g. rows 10 "Check Out" and 14
    ''' "Check In" give A_ID 14 and enable only check out.
    ''' </summary>
    Public Sub Load_Status()
        sql = "Select ID,Status from Attendance_Log where Operation_Day =@Operation_Day and U_ID=@U_ID order by id desc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = T_Operation_Day.Text
        ' A missing U_ID is sent as an empty string.
        cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = If(U_ID, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt6 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt6)
        con.Close() ' The status is determined according to the max id. 
        If dt6.Rows.Count = 0 Then

            ' "0" marks "no row today", which B_Check_In_Click turns into an insert.
            A_ID = "0"
            P_Check.Visible = True
            B_Check_In.Enabled = True
            B_Check_Out.Enabled = False
        Else
            A_ID = dt6.Rows(0).ItemArray(0)
            Status = dt6.Rows(0).ItemArray(1)
            ' A status other than the three handled leaves both buttons as they were, though the
            ' panel is still shown.
            If Status = "N/A" Then
                B_Check_In.Enabled = True
                B_Check_Out.Enabled = False
            ElseIf Status = "Check In" Then

                B_Check_In.Enabled = False
                B_Check_Out.Enabled = True
            ElseIf Status = "Check Out" Then
                B_Check_In.Enabled = True
                B_Check_Out.Enabled = False
            End If
            P_Check.Visible = True
        End If
        ' Clears the code box for the next user.
        T_User_Code.Clear()

    End Sub
    Private Function ExtractFeatures(ByVal Sample As DPFP.Sample, ByVal Purpose As DPFP.Processing.DataPurpose) As DPFP.FeatureSet
        Dim Extractor As New DPFP.Processing.FeatureExtraction() ' Create a feature extractor
        ' feedback is set by CreateFeatureSet; only Good returns features, any other quality
        ' returns Nothing.
        Dim feedback As DPFP.Capture.CaptureFeedback = DPFP.Capture.CaptureFeedback.None
        Dim features As New DPFP.FeatureSet()
        Extractor.CreateFeatureSet(Sample, Purpose, feedback, features)
        If (feedback = DPFP.Capture.CaptureFeedback.Good) Then
            Return features
        Else
            Return Nothing
        End If
    End Function

    Private Sub B_Check_In_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Check_In.Click
        ' An empty A_ID means no user has been identified yet, so the click is ignored.
        If A_ID <> "" Then
            Dim Today_stamp As String = Now
            ' After a check out, a further check in starts a new row, giving the day a second
            ' in/out pair. A user with no row for the day also gets a new row. Otherwise the
            ' latest row is updated in place.
            If Status = "Check Out" OrElse A_ID = "0" Then
                sql = "Insert into Attendance_Log (Warehouse,Operation_Day,U_ID,Status,Modified_By,Entry_Date,Check_In_Date)  values (@Warehouse,@Operation_Day,@U_ID,@Status,@Modified_By,@Entry_Date,@Check_In_Date) "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
                cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Check In"
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = Today_stamp
                cmd.Parameters.Add("@Check_In_Date", SqlDbType.VarChar).Value = Today_stamp

            Else
                ' Used when the latest row is "N/A" or "Check In": that row takes the new check-in
                ' time in place.
                sql = "Update Attendance_Log set Warehouse=@Warehouse,Status=@Status ,Modified_By=@Modified_By,Check_In_Date=@Check_In_Date where ID=@ID " ' Update the attendance log for the certain user. only when the user doesn't check out.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = A_ID
                cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Check In"
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = Today_stamp
                cmd.Parameters.Add("@Check_In_Date", SqlDbType.VarChar).Value = Today_stamp

            End If
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            B_Check_In.Enabled = False
            B_Check_Out.Enabled = True
            If Frm_Main.User_Profile = "Admin" Then
                P_Check.Enabled = True
            Else
                P_Check.Enabled = False
            End If
            ' Closing runs FormClosing, which stops the reader.
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Always updates the latest row found by Load_Status, stamping Check_Out_Date; this button is
    ''' enabled only when that row's status is "Check In".
    ''' </summary>
    Private Sub B_Check_Out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Check_Out.Click
        If A_ID <> "" Then
            Dim Today_stamp As String = Now
            sql = "Update Attendance_Log set Warehouse=@Warehouse,Status=@Status ,Modified_By=@Modified_By,Check_Out_Date=@Check_Out_Date where ID=@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = A_ID
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Check Out"
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = Today_stamp
            cmd.Parameters.Add("@Check_Out_Date", SqlDbType.VarChar).Value = Today_stamp
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            B_Check_In.Enabled = False
            B_Check_Out.Enabled = True
            If Frm_Main.User_Profile = "Admin" Then
                P_Check.Enabled = True
            Else
                P_Check.Enabled = False
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The capture interface requires these handlers; only OnComplete does any work.
    ''' </summary>
    Public Sub OnFingerGone(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnFingerGone
    End Sub
    Public Sub OnFingerTouch(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnFingerTouch
    End Sub
    Public Sub OnReaderConnect(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnReaderConnect
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Public Sub OnReaderDisconnect(ByVal Capture As Object, ByVal ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnReaderDisconnect
    End Sub

    Private Sub T_User_Code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_User_Code.TextChanged
    End Sub
    ''' <summary>
    ''' Looks up an active user by the typed code; any failure, including a code with no match,
    ''' where Rows(0) throws, shows "Invalid code" and returns without calling Load_Status.
    ''' </summary>
    Public Sub Check_User()
        Try
            sql = "Select ID,User_Name,Image_DB from users where delete_Flag='0' and code=@Code "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = T_User_Code.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            U_ID = dt.Rows(0).ItemArray(0).ToString.Trim
            ' Only the "WELCOME " prefix is uppercased; the name is kept as stored, apart from
            ' trimming.
            L_Welcome.Text = "Welcome ".ToUpper & dt.Rows(0).ItemArray(1).ToString.Trim
            L_Welcome.Visible = True
            Try
                ' A NULL or unreadable Image_DB value clears the picture instead of failing the
                ' lookup.
                Dim mstream As New System.IO.MemoryStream(CType(dt.Rows(0)("Image_DB"), Byte()))
                PB_Gallery1.BackgroundImage = Image.FromStream(mstream)
                mstream.Dispose()

            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        Catch
            Cls_Other_Functions.LocalizedMsgBox("Invalid code")
            Exit Sub
        End Try
        Load_Status()
    End Sub

    ''' <summary>
    ''' Sets Reference to "Attendance" before showing the face form; Show is modeless, so this form
    ''' stays open behind it.
    ''' </summary>
    Private Sub B_Face_Click(sender As Object, e As EventArgs) Handles BP_Face.Click
        Frm_FaceMatching.Reference = "Attendance"
        Frm_FaceMatching.Show()
    End Sub

    Public Sub OnSampleQuality(ByVal Capture As Object, ByVal ReaderSerialNumber As String, ByVal CaptureFeedback As DPFP.Capture.CaptureFeedback) Implements DPFP.Capture.EventHandler.OnSampleQuality
    End Sub

    ''' <summary>
    ''' Stopping the reader here means no more samples reach a form that is closing.
    ''' </summary>
    Private Sub Frm_Operations_Attendance_Log_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Stop_Capture()
    End Sub

    Private Sub T_User_Code_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_User_Code.KeyPress
        ' Character 39 is the apostrophe, which is swallowed so it never reaches the code box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter submits the code, because Keys.Enter has the same value, 13, as the carriage
        ' return character.
        If Asc(e.KeyChar) = Keys.Enter Then Check_User()
    End Sub
End Class
