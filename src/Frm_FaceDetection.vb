' Enrolls one face image into the Image_Data table. On load the form activates and initializes the
' FSDK library and, for the "Users" reference, copies the picture from the new-user form. It then
' finds the face, crops a square around it, and reads the eye points and face template. Finally it
' writes a row keyed by Reference and R_ID, inserting when no row matches and updating otherwise.
' The caller sets Reference and R_ID before showing the form, and the form closes itself after
' this single pass.
Imports Luxand
Imports System.IO
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_FaceDetection
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' The connection string is the first entry in appSettings, read by index rather than by key.
    ''' </summary>
    Public connection As String = ConfigurationManager.AppSettings.Get(0)
    ''' <summary>
    ''' Reference and R_ID together identify the Image_Data row, both when counting existing rows
    ''' and in the update's WHERE clause.
    ''' </summary>
    Public Reference, R_ID As String
    Dim Template() As Byte
    Dim FacePosition As FSDK.TFacePosition
    Dim FacialFeatures() As FSDK.TPoint
    Dim imagefilename As String
    Dim imagee As FSDK.CImage
    Dim faceImage As FSDK.CImage

    Dim framesavedcurrent As String
    Public Event FrameSaved(ByVal capImage As Bitmap, ByVal imgPath As String)

    Private Sub Frm_FaceDetection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        If FSDK.ActivateLibrary("YOUR_FACESDK_LICENSE_KEY") <> FSDK.FSDKE_OK Then
            MessageBox.Show("Please run the License Key Wizard (Start - Luxand - FaceSDK - License Key Wizard)", "Error activating FaceSDK")
            Me.Close()
        Else
            FSDK.InitializeLibrary()
        End If
        ' For any other Reference, PictureBox1 must already hold a background image, because the
        ' enrollment below reads only BackgroundImage.
        If Reference = "Users" Then
            Me.PictureBox1.BackgroundImage = Frm_New_User.PB_Gallery1.BackgroundImage
            Me.PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

        End If
        ' Enrollment runs synchronously inside Load, so the form acts as a one-shot worker and
        ' closes as soon as the save attempt ends.
        getimageandsave()
        Me.Close()
    End Sub
    Sub getimageandsave()
        Try

            FacePosition = New FSDK.TFacePosition
            ' Presizing keeps two eye points and a full-length template buffer in place, so the
            ' Eye1 and Eye2 parameters can still read indexes 0 and 1 if eye detection
            ' throws.
            ReDim FacialFeatures(1)
            ReDim Template(FSDK.TemplateSize - 1)
            imagee = New FSDK.CImage(PictureBox1.BackgroundImage)

            FacePosition = imagee.DetectFace()
            ' A width of zero is how a failed detection shows up here, and enrollment stops before
            ' anything is written.
            If FacePosition.w = 0 Then
                MessageBox.Show("No faces found", "Enrollment error")
                Exit Sub
            End If

            ' detect face features (eyes)
            faceImage = imagee.CopyRect(FacePosition.xc - Math.Round(FacePosition.w * 0.5), FacePosition.yc - Math.Round(FacePosition.w * 0.5), FacePosition.xc + Math.Round(FacePosition.w * 0.5), FacePosition.yc + Math.Round(FacePosition.w * 0.5))

            Try
                ' A failure here only shows a message; the save still happens with whatever values
                ' the presized eye array holds.
                FacialFeatures = imagee.DetectEyesInRegion(FacePosition)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error detecting eyes.")
            End Try

            ' get template
            Try
                ' Unlike eye detection, a template failure aborts, so no row is saved without a
                ' template.
                Template = imagee.GetFaceTemplateInRegion(FacePosition)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error retrieving face template.")
                Exit Sub
            End Try
            ' savetodb takes all of its data from the fields set above: imagee, faceImage,
            ' FacePosition, FacialFeatures and Template.
            savetodb()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Enrollment error")
        End Try
    End Sub

    Sub savetodb()

        Dim im As Image = Nothing
        Dim faceImageimage As Image = Nothing
        Dim ms As New MemoryStream
        Dim msimage As New MemoryStream
        im = imagee.ToCLRImage
        faceImageimage = faceImage.ToCLRImage

        ' Both the whole picture and the face crop are re-encoded as JPEG, so the stored bytes are
        ' not the original file's bytes.
        im.Save(ms, Imaging.ImageFormat.Jpeg)
        faceImageimage.Save(msimage, Imaging.ImageFormat.Jpeg)
        ' VB array bounds are upper indexes, so Length - 1 sizes each array to exactly the
        ' stream's byte count.
        Dim data1(ms.Length - 1) As Byte
        Dim data2(msimage.Length - 1) As Byte
        ms.Position = 0
        ms.Read(data1, 0, data1.Length)
        msimage.Position = 0
        msimage.Read(data2, 0, data2.Length)
        Dim success As Boolean
        Dim conn As New SqlConnection
        conn.ConnectionString = connection
        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' The count of matching rows chooses between INSERT and UPDATE. Null keys are counted as
        ' empty strings here.
        sql = "Select Count(*) from Image_Data where R_ID=@R_ID and Reference=@Reference "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@R_ID", If(R_ID, ""))
        cmd.Parameters.AddWithValue("@Reference", If(Reference, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Using saveCmd As New SqlCommand()
            With saveCmd
                ' Only a count of exactly "0" leads to an insert; any other count updates every
                ' matching row.
                If dt.Rows(0).ItemArray(0).ToString.Trim = "0" Then
                    .CommandText = "INSERT INTO image_data(Reference, R_ID, Entry_Date, Modified_By, Delete_Flag, FacePositionXc, FacePositionYc, FacePositionW, FacePositionAngle, Eye1X, Eye1Y, Eye2X, Eye2Y, Template, Image, FaceImage) " &
            " values(@Reference, @R_ID, @Entry_Date, @Modified_By, @Delete_Flag, @FacePositionXc, @FacePositionYc, @FacePositionW, @FacePositionAngle, @Eye1X, @Eye1Y, @Eye2X, @Eye2Y, @Template, @Image, @FaceImage)"
                Else
                    ' Entry_Date and Delete_Flag are written only on insert, so an update keeps
                    ' the original entry date and flag.
                    .CommandText = "Update image_data set Modified_By=@Modified_By,
            FacePositionXc=@FacePositionXc, FacePositionYc=@FacePositionYc, FacePositionW=@FacePositionW, FacePositionAngle=@FacePositionAngle, 
            Eye1X=@Eye1X, Eye1Y=@Eye1Y, Eye2X=@Eye2X, Eye2Y=@Eye2Y, Template=@Template, Image=@Image, FaceImage=@FaceImage
                Where R_ID=@R_ID and Reference=@Reference "
                End If
                .Connection = conn
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@Reference", Reference)
                .Parameters.AddWithValue("@R_ID", R_ID)
                ' The entry date is stored as text formatted by the current culture, not as a
                ' typed date.
                .Parameters.AddWithValue("@Entry_Date", CStr(Now))
                ' Modified_By comes from the user name typed on the login form, converted to upper
                ' case.
                .Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                .Parameters.AddWithValue("@Delete_Flag", "0")
                .Parameters.AddWithValue("@FacePositionXc", FacePosition.xc)
                .Parameters.AddWithValue("@FacePositionYc", FacePosition.yc)
                .Parameters.AddWithValue("@FacePositionW", FacePosition.w)
                .Parameters.AddWithValue("@FacePositionAngle", FacePosition.angle)
                .Parameters.AddWithValue("@Eye1X", FacialFeatures(0).x)
                .Parameters.AddWithValue("@Eye1Y", FacialFeatures(0).y)
                .Parameters.AddWithValue("@Eye2X", FacialFeatures(1).x)
                .Parameters.AddWithValue("@Eye2Y", FacialFeatures(1).y)
                .Parameters.AddWithValue("@Template", Template)
                .Parameters.AddWithValue("@Image", data1)
                .Parameters.AddWithValue("@FaceImage", data2)
            End With
            ' Only SqlException is caught here, and the local success flag is not returned to the
            ' caller.
            Try
                conn.Open()
                saveCmd.ExecuteNonQuery()
                success = True
                LocalizedMsgBox(imagefilename + " has been captured successfully")
            Catch ex As SqlException
                LocalizedMsgBox(ex.Message.ToString)
                success = False
            Finally
                conn.Close()
                im.Dispose()
                faceImageimage.Dispose()
            End Try
        End Using
    End Sub
End Class
