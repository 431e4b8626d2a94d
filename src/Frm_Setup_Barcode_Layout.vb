' Edits one label layout: tag width, height and gap, X, Y and size for six text lines, and X and Y
' for a barcode and a QR code. Load reads the Barcode_Template table into the textboxes, and Save
' writes the textbox text back with a parameterised UPDATE. The connection is stored in a
' form-level field, which Load creates and Save reuses, so Load must run before Save. The UPDATE
' has no WHERE clause, so every row in the table receives the same values.
Imports System.Data.SqlClient
Public Class Frm_Setup_Barcode_Layout
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler and reused by B_Save_Click; it is opened and closed around each
    ''' database call rather than kept open.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Private Sub Frm_Setup_Barcode_Layout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language and shared layout settings are applied before any database work, so they take
        ' effect even if the query below fails.
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' Get(0) picks the first appSettings entry by position, not by key, so the order of
        ' entries in the config file decides which connection string is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        sql = " Select Tag_Width, Tag_Height, Tag_Gap, 
Line1_X, Line1_Y, Line1_Size, Line2_X, Line2_Y, Line2_Size, 
Line3_X, Line3_Y, Line3_Size, Line4_X, Line4_Y, Line4_Size, Line5_X, 
Line5_Y, Line5_Size, Line6_X, Line6_Y, Line6_Size, Barcode_X, 
                  Barcode_Y, QRCode_X, QRCode_Y
FROM     Barcode_Template"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        ' These steps run outside the Try, so a connection or query failure is not reported by the
        ' message box below.
        con.Open()
        ' The SELECT is run here and its result is discarded; Fill then runs the same query again
        ' to load Dt. Because the connection is already open, Fill leaves it open, and the Close
        ' below ends it.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        Try


            ' Only the first row is read. If the table is empty, Rows(0) throws, the Catch
            ' shows the error, and the remaining boxes stay blank. A NULL column shows as an empty string.
            T_Tag_Width.Text = Dt.Rows(0).Item("Tag_Width").ToString
            T_Tag_Height.Text = Dt.Rows(0).Item("Tag_Height").ToString
            T_Tag_Gap.Text = Dt.Rows(0).Item("Tag_Gap").ToString
            T_L1_X.Text = Dt.Rows(0).Item("Line1_X").ToString
            T_L1_Y.Text = Dt.Rows(0).Item("Line1_Y").ToString
            T_L1_Size.Text = Dt.Rows(0).Item("Line1_Size").ToString
            T_L2_X.Text = Dt.Rows(0).Item("Line2_X").ToString
            T_L2_Y.Text = Dt.Rows(0).Item("Line2_Y").ToString
            T_L2_Size.Text = Dt.Rows(0).Item("Line2_Size").ToString
            T_L3_X.Text = Dt.Rows(0).Item("Line3_X").ToString
            T_L3_Y.Text = Dt.Rows(0).Item("Line3_Y").ToString
            T_L3_Size.Text = Dt.Rows(0).Item("Line3_Size").ToString
            T_L4_X.Text = Dt.Rows(0).Item("Line4_X").ToString
            T_L4_Y.Text = Dt.Rows(0).Item("Line4_Y").ToString
            T_L4_Size.Text = Dt.Rows(0).Item("Line4_Size").ToString
            T_L5_X.Text = Dt.Rows(0).Item("Line5_X").ToString
            T_L5_Y.Text = Dt.Rows(0).Item("Line5_Y").ToString
            T_L5_Size.Text = Dt.Rows(0).Item("Line5_Size").ToString
            T_L6_X.Text = Dt.Rows(0).Item("Line6_X").ToString
            T_L6_Y.Text = Dt.Rows(0).Item("Line6_Y").ToString
            T_L6_Size.Text = Dt.Rows(0).Item("Line6_Size").ToString
            T_Barcode_X.Text = Dt.Rows(0).Item("Barcode_X").ToString
            T_Barcode_Y.Text = Dt.Rows(0).Item("Barcode_Y").ToString
            T_QRcode_X.Text = Dt.Rows(0).Item("QRCode_X").ToString
            T_QRcode_Y.Text = Dt.Rows(0).Item("QRCode_Y").ToString
        Catch ex As Exception
            ' Reached when copying a value fails; textboxes filled before the failure keep their
            ' new values.
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        sql = " Update Barcode_Template
            Set
Tag_Width =@Tag_Width, Tag_Height=@Tag_Height, Tag_Gap=@Tag_Gap,
Line1_X=@Line1_X, Line1_Y=@Line1_Y, Line1_Size=@Line1_Size,
Line2_X=@Line2_X, Line2_Y=@Line2_Y, Line2_Size=@Line2_Size,
Line3_X=@Line3_X, Line3_Y=@Line3_Y, Line3_Size=@Line3_Size,
Line4_X=@Line4_X, Line4_Y=@Line4_Y, Line4_Size=@Line4_Size,
Line5_X=@Line5_X, Line5_Y=@Line5_Y, Line5_Size=@Line5_Size,
Line6_X=@Line6_X, Line6_Y=@Line6_Y, Line6_Size=@Line6_Size,
Barcode_X=@Barcode_X,Barcode_Y=@Barcode_Y, 
QRCode_X = @QRCode_X, QRCode_Y= @QRCode_Y
            "
        ' The command is built on the connection created in Load. Each AddWithValue name must
        ' match a placeholder in the SQL above, or ExecuteNonQuery fails.
        cmd = New SqlCommand(sql, con)
        ' Every value is sent as the raw textbox text into nvarchar(50) columns, so it is stored as
        ' typed; more than 50 characters makes ExecuteNonQuery throw, and the success message is not
        ' shown.
        cmd.Parameters.AddWithValue("@Tag_Width", T_Tag_Width.Text)
        cmd.Parameters.AddWithValue("@Tag_Height", T_Tag_Height.Text)
        cmd.Parameters.AddWithValue("@Tag_Gap", T_Tag_Gap.Text)
        cmd.Parameters.AddWithValue("@Line1_X", T_L1_X.Text)
        cmd.Parameters.AddWithValue("@Line1_Y", T_L1_Y.Text)
        cmd.Parameters.AddWithValue("@Line1_Size", T_L1_Size.Text)
        cmd.Parameters.AddWithValue("@Line2_X", T_L2_X.Text)
        cmd.Parameters.AddWithValue("@Line2_Y", T_L2_Y.Text)
        cmd.Parameters.AddWithValue("@Line2_Size", T_L2_Size.Text)
        cmd.Parameters.AddWithValue("@Line3_X", T_L3_X.Text)
        cmd.Parameters.AddWithValue("@Line3_Y", T_L3_Y.Text)
        cmd.Parameters.AddWithValue("@Line3_Size", T_L3_Size.Text)
        cmd.Parameters.AddWithValue("@Line4_X", T_L4_X.Text)
        cmd.Parameters.AddWithValue("@Line4_Y", T_L4_Y.Text)
        cmd.Parameters.AddWithValue("@Line4_Size", T_L4_Size.Text)
        cmd.Parameters.AddWithValue("@Line5_X", T_L5_X.Text)
        cmd.Parameters.AddWithValue("@Line5_Y", T_L5_Y.Text)
        cmd.Parameters.AddWithValue("@Line5_Size", T_L5_Size.Text)
        cmd.Parameters.AddWithValue("@Line6_X", T_L6_X.Text)
        cmd.Parameters.AddWithValue("@Line6_Y", T_L6_Y.Text)
        cmd.Parameters.AddWithValue("@Line6_Size", T_L6_Size.Text)
        cmd.Parameters.AddWithValue("@Barcode_X", T_Barcode_X.Text)
        cmd.Parameters.AddWithValue("@Barcode_Y", T_Barcode_Y.Text)
        cmd.Parameters.AddWithValue("@QRCode_X", T_QRcode_X.Text)
        cmd.Parameters.AddWithValue("@QRCode_Y", T_QRcode_Y.Text)
        ' SqlConnection.Open throws if the connection is already open. The Finally below makes
        ' sure it is closed again, so a later save can open it.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Shown only when ExecuteNonQuery returns. The affected row count is not checked, so the
        ' message also appears when the table has no rows and nothing was written.
        LocalizedMsgBox("Template Successfully Saved", MsgBoxStyle.Information, "")
    End Sub
End Class
