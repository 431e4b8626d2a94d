' Creates, reloads and prints a jewellery appraisal made of one Appraisal_Main header and its
' Appraisal_Details gem rows. The header holds the client, description, gold weight, price and an
' optional JPEG picture. On load the form fills its pick lists, then acts on Receiver: it either
' reads an existing appraisal by A_ID or creates a new one seeded from the gem rows of a remodel
' or manufacturing job. A_ID ties every step together: creating the header sets it, and the detail
' grid, soft delete, printing and the sales hand-off all key on it. All handlers share one
' SqlConnection and reuse the same sql, cmd and adp fields. The write handlers close the
' connection before reopening it, so a connection left open never blocks the next Open. Creating a
' header also writes a zero-movement Client_Statement line, and printing copies the data into
' Z_Certificate tables keyed by Frm_Main.Counter for the certificate forms to read.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Operations_Appraisal

    ''' <summary>
    ''' Shared by every method and overwritten on each query, so a value here is only meaningful
    ''' until the next database call.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Kept as a field so the upload handler reuses one dialog and its last folder between clicks.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog

    ''' <summary>
    ''' Public fields are read by the Load handler, so callers must set them before the form is
    ''' shown: A_ID for "revisit", and RM_ID and C_ID for "Remodel" or "Manufacturing".
    ''' </summary>
    Public RM_ID As String
    Public Receiver As String
    ''' <summary>
    ''' Inside this class the name Directory refers to this field and not to System.IO.Directory;
    ''' the upload handler stores the full selected path here.
    ''' </summary>
    Public Directory As String
    Public File_Name As String
    Public C_ID As String
    Public Mobile As String
    Public A_ID As String
    ''' <summary>
    ''' Holds the detail rows of the current appraisal and is refilled in place by Load_Details, so
    ''' Print_Appraisal always reads whatever the grid last showed.
    ''' </summary>
    Dim dsAppraisal As New DataTable
    ''' <summary>
    ''' Set by each handler that begins a transaction; it only points to the transaction of the most
    ''' recent handler.
    ''' </summary>
    Private transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' String flag: "0" means the last create, add, update or delete succeeded and "1" means it
    ''' failed or was rejected; callers such as the Save and Print handler read it right after
    ''' calling.
    ''' </summary>
    Private Transaction_Failed As String = "0"


    ''' <summary>
    ''' Runs once when the form opens, after the public fields above have been set.
    ''' </summary>
    Private Sub Frm_Operations_Appraisal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' activate the current language (english/arabic)
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry as the connection string, so the order of entries in
        ' the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Fills the pick lists first, so the values loaded below are set against populated combo
        ' boxes.
        Load_Drop_Down_list()
        ' Receiver picks the mode: "revisit" reopens an existing appraisal, while "Remodel" and
        ' "Manufacturing" create a new header at load time. Any other value leaves an empty form
        ' for manual entry.
        If Receiver = "revisit" Then
            sql = " Select  C_ID,  Appraisal_Details, Appraisal_Remarks, Weight_Gold, Image_DB,Price,Entry_Date from Appraisal_Main where id=@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = A_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' Row 0 is read without a count check, so the A_ID passed in must match an existing
            ' Appraisal_Main row.
            C_ID = dt.Rows(0)("C_ID").ToString
            T_Appraisal_Details.Text = dt.Rows(0)("Appraisal_Details").ToString
            CB_Appraisal_Remarks.Text = dt.Rows(0)("Appraisal_Remarks").ToString
            T_Weight_Gold.Text = dt.Rows(0)("Weight_Gold").ToString
            T_PRICE.Text = dt.Rows(0)("Price").ToString
            ' Formats the stored date with the current culture's short date pattern before handing
            ' it to the date picker.
            DTP_Appraisal_Date.Text = String.Format("{0:d}", dt.Rows(0)("Entry_Date"))
            ' A null Image_DB makes the Byte() cast throw, and the Catch then leaves the picture
            ' empty instead of failing the load.
            Try
                Dim MStream As New MemoryStream(CType(dt.Rows(0)("Image_DB"), Byte()))
                ' Image.FromStream needs its stream for the image's whole life, so a Bitmap copy
                ' is kept and the original image and the stream are released.
                Using Stored_Image As Image = Image.FromStream(MStream)
                    PB_Gallery1.BackgroundImage = New Drawing.Bitmap(Stored_Image)
                End Using
                MStream.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try

            ' The client's name, mobile and address are read separately because Appraisal_Main
            ' stores only C_ID.
            sql = "Select Name, Mobile, Address,  Town, State, PostCode
                from Clients where ID =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = C_ID
            adp = New SqlDataAdapter(cmd)
            Dim dr As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dr)
            con.Close()
            T_Name.Text = dr.Rows(0)("Name").ToString()
            Mobile = dr.Rows(0)("Mobile").ToString()
            T_Address.Text = dr.Rows(0)("Address").ToString()
            ' Town, State and PostCode are each added on a new line only when not blank; for
            ' example Address "A", Town "T", a blank State and PostCode "P" give three lines: A,
            ' T, P.
            If dr.Rows(0)("Town").ToString.Trim <> "" Then
                T_Address.Text += vbCrLf & dr.Rows(0)("Town").ToString.Trim
            End If
            If dr.Rows(0)("State").ToString.Trim <> "" Then
                T_Address.Text += vbCrLf & dr.Rows(0)("State").ToString.Trim
            End If
            If dr.Rows(0)("PostCode").ToString.Trim <> "" Then
                T_Address.Text += vbCrLf & dr.Rows(0)("PostCode").ToString.Trim
            End If
            ' The caption marks the appraisal as existing, so B_Create_Appraisal_Click takes its
            ' update branch for this A_ID.
            B_Create_Appraisal.Text = "UPDATE DETAILS"

        ElseIf Receiver = "Remodel" Then
            ' With no RM_ID nothing is created and the form stays empty.
            If RM_ID <> "" Then
                B_Create_Appraisal.Text = "UPDATE DETAILS"
                ' Inserts the header straight away using the form's current values, which are
                ' mostly the defaults at load time, and returns the new identity in the same
                ' batch.
                sql = "Insert into Appraisal_Main ( Entry_Date,Last_Modified, Modified_By, C_ID, Appraisal_Details, 
                    Appraisal_Remarks, Weight_Gold,Price)
                    Values  ( @Entry_Date, @Last_Modified,@Modified_By, @C_ID, @Appraisal_Details, @Appraisal_Remarks, 
                            @Weight_Gold,@Price) 
                ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Appraisal_Date.Text
                cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = CB_Appraisal_Remarks.Text
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_PRICE.Text
                con.Open()
                ' SCOPE_IDENTITY comes back as a numeric value that is converted implicitly into
                ' the string A_ID; for example 42 becomes "42".
                A_ID = cmd.ExecuteScalar()
                con.Close()
                '
                sql = "Select Account_Balance from Clients where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = C_ID
                adp = New SqlDataAdapter(cmd)
                Dim x As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(x)
                con.Close()
                Dim Balance_before As String = x.Rows(0)("Account_Balance")
                ' Writes a valuation line with zero debit and zero credit, where the before and
                ' after balances are both the balance just read, linked to the appraisal through
                ' R_ID.
                sql = " Insert Into Client_Statement ( Entry_date,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Entry_date,N'0','0',@Balance_Before,@Balance_Before,'Valuation',@C_ID,@R_ID,'5')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_before
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = A_ID
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' A picture can only be present here if one was set before the form loaded;
                ' otherwise this step is skipped.
                If PB_Gallery1.BackgroundImage IsNot Nothing Then
                    sql = " Update Appraisal_Main set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                    Dim MS1 As New IO.MemoryStream

                    Dim I1 As New Drawing.Bitmap(PB_Gallery1.BackgroundImage)
                    Dim CompressedImage As Image
                    ' A Compress_Images value of "1" selects the compressing resize; any other
                    ' value uses the plain resize with the same scale argument.
                    If Frm_Main.Compress_Images <> "1" Then
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImage(I1, 1.0)
                    Else
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(I1, 1.0, 500)
                    End If
                    CompressedImage.Save(MS1, System.Drawing.Imaging.ImageFormat.Jpeg)
                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = A_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS1.ToArray()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If
                ' Copies the job's gem rows that are not deleted and are typed 'Gems' into this
                ' appraisal.
                sql = " Select  Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight
                From Remodel_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Gems'
                "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = RM_ID
                adp = New SqlDataAdapter(cmd)
                Dim ds As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds)
                con.Close()

                ' Each row is pushed through the form's own entry fields and B_Add_Click, so it is
                ' stored exactly as a manual add would store it, including the detail reload and
                ' the field clearing after each insert.
                Dim k As Integer = 0
                If ds.Rows.Count > 0 Then
                    Do
                        ' Values are assigned straight from the row, so these columns are expected
                        ' to be non-null.
                        T_Carat.Text = ds.Rows(k)("Carat")
                        CB_Cut.Text = ds.Rows(k)("Cut")
                        CB_Clarity.Text = ds.Rows(k)("Clarity")
                        CB_Color.Text = ds.Rows(k)("Color")
                        T_Stones_Count.Text = ds.Rows(k)("Stones")
                        CB_Stone_Name.Text = ds.Rows(k)("Stone_Type")
                        T_Dimensions.Text = ds.Rows(k)("Dimensions")
                        T_Certificate_Number.Text = ds.Rows(k)("Certificate_Number")
                        ' Only a trimmed "1" ticks the approximate-weight box; every other value
                        ' clears it.
                        If ds.Rows(k)("Approximate_Weight").trim = "1" Then
                            CB_Approximate_Weight.Checked = True
                        Else
                            CB_Approximate_Weight.Checked = False
                        End If
                        ' Needs A_ID already set by the insert above, because B_Add_Click stores
                        ' it on each detail row.
                        B_Add_Click(Nothing, Nothing)
                        k = k + 1
                    Loop Until k = ds.Rows.Count
                End If
            End If
        ElseIf Receiver = "Manufacturing" Then
            ' Same sequence as the Remodel branch, except that the gem rows come from
            ' Manufacturing_Details.
            If RM_ID <> "" Then
                B_Create_Appraisal.Text = "UPDATE DETAILS"
                ' Creates the header before any gem rows are copied, so the B_Add_Click calls
                ' below have an A_ID to attach to.
                sql = "Insert into Appraisal_Main ( Entry_Date,Last_Modified, Modified_By, C_ID, Appraisal_Details, 
                    Appraisal_Remarks, Weight_Gold,Price)
                    Values  ( @Entry_Date, @Last_Modified,@Modified_By, @C_ID, @Appraisal_Details, @Appraisal_Remarks, 
                            @Weight_Gold,@Price) 
                ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Appraisal_Date.Text
                cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = CB_Appraisal_Remarks.Text
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_PRICE.Text
                con.Open()
                A_ID = cmd.ExecuteScalar()
                con.Close()
                '
                sql = "Select Account_Balance from Clients where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = C_ID
                adp = New SqlDataAdapter(cmd)
                Dim x As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(x)
                con.Close()
                Dim Balance_before As String = x.Rows(0)("Account_Balance")
                sql = " Insert Into Client_Statement ( Entry_date,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Entry_date,N'0','0',@Balance_Before,@Balance_Before,'Valuation',@C_ID,@R_ID,'5')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_before
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = A_ID
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                If PB_Gallery1.BackgroundImage IsNot Nothing Then
                    sql = " Update Appraisal_Main set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                    Dim MS1 As New IO.MemoryStream

                    Dim I1 As New Drawing.Bitmap(PB_Gallery1.BackgroundImage)
                    Dim CompressedImage As Image
                    If Frm_Main.Compress_Images <> "1" Then
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImage(I1, 1.0)
                    Else
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(I1, 1.0, 500)
                    End If
                    CompressedImage.Save(MS1, System.Drawing.Imaging.ImageFormat.Jpeg)

                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = A_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS1.ToArray()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If
                ' The filter matches the Remodel query; only the source table differs.
                sql = " Select  Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight
                From Manufacturing_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Gems'
                "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = RM_ID
                adp = New SqlDataAdapter(cmd)
                Dim ds As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds)
                con.Close()

                ' The Count check guarantees at least one row before the Do loop reads row 0.
                Dim k As Integer = 0
                If ds.Rows.Count > 0 Then
                    Do
                        T_Carat.Text = ds.Rows(k)("Carat")
                        CB_Cut.Text = ds.Rows(k)("Cut")
                        CB_Clarity.Text = ds.Rows(k)("Clarity")
                        CB_Color.Text = ds.Rows(k)("Color")
                        T_Stones_Count.Text = ds.Rows(k)("Stones")
                        CB_Stone_Name.Text = ds.Rows(k)("Stone_Type")
                        T_Dimensions.Text = ds.Rows(k)("Dimensions")
                        T_Certificate_Number.Text = ds.Rows(k)("Certificate_Number")
                        If ds.Rows(k)("Approximate_Weight").trim = "1" Then
                            CB_Approximate_Weight.Checked = True
                        Else
                            CB_Approximate_Weight.Checked = False
                        End If
                        B_Add_Click(Nothing, Nothing)
                        k = k + 1
                    Loop Until k = ds.Rows.Count
                End If
            End If
        End If
        ' An unset A_ID compares equal to "" in VB, so a new blank form keeps the detail panel,
        ' print and sales buttons disabled until a header exists.
        If A_ID <> "" Then
            Panel1.Enabled = True
            B_Save_Print.Enabled = True
            B_Push_To_Sales.Enabled = True
            Load_Details()

        End If
    End Sub
    ''' <summary>
    ''' Fills the colour, remarks, clarity and stone-name combo boxes from their setup tables; each
    ''' list is loaded in its own Try so a failure in one does not stop the others.
    ''' </summary>
    Public Sub Load_Drop_Down_list()


        ' On any error the outer Catch only closes the connection, leaving the combo box as it
        ' was.
        Try
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' The list is cleared only when new rows exist, so an empty setup table keeps the
            ' existing items.
            If dt.Rows.Count > 0 Then
                CB_Color.Items.Clear()
            End If

            ' With zero rows, reading row 0 throws, and this empty Catch ends the loop without
            ' error.
            Try
                Dim k As Integer = 0
                Do
                    CB_Color.Items.Add(dt.Rows(k).Item(0).ToString)
                    k = k + 1
                Loop Until k = dt.Rows.Count
            Catch

            End Try
        Catch
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        Try
            sql = " select Appraisal_Remarks FROM Setup_Appraisal_Remarks  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' Unlike the other lists, remarks are cleared even when the setup table returns no
            ' rows.
            CB_Appraisal_Remarks.Items.Clear()

            Try
                Dim k As Integer = 0
                Do
                    CB_Appraisal_Remarks.Items.Add(dt.Rows(k).Item(0).ToString)
                    k = k + 1
                Loop Until k = dt.Rows.Count
            Catch

            End Try
        Catch
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        Try
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            If dt.Rows.Count > 0 Then
                CB_Clarity.Items.Clear()
            End If

            Try
                Dim k As Integer = 0
                Do
                    CB_Clarity.Items.Add(dt.Rows(k).Item(0).ToString)
                    k = k + 1
                Loop Until k = dt.Rows.Count
            Catch

            End Try
        Catch
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' Clearing here and again after the query means the stone list is empty if the query
        ' fails.
        CB_Stone_Name.Items.Clear()

        Try
            sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            If dt.Rows.Count > 0 Then
                CB_Stone_Name.Items.Clear()
            End If

            Try
                Dim k As Integer = 0
                Do
                    CB_Stone_Name.Items.Add(dt.Rows(k).Item(0).ToString)
                    k = k + 1
                Loop Until k = dt.Rows.Count
            Catch

            End Try
        Catch
            If con.State = ConnectionState.Open Then con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the non-deleted detail rows of A_ID into dsAppraisal and rebinds the grid. It is
    ''' called after every add, update or delete, and on load when an A_ID exists.
    ''' </summary>
    Public Sub Load_Details()
        ' Rows are cleared on the same DataTable instance; Print_Appraisal later reads the rows
        ' last loaded here.
        dsAppraisal.Clear()

        ' The delete_Flag filter is what makes the soft delete in B_DELETE_ROW_Click remove a row
        ' from view.
        sql = " Select ID, Carat, Cut,
Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number, Approximate_Weight
From Appraisal_Details Where A_ID = @A_ID and delete_Flag='0'

"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@A_ID", SqlDbType.NVarChar).Value = A_ID
        adp = New SqlDataAdapter(cmd)
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsAppraisal)
        con.Close()

        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(dsAppraisal)
        ' The delete and update handlers read the value for @ID from grid column 1, the column
        ' hidden here.
        DG.Columns(0).Width = 130
        DG.Columns(1).Visible = False
    End Sub

    ''' <summary>
    ''' Inserts one gem line from the entry fields for the current A_ID; it is also called from Load
    ''' with Nothing arguments to copy job rows.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        Try
            ' con is shared, and Open throws on a connection that is already open, so any leftover
            ' open state is closed first.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            con.Open()
            ' The insert runs inside its own transaction; on failure it is rolled back and the
            ' flag is set to "1".
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"
            sql = " Insert into  Appraisal_Details (A_ID, Entry_Date, Modified_By,
                Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight,Delete_Flag )
                    Values (@A_ID, @Entry_Date, @Modified_By, 
               @Carat,
                @Cut, @Clarity, @Color, @Stones, @Stone_Type, @Dimensions, @Certificate_Number,
              @Approximate_Weight, 
                   @Delete_Flag )
    
                "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@A_ID", SqlDbType.NVarChar).Value = A_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
            cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
            cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
            cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = T_Dimensions.Text
            cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text
            ' The checkbox is stored as the text "1" or "0", matching the trimmed "1" test used
            ' when rows are read back.
            If CB_Approximate_Weight.Checked = True Then
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
            End If
            ' New rows are always visible; only B_DELETE_ROW_Click sets the flag to '1'.
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' Reloading and clearing happen only on success, so after a failure the user's input stays
        ' in the fields.
        If Transaction_Failed = "0" Then
            Load_Details()
            Clear_Fields()
        End If

    End Sub

    ''' <summary>
    ''' Resets only the gem entry fields; the header fields and the picture are left untouched.
    ''' </summary>
    Sub Clear_Fields()

        T_Carat.Clear()
        CB_Clarity.Text = ""
        CB_Cut.Text = ""
        CB_Color.Text = ""
        T_Stones_Count.Clear()
        CB_Stone_Name.Text = ""
        T_Dimensions.Clear()
        T_Certificate_Number.Clear()
        CB_Approximate_Weight.Checked = False


    End Sub

    ''' <summary>
    ''' Save and Print: saves the header first, then prints only if that save set Transaction_Failed
    ''' to "0".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Save_Print.Click
        ' A validation stop inside the create handler also sets the flag to "1", so a missing
        ' client or description blocks printing too.
        B_Create_Appraisal_Click(Nothing, Nothing)

        If Transaction_Failed = "0" Then
            ' Print_Appraisal fills the Z_Certificate tables under Frm_Main.Counter before the
            ' certificate form is shown to read them.
            Print_Appraisal()

            ' The certificate is mailed to the appraisal's client and named by its number.
            cmd = New SqlCommand("select Email from Clients where ID=@ID", con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = C_ID
            con.Open()
            Dim Email As String = cmd.ExecuteScalar().ToString
            con.Close()
            ' A Dynamic_Print_Layouts value of "1" selects the dynamic certificate form; otherwise
            ' the fixed form is used.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                ' The first ticked box wins: card gives "1", then option 3 gives "3", option 4
                ' gives "4", and with none ticked the value is "0".
                If CB_Print_On_Card.Checked = True Then
                    Frm_Print_Certificate_Dynamic.Print_On_Card = "1"
                ElseIf CB_Print3.Checked = True Then
                    Frm_Print_Certificate_Dynamic.Print_On_Card = "3"
                ElseIf CB_Print4.Checked = True Then
                    Frm_Print_Certificate_Dynamic.Print_On_Card = "4"
                Else
                    Frm_Print_Certificate_Dynamic.Print_On_Card = "0"
                End If
                Frm_Print_Certificate_Dynamic.Email = Email
                Frm_Print_Certificate_Dynamic.InvoiceID = A_ID
                Frm_Print_Certificate_Dynamic.Show()

            Else
                ' The fixed layout only distinguishes card ("1") from plain ("0"); the CB_Print3
                ' and CB_Print4 boxes are ignored here.
                If CB_Print_On_Card.Checked = True Then
                    Frm_Print_Certificate.Print_On_Card = "1"
                Else
                    Frm_Print_Certificate.Print_On_Card = "0"
                End If
                Frm_Print_Certificate.Email = Email
                Frm_Print_Certificate.InvoiceID = A_ID
                Frm_Print_Certificate.Show()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Copies the selected grid row into the entry fields and shows the delete and update buttons
    ''' for that row.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
            B_DELETE_ROW.Visible = True
            B_UPDATE_ROW.Visible = True
            ' Uses the first selected row, not the clicked cell's row; with nothing selected this
            ' throws and is handled by the Catch.
            T_Carat.Text = DG.Item("Carat", DG.SelectedRows(0).Index).Value.ToString
            CB_Cut.Text = DG.Item("Cut", DG.SelectedRows(0).Index).Value.ToString
            CB_Clarity.Text = DG.Item("Clarity", DG.SelectedRows(0).Index).Value.ToString
            CB_Color.Text = DG.Item("Color", DG.SelectedRows(0).Index).Value.ToString
            T_Stones_Count.Text = DG.Item("Stones", DG.SelectedRows(0).Index).Value.ToString
            CB_Stone_Name.Text = DG.Item("Stone_Type", DG.SelectedRows(0).Index).Value.ToString
            T_Dimensions.Text = DG.Item("Dimensions", DG.SelectedRows(0).Index).Value.ToString
            T_Certificate_Number.Text = DG.Item("Certificate_Number", DG.SelectedRows(0).Index).Value.ToString
            ' A trimmed "1" ticks the approximate-weight box, matching how the add and update
            ' handlers store it.
            If DG.Item("Approximate_Weight", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Approximate_Weight.Checked = True
            Else
                CB_Approximate_Weight.Checked = False
            End If

        Catch
            Try
                con.Close()
            Catch

            End Try

        End Try
    End Sub
    ''' <summary>
    ''' Opens the order lookup for this client with Source "Valuation", unless a sales order form is
    ''' already open for another client.
    ''' </summary>
    Sub Push_Item_To_Sales()

        ' The check uses the default instance's C_ID, so an open sales order for the same client
        ' lets the lookup proceed.
        If Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any() And Frm_Operations_Sales_Order.C_ID <> C_ID Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Order already open for a different client, close it first before proceeding")

        Else

            ' Any open lookup is closed first so it reopens with the new C_ID and Source.
            If Application.OpenForms().OfType(Of Frm_LookUp_Orders).Any() Then
                Frm_LookUp_Orders.Close()
            End If
            Frm_LookUp_Orders.C_ID = C_ID
            Frm_LookUp_Orders.Source = "Valuation"
            Frm_LookUp_Orders.Show()


        End If
    End Sub
    ''' <summary>
    ''' Adds this appraisal as a service line on the sales order, priced from T_Total_Selling_Price
    ''' and described by its reference number.
    ''' </summary>
    Sub Send_Appraisal_To_Sales()
        ' Stock_Id 0, Barcode "Valuation" and Service_Item_Flag "1" are set before Sell_Service,
        ' which reads them from the sales order form.
        Frm_Operations_Sales_Order.Stock_Id = 0
        Frm_Operations_Sales_Order.Barcode = "Valuation"
        Frm_Operations_Sales_Order.Stock_Description = "Valuation - Ref#" & A_ID
        Frm_Operations_Sales_Order.Cost_Price = "0"
        Frm_Operations_Sales_Order.Price = T_Total_Selling_Price.Text
        Frm_Operations_Sales_Order.Service_Item_Flag = "1"
        Frm_Operations_Sales_Order.Sell_Service()
        ' Barcode is cleared after the sale so it does not carry over into that form's next scan.
        Frm_Operations_Sales_Order.Barcode = ""

    End Sub
    ''' <summary>
    ''' Opens a new sales order for the appraisal's client, copying the client details onto the
    ''' sales order form.
    ''' </summary>
    Public Sub Open_New_Sales_Order()
        sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount, 
                Town, State, PostCode,Country 
                from clients where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()


        ' The row is read back through DG_Temp by column index, so the indexes below follow the
        ' select list: 0 id, 1 Name, 2 Account_Balance, 3 Mobile, 4 Email, 5 Address, 6
        ' Fidelity_Discount, 7 Town, 8 State, 9 PostCode, 10 Country.
        DG_Temp.DataSource = dt
        Dim dis_rate As String = DG_Temp.Item(6, 0).Value.ToString
        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Order_Return_Flag = "1"
        Frm_Operations_Sales_Order.C_ID = DG_Temp.Item(0, 0).Value.ToString
        Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Temp.Item(1, 0).Value.ToString
        Frm_Operations_Sales_Order.Balance_Before = DG_Temp.Item(2, 0).Value.ToString
        Frm_Operations_Sales_Order.Mobile = DG_Temp.Item(3, 0).Value.ToString
        Frm_Operations_Sales_Order.Email = DG_Temp.Item(4, 0).Value.ToString
        Frm_Operations_Sales_Order.Address = DG_Temp.Item(5, 0).Value.ToString

        Frm_Operations_Sales_Order.Client_Discount = DG_Temp.Item(6, 0).Value.ToString

        ' The balance label combines the main currency label with the raw Account_Balance text.
        Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_Temp.Item(2, 0).Value.ToString
        ' Town, State and PostCode are added to the address on new lines only when not blank, the
        ' same rule the Load handler uses for T_Address.
        If DG_Temp.Item(7, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address += vbCrLf & DG_Temp.Item(7, 0).Value.ToString
        End If
        If DG_Temp.Item(8, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address += vbCrLf & DG_Temp.Item(8, 0).Value.ToString
        End If
        If DG_Temp.Item(9, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address += vbCrLf & DG_Temp.Item(9, 0).Value.ToString
        End If
        Frm_Operations_Sales_Order.Country = DG_Temp.Item(10, 0).Value.ToString

        Frm_Operations_Sales_Order.T_S_Barcode.Focus()
        Frm_Operations_Sales_Order.Show()
    End Sub

    ''' <summary>
    ''' Requires a selling price before it hands over to Push_Item_To_Sales.
    ''' </summary>
    Private Sub B_Push_To_Sales_Click(sender As Object, e As EventArgs) Handles B_Push_To_Sales.Click
        Try
            con.Close()
        Catch

        End Try

        ' Only an empty string is rejected; any other text, numeric or not, passes.
        If T_Total_Selling_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Selling Price Is mandatory")
            Exit Sub
        End If

        Push_Item_To_Sales()


    End Sub

    ''' <summary>
    ''' Soft-deletes the selected detail row after confirmation, recording the user in upper case
    ''' and the time.
    ''' </summary>
    Private Sub B_DELETE_ROW_Click(sender As Object, e As EventArgs) Handles B_DELETE_ROW.Click

        Try
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            ' The transaction starts before the prompt, so answering No commits an empty
            ' transaction and still counts as success.
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
                sql = " update Appraisal_Details set delete_Flag='1',delete_user=@delete_user,
            delete_date=@delete_date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now())
                ' The row is identified by grid column 1 of the first selected row; with no
                ' selection this throws and the change is rolled back.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' After success, including a No answer, the grid is reloaded and the row buttons are
        ' hidden until the next row click.
        If Transaction_Failed = "0" Then
            Load_Details()
            Clear_Fields()
            B_DELETE_ROW.Visible = False
            B_UPDATE_ROW.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the selected detail row with the entry fields; A_ID and Entry_Date on the row are
    ''' left as they were.
    ''' </summary>
    Private Sub B_UPDATE_ROW_Click(sender As Object, e As EventArgs) Handles B_UPDATE_ROW.Click

        Try
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"
            ' Only the parameters named in this SET list and WHERE clause are used by the
            ' statement.
            sql = " Update Appraisal_Details Set Modified_By=@Modified_By,
               Carat=@Carat, Cut=@Cut, Clarity=@Clarity, Color=@Color, 
