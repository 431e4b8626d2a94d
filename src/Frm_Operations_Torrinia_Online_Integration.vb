' Manages online orders kept in the Order_Main table of the database named by the "Second Account
' Connectionstring" setting. It searches them into a grid, opens one on a detail tab, edits its
' fields or status, and can copy it into the Production_Order table of the database given by the
' first app setting. Every handler shares one SqlConnection created in the Load handler, along
' with the sql, cmd and adp fields, so Load must run first, and each command opens and closes the
' connection around itself. The list tab TP1 and the detail tab TP3 are swapped by adding them to
' TC and removing them from it. Each status change or edit ends by rerunning the search with the
' current filters and returning to the list.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Configuration.ConfigurationManager
Imports System.Xml
Imports System.Web
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports System.ComponentModel

Public Class Frm_Operations_Torrinia_Online_Integration

    ''' <summary>
    ''' Working fields shared by all handlers; each handler overwrites sql, cmd and adp before use,
    ''' so none carries meaning from one call to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created in Load and pointed at the second account except during B_MOVE_Click; its
    ''' ConnectionString can only be changed while it is closed, which is one reason every command
    ''' closes it straight away.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Report_SQL As String
    Public Receiver As String
    Public S_ID As String
    Public CT_ID As String
    Public Client_ID As String


    ''' <summary>
    ''' Sends the selected order to production. It marks the order OnGoing in Order_Main, then in
    ''' the main database creates a Production_Order row, attaches the picture, draws a reference
    ''' number and fills in the rest. Each step is a separate command that commits on its own, and
    ''' each later step depends on the identity returned by the insert.
    ''' </summary>
    Private Sub B_MOVE_Click(sender As Object, e As EventArgs) Handles B_MOVE_TO_PRODUCTION.Click
        sql = " Update Order_Main Set Status='OnGoing' 
            Where id= @ID  "
        cmd = New SqlCommand(sql, con)
        ' Needs a selected row in DG; with none, SelectedRows(0) throws before anything is
        ' written.
        cmd.Parameters.AddWithValue("@ID", DG("Order#", DG.SelectedRows(0).Index).Value.ToString())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim POSID As String
        ' Now() is converted to text in the current culture, so the stored entry date follows the
        ' machine's date format.
        Dim EntryDate As String
        'Get Current Time and Date
        EntryDate = Now()

        'Opens Connection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' con now points at the first app setting's database; SCOPE_IDENTITY returns the new row's
        ' ID, which becomes POSID and keys every later step.
        sql = "Insert into Production_Order (Collection,Entry_Date,Counter,Employee,Delete_Flag)
                values (@Collection,@Entry_Date,@Counter,
            @Employee,'0') ; SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Collection", T_COLLECTION.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", EntryDate)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        POSID = cmd.ExecuteScalar()
        con.Close()


        sql = " Update Production_Order set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

        'Sets Image

        ' An order without a picture goes to production without one.
        If PB1.BackgroundImage IsNot Nothing Then
            ' The picture is copied into a new bitmap, resized and saved as JPEG bytes; when
            ' Frm_Main.Compress_Images is "1", the compressing variant is used with its extra
            ' argument of 500.
            Dim ms As MemoryStream = New MemoryStream
            Dim PixTemp11 As Bitmap
            PixTemp11 = New Bitmap(PB1.BackgroundImage)
            Dim PixTemp22 As Image
            If Frm_Main.Compress_Images <> "1" Then
                PixTemp22 = ResizeAndPadImage(PixTemp11, 1)
            Else
                PixTemp22 = ResizeAndPadImageWithCompression(PixTemp11, 1, 500)
            End If
            PixTemp22.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = POSID

            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' Production_Ref_Number only hands out the next identity: one row is stored per production
        ' order, holding POSID, and the new identity becomes Ref_Number.
        sql = "Insert into Production_Ref_Number (Dummy_Field)
            values (@POSID) ; SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@POSID", If(POSID, ""))
        con.Open()
        Dim Ref As String
        Ref = cmd.ExecuteScalar()
        con.Close()
        ' An empty quantity is written back to the form as 1 before saving, so Qty is never blank.
        If T_QTY.Text = "" Then
            T_QTY.Text = "1"
        End If

        ' Clears the Collection written by the insert and sets Status to Pending; after this, the
        ' collection text survives only inside Description.
        sql = "Update Production_Order Set  Collection='', C_ID=@C_ID, Qty=@Qty , Product=@Product, Ref_Number=@Ref_Number, Description=@Description, Status='Pending' where id =@ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
        cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Product", T_CATEGORY.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", If(Ref, ""))
        ' For order 42 with collection Rose, colour Yellow, size 7 and remarks Urgent, Description
        ' becomes "ORDER# 42 Rose Yellow 7  Urgent", with two spaces before the remarks.
        cmd.Parameters.AddWithValue("@Description", "ORDER# " & T_Order_Number.Text & " " & T_COLLECTION.Text &
                " " & T_GOLD_COLOR.Text & " " & T_SIZE.Text & "  " & T_Remarks.Text)
        cmd.Parameters.AddWithValue("@ID", If(POSID, ""))
        con.Open()

        cmd.ExecuteNonQuery()
        con.Close()

        ' Points the connection back at the second account so the reload and later handlers read
        ' Order_Main again.
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Second Account Connectionstring")
        B_SEARCH_Click(Nothing, Nothing)
        B_BACK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Marks the selected order Finished; like the other status buttons, it needs a selected row in
    ''' DG and then reloads the list and returns to it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_FINALIZE_ORDER.Click
        sql = " Update Order_Main Set Status='Finished' 
                Where id= @ID  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", DG("Order#", DG.SelectedRows(0).Index).Value.ToString())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        B_SEARCH_Click(Nothing, Nothing)
        B_BACK_Click(Nothing, Nothing)
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns to the list by putting TP1 back into TC and taking TP3 out.
    ''' </summary>
    Private Sub B_BACK_Click(sender As Object, e As EventArgs) Handles B_BACK.Click
        TC.Controls.Add(TP1)
        TP1.Show()
        TC.Controls.Remove(TP3)
    End Sub

    Private Sub T_S_Name_Mobile_TextChanged(sender As Object, e As EventArgs) Handles T_S_Name_Mobile.TextChanged

    End Sub

    Private Sub T_Client_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Name.TextChanged

    End Sub

    Private Sub T_Order_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Order_Number.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Setup_Torrinia_Order_Type.Show()
    End Sub

    ''' <summary>
    ''' Puts the selected order back to New and stores the upper-cased login name in Delete_user.
    ''' Delete_Flag is not touched, so an order already flagged stays out of every search except
    ''' "Deleted".
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        sql = " Update Order_Main Set Status='New', 
                Delete_user=@Delete_user
                Where id= @ID  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Delete_user", Frm_Login.T_USER.Text.ToUpper())
        cmd.Parameters.AddWithValue("@ID", DG("Order#", DG.SelectedRows(0).Index).Value.ToString())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        B_SEARCH_Click(Nothing, Nothing)
        B_BACK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Sets the selected order to OnGoing the same way, again leaving Delete_Flag as it is.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        sql = " Update Order_Main Set Status='OnGoing', 
                Delete_user=@Delete_user
                Where id= @ID  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Delete_user", Frm_Login.T_USER.Text.ToUpper())
        cmd.Parameters.AddWithValue("@ID", DG("Order#", DG.SelectedRows(0).Index).Value.ToString())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        B_SEARCH_Click(Nothing, Nothing)
        B_BACK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Saves the detail fields onto an order whose ID comes from DG's current selection rather than
    ''' from T_Order_Number, so the two must still match. The deadline is passed as the picker's
    ''' text for the server to convert.
    ''' </summary>
    Private Sub B_Update_Details_Click(sender As Object, e As EventArgs) Handles B_Update_Details.Click
        sql = " Update Order_Main Set Deadline_Date =@Deadline_Date, Category=@Category, 
                Quantity=@Quantity, Collection=@Collection, Gold_Color=@Gold_Color,
                Size=@Size, Remarks=@Remarks
                Where id= @ID  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Deadline_Date", DTP_Deadline.Text)
        cmd.Parameters.AddWithValue("@Category", T_CATEGORY.Text)
        cmd.Parameters.AddWithValue("@Quantity", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Collection", T_COLLECTION.Text)
        cmd.Parameters.AddWithValue("@Gold_Color", T_GOLD_COLOR.Text)
        cmd.Parameters.AddWithValue("@Size", T_SIZE.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        cmd.Parameters.AddWithValue("@ID", DG("Order#", DG.SelectedRows(0).Index).Value.ToString())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        B_SEARCH_Click(Nothing, Nothing)
        B_BACK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays, and Delete_Flag '1' makes it appear only under the "Deleted"
    ''' status filter; Delete_Date is stored as the text of Now().
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        sql = " Update Order_Main Set Status='Deleted', Delete_Flag='1', Delete_Date =@Delete_Date,
                Delete_user=@Delete_user
                Where id= @ID  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Delete_user", Frm_Login.T_USER.Text.ToUpper())
        cmd.Parameters.AddWithValue("@ID", DG("Order#", DG.SelectedRows(0).Index).Value.ToString())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        B_SEARCH_Click(Nothing, Nothing)
        B_BACK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rebuilds the Order_Main query from the filter controls and binds the result to DG, always
    ''' against the second account.
    ''' </summary>
    Private Sub B_SEARCH_Click(sender As Object, e As EventArgs) Handles B_SEARCH.Click

        'Opens Connection
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Second Account Connectionstring")

        ' A status is required because every query filters on it: "Deleted" selects by
        ' Delete_Flag, and any other value selects by Status among unflagged rows.
        If CB_S_STATUS.Text = "" Then
            LocalizedMsgBox("Status is mandatory")
            Exit Sub
        Else
            ' With images skipped, the query leaves out the decoded picture of every row; the
            ' detail view fetches its picture separately anyway.
            If CB_Skip_Images.Checked = True Then
                sql = "Select  (Select top 1  Name from Users where Users.Client_ID =Order_Main.Client_ID order by id asc) as [Name] ,
                ID as [Order#], Entry_Date, Deadline_Date, Category, Quantity, 
                Collection, Gold_Color, Size, Remarks,Status,Client_ID
                From Order_Main 
                where 1=1 "
            Else
                ' The image column holds base64 text; casting it to XML and reading the value as
                ' varbinary(max) decodes it into bytes that the grid shows as a picture.
                sql = "Select  CAST( image as XML ).value('.','varbinary(max)') as [Image], 
               (Select top 1  Name from Users where Users.Client_ID =Order_Main.Client_ID order by id asc) as [Name] ,
                ID as [Order#], Entry_Date, Deadline_Date, Category, Quantity, 
                Collection, Gold_Color, Size, Remarks,Status,Client_ID
                From Order_Main 
                where 1=1 "
            End If

            If CB_S_STATUS.Text <> "" Then
                If CB_S_STATUS.Text = "Deleted" Then
                    sql = sql & " and  Delete_Flag='1' "
                Else
                    sql = sql & " and ( Status =@Status and Delete_Flag is Null) "
                End If

            End If
            If T_S_Name_Mobile.Text <> "" Then

                ' Name search goes through Users: an order is included when any Users row with its
                ' Client_ID has a matching name.
                sql = sql & " and Client_ID in (Select Client_ID from Users where Name like '%' + @Name + '%' ) "
            End If

            If T_S_Collection.Text <> "" Then

                sql = sql & " and Collection like '%' + @Collection + '%' "
            End If

            If T_S_Category.Text <> "" Then

                sql = sql & " and Category like '%' + @Category + '%' "
            End If

            If CB_ALL_DATES.Checked = False Then
                sql = sql & "  and entry_date between @From and @To "
            End If
            sql = sql & " Order by ID asc "

            cmd = New SqlCommand(sql, con)
            ' Every parameter is added whether or not its clause was appended; the server ignores
            ' declared parameters that the text does not use, so the clauses combine freely.
            cmd.Parameters.AddWithValue("@Status", CB_S_STATUS.Text)
            cmd.Parameters.AddWithValue("@Name", T_S_Name_Mobile.Text)
            cmd.Parameters.AddWithValue("@Collection", T_S_Collection.Text)
            cmd.Parameters.AddWithValue("@Category", T_S_Category.Text)
            ' The picker texts get whole-day bounds, midnight on From and 11:59:59 PM on To, so
            ' both end days are included.
            cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")


            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Dim dt1 As DataTable
            dt1 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG.DataSource = dt1

            DG.Rows(0).Selected = False

            'Hiding Client ID Field
            DG.Columns("Client_ID").Visible = False
            Try
                ' Column 1 is an image column only in some layouts; when it is not, the cast fails
                ' and the empty Catch leaves the grid as it is.
                DirectCast(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            Catch
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Opens the clicked order on the detail tab, copying its grid values into the detail controls
    ''' and loading its picture and detail lines.
    ''' </summary>
    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        TC.Controls.Add(TP3)
        TP3.Show()
        ' The last grid row is treated as holding no order: the detail tab opens with whatever the
        ' fields last held, and the list tab is taken away.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            TC.Controls.Remove(TP1)
            Exit Sub
        End If
        T_Name.Text = DG("Name", DG.SelectedRows(0).Index).Value.ToString()
        T_Order_Number.Text = DG("Order#", DG.SelectedRows(0).Index).Value.ToString()
        DTP_Entry.Text = String.Format("{0:d}", DG("Entry_Date", DG.SelectedRows(0).Index).Value)
        DTP_Deadline.Text = String.Format("{0:d}", DG("Deadline_Date", DG.SelectedRows(0).Index).Value)
        T_CATEGORY.Text = DG("Category", DG.SelectedRows(0).Index).Value.ToString()
        T_QTY.Text = DG("Quantity", DG.SelectedRows(0).Index).Value.ToString()
        T_COLLECTION.Text = DG("Collection", DG.SelectedRows(0).Index).Value.ToString()
        T_GOLD_COLOR.Text = DG("Gold_Color", DG.SelectedRows(0).Index).Value.ToString()
        T_SIZE.Text = DG("Size", DG.SelectedRows(0).Index).Value.ToString()
        T_Remarks.Text = DG("Remarks", DG.SelectedRows(0).Index).Value.ToString()
        T_STATUS.Text = DG("Status", DG.SelectedRows(0).Index).Value.ToString()
        Client_ID = DG("Client_ID", DG.SelectedRows(0).Index).Value.ToString()

        ' An order already OnGoing cannot be sent to production again from this view.
        If T_STATUS.Text = "OnGoing" Then
            B_MOVE_TO_PRODUCTION.Visible = False
        Else
            B_MOVE_TO_PRODUCTION.Visible = True
        End If

        ' The picture is fetched again by ID, so the detail view has it even when the search
        ' skipped images.
        sql = "Select  CAST( image as XML ).value('.','varbinary(max)') as [Image]
                From Order_Main 
                where ID = @ID"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", T_Order_Number.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt1 As DataTable
        dt1 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_TEMP.DataSource = dt1

        Try
            ' Read from the table: Mono's grid makes no column for a byte() field (Windows makes an image column).
            Dim bytArray() As Byte = dt1.Rows(0)("Image")
            Dim m As New IO.MemoryStream(bytArray)
            ' Bytes that do not form a readable image also leave the box empty.
            Try
                PB1.BackgroundImage = Image.FromStream(m)
            Catch
                PB1.BackgroundImage = Nothing
            End Try

            m.Dispose()

        Catch
            ' The order has no picture (NULL): the one of the order opened before is not kept.
            PB1.BackgroundImage = Nothing
        End Try

        ' Lists only the detail lines of this order that are not flagged deleted.
        sql = " Select Type, Quantity, Notes
                    FROM        Order_Details Where Delete_Flag is Null 
                    and Order_Number=@Order_Number "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Order_Number", T_Order_Number.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Details.DataSource = dt
        DG_Details.Rows(0).Selected = False
        ' TP1 is removed only after everything has loaded, so a failure above leaves both tabs in
        ' TC.
        TC.Controls.Remove(TP1)
    End Sub

    ''' <summary>
    ''' Must run before any other handler, because it creates the shared connection and points it at
    ''' the second account.
    ''' </summary>
    Private Sub Frm_Operations_Torrinia_Online_Management_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        'Translate Form 
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ' Apply layout config
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        'Opens Connection
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Second Account Connectionstring")

        sql = "Select Count(*) from Order_Main"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dt1 As DataTable
        dt1 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()

        ' The form opens on the list tab; TP3 is added back only when a grid cell is clicked.
        TC.Controls.Remove(TP3)
        TP1.Show()

    End Sub

End Class
