Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text
Public Class Frm_Operations_Search_By_Image

    Dim pythonScript As String = "C:\Backoffice\compare_images.py"
    Dim folderPath As String = "C:\Backoffice\Images" ' Path where stored images are kept

    Public uploadedImagePath As String ' Store the uploaded image path

    ' Upload image from computer and display it in PictureBox
    Private Sub BP_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "Image Files|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        openFileDialog.Title = "Select an Image"

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            ' Load the uploaded image into the PictureBox
            Dim previousImage As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Image.FromStream(New MemoryStream(File.ReadAllBytes(openFileDialog.FileName)))
            If previousImage IsNot Nothing Then previousImage.Dispose()

            ' Store the uploaded image path
            uploadedImagePath = openFileDialog.FileName
        End If
    End Sub

    ' Trigger Python script when the "Match Item" button is clicked
    Private Sub B_Capture_Click(sender As Object, e As EventArgs) Handles B_Capture.Click
        If PB_Gallery1.BackgroundImage Is Nothing Then
            MessageBox.Show("Please upload or capture an image first.")
            Return
        End If

        ' Save the image temporarily
        uploadedImagePath = Path.Combine(Path.GetTempPath(), "TempImage.jpg")
        ' Uploaded and camera images both go to the same temp file, overwritten on each match.
        ' Save with no format keeps the image's own format despite the .jpg name.
        PB_Gallery1.BackgroundImage.Save(uploadedImagePath)

        ' Run the Python script
        Dim startInfo As New ProcessStartInfo()
        ' The interpreter is found through the PATH.
        startInfo.FileName = "python"
        startInfo.Arguments = $"""{pythonScript}"" ""{uploadedImagePath}"" ""{folderPath}"""
        startInfo.RedirectStandardOutput = True
        startInfo.RedirectStandardError = True
        startInfo.UseShellExecute = False
        startInfo.CreateNoWindow = True
        startInfo.StandardOutputEncoding = Encoding.UTF8
        startInfo.StandardErrorEncoding = Encoding.UTF8

        Using process As New Process()
        process.StartInfo = startInfo

        process.Start()

        ' The error stream is read in the background while standard output is read to the end, so that
        ' neither redirected pipe can fill and block the script before WaitForExit.
        Dim errorTask As Task(Of String) = process.StandardError.ReadToEndAsync()
        Dim output As String = process.StandardOutput.ReadToEnd()
        Dim errorOutput As String = errorTask.Result
        process.WaitForExit()

        If process.ExitCode <> 0 Then
            MessageBox.Show($"The image matching script failed (exit code {process.ExitCode}).{Environment.NewLine}{errorOutput}")
            Return
        End If

        ' Display results in DataGridView
        DisplayPythonResults(output)
        End Using
    End Sub

    ' Display Python script results in DataGridView
    Private Sub DisplayPythonResults(output As String)
        ' Clear existing rows in DataGridView
        DG_Result.Rows.Clear()

        ' Clear existing columns in DataGridView
        DG_Result.Columns.Clear()

        ' Add columns to DataGridView
        DG_Result.Columns.Add("ImagePath", "Image Path")
        DG_Result.Columns.Add("Similarity", "Similarity (%)")

        ' Split the output into lines and process each line
        Dim lines() As String = output.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

        For Each line As String In lines
            ' A path containing a comma splits into more than two parts, so that line is skipped.
            Dim data() As String = line.Split(",")

            If data.Length = 2 Then ' Ensure there are exactly 2 elements
                ' Convert the similarity value to percentage
                Dim similarityValue As Double
                If Not Double.TryParse(data(1).Trim(), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, similarityValue) Then Continue For
                Dim similarityPercentage As String = CStr(similarityValue * 100)

                ' Check if the similarity percentage is numeric before adding
                If IsNumeric(similarityPercentage) Then
                    DG_Result.Rows.Add(data(0), similarityPercentage)
                End If
            End If
        Next
    End Sub


    ' Capture image using camera and display it in PictureBox
    Private Sub BP_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Search Image"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub Frm_Operations_Search_By_Image_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