Stones=@Stones, Stone_Type=@Stone_Type, Dimensions=@Dimensions, Certificate_Number=@Certificate_Number,Approximate_Weight=@Approximate_Weight
Where ID=@ID

                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@A_ID", SqlDbType.NVarChar).Value = A_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
            cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
            cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
            cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = T_Dimensions.Text
            cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text
            ' Like the delete, the target row is the grid's first selected row, read from column
            ' 1.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            If CB_Approximate_Weight.Checked = True Then
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
            End If
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Success reloads the grid and clears the fields, but the update and delete buttons
            ' stay visible.
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        If Transaction_Failed = "0" Then
            Load_Details()
            Clear_Fields()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the certificate data for this workstation's Counter: it deletes the old rows,
    ''' inserts one Z_Certificate_Details row per gem line, then inserts one Z_Certificate header
    ''' row with the picture.
    ''' </summary>
    Sub Print_Appraisal()
        Try
            con.Close()
        Catch

        End Try

        ' Rows are scoped by Frm_Main.Counter, so only this counter's previous print data is
        ' removed.
        sql = " Delete  Z_Certificate where counter= @Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Delete  Z_Certificate_Details where counter= @Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim MS As New IO.MemoryStream
        ' Copying a null BackgroundImage into a Bitmap throws, so an appraisal with no picture
        ' falls through to the blank image in the Catch.
        Try
            ' Save the image into the memory stream in JPEG format

            Dim I As New Drawing.Bitmap(PB_Gallery1.BackgroundImage)
            Dim CompressedImage As Image
            If Frm_Main.Compress_Images <> "1" Then
                CompressedImage = Cls_Other_Functions.ResizeAndPadImage(I, 1.0)
            Else
                CompressedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(I, 1.0, 500)
            End If
            CompressedImage.Save(MS, System.Drawing.Imaging.ImageFormat.Jpeg)
            I.Dispose()
            CompressedImage.Dispose()
        Catch
            ' Stores a 100 by 100 white JPEG so Image_DB always receives image bytes.
            Dim blankBitmap As New Drawing.Bitmap(100, 100) ' or the size you want the blank image
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(blankBitmap)
                g.Clear(Drawing.Color.White) ' Or any color you prefer for a blank image
            End Using
            blankBitmap.Save(MS, System.Drawing.Imaging.ImageFormat.Jpeg)

        End Try
        ' j walks dsAppraisal, and txt collects the text of every gem line for the header's
        ' Ingredients2 column.
        Dim j As Integer = 0
        Dim txt As String = ""

        'Insert all the ingredients to the table
        Try
            ' Rows are inserted until j reaches one less than the grid's row count. An exception
            ' on any row ends the loop through the empty Catch, and the header insert below still
            ' runs.
            Do
                Dim Stones As String = dsAppraisal.Rows(j)("Stones")
                Dim Cut As String = dsAppraisal.Rows(j)("Cut")
                Dim Dimensions As String = dsAppraisal.Rows(j)("Dimensions")
                Dim Carat As String = dsAppraisal.Rows(j)("Carat")
                Dim Color As String = dsAppraisal.Rows(j)("Color")
                Dim Clarity As String = dsAppraisal.Rows(j)("Clarity")
                Dim Approximate_Weight As String = dsAppraisal.Rows(j)("Approximate_Weight")
                Dim Stone_Type As String = dsAppraisal.Rows(j)("Stone_Type")
                Dim Certificate_Number As String = dsAppraisal.Rows(j)("Certificate_Number")

                Dim Carat2 As String = dsAppraisal.Rows(j)("Carat")
                ' myString is the per-row Details text. For example, Stones "3", Stone_Type
                ' "Diamond", Cut "Round", Dimensions "2.5", Carat "0.45", approximate, colour "G",
                ' clarity "VS1" and no certificate give "3 Diamond, Round Cut, 2.5 mm, total
                ' approximate weight 0.45ct, colour G, clarity VS1".
                Dim myString As String = ""
                If Stones <> "" Then
                    myString += Stones & " "
                End If
                If Stone_Type <> "" Then
                    myString += Stone_Type
                End If
                If Cut <> "" Then
                    myString += ", " & Cut & " Cut"
                End If
                If Dimensions <> "" Then
                    myString += ", " & Dimensions & " mm"
                End If

                ' The weight is worded "approximate" for a trimmed "1" and "known" otherwise, and
                ' is omitted when Carat is empty.
                If Approximate_Weight.Trim = "1" Then
                    If Carat <> "" Then
                        myString += ", total approximate weight " & Carat & "ct"
                    End If
                Else
                    If Carat <> "" Then
                        myString += ", total known weight " & Carat & "ct"
                    End If
                End If

                If Color <> "" Then
                    myString += ", colour " & Color
                End If
                If Clarity <> "" Then
                    myString += ", clarity " & Clarity
                End If
                If Certificate_Number <> "" Then
                    myString += ", certificate# " & Certificate_Number
                End If
                ' txt uses a shorter form. Stones, type and cut are always written, dimensions get
                ' no unit or leading comma, a Carat of "0" is skipped and the certificate has no
                ' label. The example above becomes "3 Diamond,Round cut,2.5, total approximate
                ' weight 0.45ct, colour G, clarity VS1" followed by a blank line.
                If Approximate_Weight.Trim = "1" Then
                    txt += Stones & " " & Stone_Type & "," & Cut & " cut,"
                    If Dimensions <> "" Then
                        txt += Dimensions
                    End If
                    If Carat <> "" And Carat <> "0" Then
                        txt += ", total approximate weight " & Carat & "ct"
                    End If

                    If Color <> "" Then
                        txt += ", colour " & Color
                    End If
                    If Clarity <> "" Then
                        txt += ", clarity " & Clarity
                    End If
                    If Certificate_Number <> "" Then
                        txt += ", " & Certificate_Number
                    End If
                    txt += vbCrLf + vbCrLf
                Else
                    txt += Stones & " " & Stone_Type & "," & Cut & " cut,"
                    If Dimensions <> "" Then
                        txt += Dimensions
                    End If
                    If Carat <> "" And Carat <> "0" Then
                        txt += ", total known weight " & Carat & "ct"
                    End If

                    If Color <> "" Then
                        txt += ", colour " & Color
                    End If
                    If Clarity <> "" Then
                        txt += ", clarity " & Clarity
                    End If
                    If Certificate_Number <> "" Then
                        txt += ", " & Certificate_Number
                    End If
                    txt += vbCrLf + vbCrLf
                End If

                ' Carat2 is normalised for the Carat column: "0,45ct" becomes "0.45", while the
                ' Details text keeps the original spelling.
                If Carat2.Contains("ct") Then
                    Carat2 = Carat2.Replace("ct", "")
                End If
                If Carat2.Contains(",") Then
                    Carat2 = Carat2.Replace(",", ".")
                End If

                ' Each insert opens and closes the connection itself, so the rows are not written
                ' as one unit.
                sql = " Insert into Z_Certificate_Details (Details,Carat, Cut, Clarity, Color, Stones, Stone_Type,
                    Dimensions, Certificate_Number, Counter)
Values(@Details,@Carat, @Cut, @Clarity, @Color, @Stones, @Stone_Type,
                    @Dimensions, @Certificate_Number,@Counter)
                "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Details", SqlDbType.NVarChar).Value = myString
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Carat2
                cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dsAppraisal.Rows(j)("Cut")
                cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dsAppraisal.Rows(j)("Clarity")
                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsAppraisal.Rows(j)("Color")
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = dsAppraisal.Rows(j)("Stones")
                cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = dsAppraisal.Rows(j)("Stone_Type")
                cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = dsAppraisal.Rows(j)("Dimensions")
                cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = dsAppraisal.Rows(j)("Certificate_Number")
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                j = j + 1
            Loop Until j = DG.Rows.Count - 1
        Catch

        End Try

        ' One header row per print, combining the form's header fields, the client's name, mobile
        ' and address, the picture bytes and the gem text built above.
        sql = "Insert into Z_Certificate (Appraisal_Remarks,address,Stock_Type,Weight,Ingredients2, 
                  Appraisal_Details,Ingredients,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (
     @Appraisal_Remarks,   @address, @Stock_Type,@Weight, @Ingredients2, 
                @Appraisal_Details,@Ingredients,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        ' When Business_Name equals the one value tested here, both the reference number and the
        ' barcode are A_ID prefixed with "C100"; otherwise both are the bare A_ID.
        If Frm_Main.Business_Name = "Northwind Gems" Then
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" & A_ID
        Else
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = A_ID
        End If
        If Frm_Main.Business_Name = "Northwind Gems" Then
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = "C100" & A_ID
        Else
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = A_ID
        End If

        cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile

        cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = DTP_Appraisal_Date.Text
        cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_PRICE.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
        ' Certificate_Text, Ingredients, Image and Stock_Type are always written as empty strings.
        cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = ""

        cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = ""
        cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = ""
        ' Holds the resized JPEG, or the blank white image when no picture could be copied.
        cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS.ToArray()
        cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
        cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = CB_Appraisal_Remarks.Text
        ' txt is already a String, so ToString returns the same text.
        cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = txt.ToString

        cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = ""
        cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
        cmd.Parameters.Add("@address", SqlDbType.NVarChar).Value = T_Address.Text
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

    End Sub
    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates the appraisal header, or updates it once one exists, inside one transaction.
    ''' Validation failures leave with Transaction_Failed "1" so the Save and Print handler can
    ''' stop.
    ''' </summary>
    Private Sub B_Create_Appraisal_Click(sender As Object, e As EventArgs) Handles B_Create_Appraisal.Click
        ' Restored if a new appraisal is rolled back.
        Dim Creating As Boolean = False
        ' These copies let the Catch put back the previous A_ID and caption when a new header is
        ' rolled back.
        Dim Previous_A_ID As String = A_ID
        Dim Previous_Caption As String = B_Create_Appraisal.Text
        Try
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"
            ' Inserts when there is no A_ID yet or the button still shows the English "CREATE
            ' APPRAISAL" caption. Otherwise it updates the existing Appraisal_Main row. The
            ' caption is switched to "UPDATE DETAILS" in both branches, so later clicks update,
            ' unless a new appraisal is rolled back.
            If A_ID = "" Or B_Create_Appraisal.Text.ToUpper = "CREATE APPRAISAL" Then
                ' Exit Sub inside the Try still runs Finally, which closes the connection with the
                ' transaction uncommitted.
                If C_ID = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory")
                    Transaction_Failed = "1"
                    Exit Sub
                End If
                If T_Appraisal_Details.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Appraisal Details is mandatory")
                    Transaction_Failed = "1"
                    Exit Sub
                End If
                ' An empty price or gold weight is written as "0", and the text box shows the
                ' change too.
                If T_PRICE.Text = "" Then
                    T_PRICE.Text = "0"
                End If
                If T_Weight_Gold.Text = "" Then
                    T_Weight_Gold.Text = "0"
                End If
                ' Marks that this call is inserting, so only an insert failure restores A_ID, the
                ' caption and the buttons.
                Creating = True
                B_Create_Appraisal.Text = "UPDATE DETAILS"
                sql = "Insert into Appraisal_Main ( Entry_Date,Last_Modified, Modified_By, C_ID, Appraisal_Details, 
                    Appraisal_Remarks, Weight_Gold,Price)
                    Values  ( @Entry_Date, @Last_Modified,@Modified_By, @C_ID, @Appraisal_Details, @Appraisal_Remarks, 
                            @Weight_Gold,@Price) 
                ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Appraisal_Date.Text
                cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = CB_Appraisal_Remarks.Text
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_PRICE.Text

                cmd.Transaction = transaction
                ' The insert and its identity select run in the transaction; A_ID takes the new ID
                ' even though the commit happens later.
                A_ID = cmd.ExecuteScalar()
                ' The picture is written in a separate UPDATE on the new ID, inside the same
                ' transaction as the insert.
                If PB_Gallery1.BackgroundImage IsNot Nothing Then
                    sql = " Update Appraisal_Main set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                    Dim MS1 As New IO.MemoryStream

                    Dim I1 As New Drawing.Bitmap(PB_Gallery1.BackgroundImage)
                    Dim CompressedImage As Image
                    If Frm_Main.Compress_Images <> "1" Then
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImage(I1, 1.0)
                    Else
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(I1, 1.0, 500)
                    End If
                    CompressedImage.Save(MS1, System.Drawing.Imaging.ImageFormat.Jpeg)
                    I1.Dispose()
                    CompressedImage.Dispose()

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = A_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS1.ToArray()
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

                ' The buttons are enabled before the commit, and the Catch turns them off again if
                ' the commit or a later step fails.
                If A_ID <> "" Then
                    Panel1.Enabled = True
                    B_Save_Print.Enabled = True
                    B_Push_To_Sales.Enabled = True

                End If

                ' The balance is read through the transaction-bound command so it runs on the same
                ' connection while the transaction is open.
                sql = "Select Account_Balance from Clients where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = C_ID
                adp = New SqlDataAdapter(cmd)
                Dim x As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(x)
                Dim Balance_before As String = x.Rows(0)("Account_Balance")
                ' Same zero-movement 'Valuation' statement line that the Load handler writes for
                ' job-based appraisals, linked by R_ID to the new A_ID.
                sql = " Insert Into Client_Statement ( Entry_date,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Entry_date,N'0','0',@Balance_Before,@Balance_Before,'Valuation',@C_ID,@R_ID,'5')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_before
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = A_ID
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            Else
                ' The update branch repeats the create checks and zero defaults before writing.
                If C_ID = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory")
                    Transaction_Failed = "1"
                    Exit Sub
                End If
                If T_Appraisal_Details.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Appraisal Details is mandatory")
                    Transaction_Failed = "1"
                    Exit Sub
                End If
                If T_PRICE.Text = "" Then
                    T_PRICE.Text = "0"
                End If
                If T_Weight_Gold.Text = "" Then
                    T_Weight_Gold.Text = "0"
                End If
                B_Create_Appraisal.Text = "UPDATE DETAILS"
                ' Two UPDATE forms exist so that a missing picture leaves the stored Image_DB
                ' untouched instead of clearing it.
                If PB_Gallery1.BackgroundImage IsNot Nothing Then
                    sql = " Update Appraisal_Main set
                            Image_DB=@Image_DB,
                    Entry_Date=@Entry_Date,Last_Modified=@Last_Modified, Modified_By=@Modified_By, C_ID=@C_ID, Appraisal_Details=@Appraisal_Details, 
                    Appraisal_Remarks=@Appraisal_Remarks, Weight_Gold=@Weight_Gold,Price=@Price
                            Where ID=@ID  "
                    Dim MS1 As New IO.MemoryStream
                    Dim I1 As New Drawing.Bitmap(PB_Gallery1.BackgroundImage)
                    Dim CompressedImage As Image
                    If Frm_Main.Compress_Images <> "1" Then
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImage(I1, 1.0)
                    Else
                        CompressedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(I1, 1.0, 500)
                    End If
                    CompressedImage.Save(MS1, System.Drawing.Imaging.ImageFormat.Jpeg)
                    I1.Dispose()
                    CompressedImage.Dispose()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = A_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS1.ToArray()
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Appraisal_Date.Text
                    cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                    cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = CB_Appraisal_Remarks.Text
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_PRICE.Text
                    cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Else
                    sql = " Update Appraisal_Main set
                           
                    Entry_Date=@Entry_Date,Last_Modified=@Last_Modified, Modified_By=@Modified_By, C_ID=@C_ID, Appraisal_Details=@Appraisal_Details, 
                    Appraisal_Remarks=@Appraisal_Remarks, Weight_Gold=@Weight_Gold,Price=@Price
                            Where ID=@ID  "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = A_ID
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Appraisal_Date.Text
                    cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                    cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = CB_Appraisal_Remarks.Text
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_PRICE.Text
                    cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
            End If
            ' Nothing written above becomes visible to other connections until this commit
            ' succeeds.
            transaction.Commit()

        Catch ex As Exception
            If transaction IsNot Nothing Then transaction.Rollback()
            ' Restoring Previous_A_ID means a retried click inserts again instead of updating a
            ' header that was rolled back.
            If Creating Then
                A_ID = Previous_A_ID
                B_Create_Appraisal.Text = Previous_Caption
                Panel1.Enabled = A_ID <> ""
                B_Save_Print.Enabled = A_ID <> ""
                B_Push_To_Sales.Enabled = A_ID <> ""
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Runs on every exit, including the validation Exit Sub paths, so con is always closed
            ' afterward.
            If con.State = ConnectionState.Open Then con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Opens the shared lookup form and tells it through Receiver which form called it.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Appraisal Form"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Opens the capture form with the same Receiver value that the client lookup uses.
    ''' </summary>
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Appraisal Form"
        Frm_Capture_Image.Show()
    End Sub

    'upload files section
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click


        ' The filter shows every file, so any file that is not an image is only rejected when
        ' FromFile throws.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        ' The dialog result is not checked; a cancel leaves FileName empty, FromFile throws, and
        ' the Catch keeps the current picture.
        OpenFileDialog1.ShowDialog()
        Try
            ' The path and file name are stored in the public fields before loading, so they hold
            ' the last choice even when loading fails.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' Image.FromFile keeps the file locked while the image lives, so a Bitmap copy is kept
            ' and the file is released at End Using.
            Using Loaded_Image As Image = System.Drawing.Image.FromFile(Directory)
                PB_Gallery1.BackgroundImage = New Drawing.Bitmap(Loaded_Image)
            End Using


            ' Zoom scales the picture to fit the box while keeping its aspect ratio.
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch

        End Try
    End Sub

End Class
