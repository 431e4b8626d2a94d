' Runs maintenance tasks for the form: three buttons shrink stored pictures in bulk, and toggle
' handlers write feature switches to configuration tables. The image tasks load oversized rows
' into a DataTable and decode each blob into PB_Gallery1's background image. A copy of that image
' goes through Cls_Other_Functions.ResizeAndPadImageWithCompression, and the JPEG bytes are
' written back by ID, with failed rows counted. The toggles read the control's Checked state, run
' a table-wide UPDATE, copy the value into the matching Frm_Main field and report the result.
' Every handler shares the form-level sql, cmd, adp and con, opening con only around each command,
' because SqlConnection.Open throws if the connection is already open.
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recompresses at most 100 non-deleted Inventory images over 200 KB, in ascending ID order, so
    ''' pressing the button again moves on to the next batch of images still over the limit.
    ''' </summary>
    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        ' The size test works in kilobytes: a 204,800-byte image gives exactly 200.0, which is not
        ' greater than 200, so it is skipped; a 205,824-byte image gives 201.0 and is selected.
        sql = " SELECT   Top 100   ID,  Image_DB
            FROM  Inventory where delete_Flag='0' 
           and  (DATALENGTH(image_DB) / 1024.0) > 200
            order by id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill loads every selected row into dt before the loop starts, and con is closed again so
        ' each update below can open it afresh.
        adp.Fill(dt)
        con.Close()

        Dim i As String
        Dim failedRows As Integer = 0

        ' With no matching rows the loop body never runs, and the success message is still shown.
        For index = 0 To dt.Rows.Count - 1
            i = dt.Rows(index).ItemArray(0)
            'Convert Binary To Image
            Dim OldImage As Image = PB_Gallery1.BackgroundImage
            Try
                Dim M As New MemoryStream(CType(dt.Rows(index)("Image_DB"), Byte()))
                Using Src As Image = Image.FromStream(M)
                    ' Copying into a new Bitmap detaches the picture from the stream, which GDI+
                    ' otherwise needs to keep open; this is why Src and M can be released straight
                    ' away.
                    PB_Gallery1.BackgroundImage = New Bitmap(Src)
                End Using
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                M.Dispose()
            Catch
                ' A blob that will not decode leaves the picture empty, so the New Bitmap call in
                ' the update block throws and the row is counted as failed rather than written.
                PB_Gallery1.BackgroundImage = Nothing

            End Try
            If OldImage IsNot Nothing Then OldImage.Dispose()

            sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            'SQL Code For Inserting The Binary To Database 
            Dim M2 As New MemoryStream
            Try
                Dim B As New Bitmap(PB_Gallery1.BackgroundImage)

                ' The second argument is 500 here, while Button66 and Button67 pass 200 for the
                ' same call.
                Dim ResizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(B, 1, 500)
                ResizedImage.Save(M2, Imaging.ImageFormat.Jpeg)
                ResizedImage.Dispose()
                B.Dispose()
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = i
                ' The parameter gets the whole JPEG buffer from M2.ToArray, and the row is matched
                ' on its ID converted to text.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = M2.ToArray()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch
                ' Any failure in resizing, encoding or updating costs only this row; the loop
                ' carries on with the next ID.
                failedRows += 1
            Finally
                ' Closing in Finally makes sure con is closed even after an exception, so the next
                ' iteration's con.Open does not meet an open connection.
                con.Close()
            End Try
            'ByUsing Memory Stream 

            M2.Flush()
            M2.Dispose()
        Next
        ' The message reports how many rows were left unchanged, for example "rows not updated: 3"
        ' when three rows threw.
        If failedRows > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Completed, rows not updated: " & failedRows)
        Else
            Cls_Other_Functions.LocalizedMsgBox("Completed Successfully")
        End If


    End Sub
    ''' <summary>
    ''' Recompresses every Product Image2 over 50 KB, with no row limit and no delete-flag filter,
    ''' processing from the highest ID down.
    ''' </summary>
    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click
        sql = " SELECT        ID,  Image2
            FROM  Product 
                Where   (DATALENGTH(Image2) / 1024.0) > 50
                     order by id desc "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        Dim i As String
        Dim failedRows As Integer = 0

        For index = 0 To dt.Rows.Count - 1
            i = dt.Rows(index).ItemArray(0)
            'Convert Binary To Image

            Dim M As New MemoryStream(CType(dt.Rows(index)("Image2"), Byte()))
            ' The loop works the same way as in Button65; only the table, the column and the
            ' second resize argument differ.
            Dim OldImage As Image = PB_Gallery1.BackgroundImage
            Try
                Using Src As Image = Image.FromStream(M)
                    PB_Gallery1.BackgroundImage = New Bitmap(Src)
                End Using
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
            If OldImage IsNot Nothing Then OldImage.Dispose()
            ' The zoom layout is applied whether or not decoding succeeded.
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            M.Dispose()


            sql = " Update Product set
                            Image2=@Image2
                            Where ID=@ID  "
            'SQL Code For Inserting The Binary To Database 
            Dim M2 As New MemoryStream
            Try
                ' The Using block releases B even when the resize call throws.
                Using B As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim ResizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(B, 1, 200)
                    ResizedImage.Save(M2, Imaging.ImageFormat.Jpeg)
                    ResizedImage.Dispose()
                End Using
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = i
                cmd.Parameters.Add("@Image2", SqlDbType.Image).Value = M2.ToArray()
                cmd.ExecuteNonQuery()
            Catch
                failedRows += 1
            Finally
                con.Close()
            End Try
            'ByUsing Memory Stream 

            M2.Flush()
            M2.Dispose()
        Next
        If failedRows > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Completed, rows not updated: " & failedRows)
        Else
            Cls_Other_Functions.LocalizedMsgBox("Completed Successfully")
        End If

    End Sub

    ''' <summary>
    ''' Limited to non-deleted Inventory rows whose Inventory_Type is 'Purchase Order' and whose
    ''' image is over 50 KB, all processed in one pass, with 200 passed to the resize call.
    ''' </summary>
    Private Sub Button67_Click(sender As Object, e As EventArgs) Handles Button67.Click
        sql = " SELECT        ID,  Image_DB
            FROM  Inventory where delete_Flag='0' and Inventory_Type='Purchase Order'
           and  (DATALENGTH(image_DB) / 1024.0) > 50
            order by id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        Dim i As String
        Dim failedRows As Integer = 0

        For index = 0 To dt.Rows.Count - 1
            i = dt.Rows(index).ItemArray(0)
            'Convert Binary To Image
            Dim OldImage As Image = PB_Gallery1.BackgroundImage
            Try
                Dim M As New MemoryStream(CType(dt.Rows(index)("Image_DB"), Byte()))
                Using Src As Image = Image.FromStream(M)
                    PB_Gallery1.BackgroundImage = New Bitmap(Src)
                End Using
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                M.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
            If OldImage IsNot Nothing Then OldImage.Dispose()

            sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            'SQL Code For Inserting The Binary To Database 
            Dim M2 As New MemoryStream
            Try
                Dim B As New Bitmap(PB_Gallery1.BackgroundImage)

                Dim ResizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(B, 1, 200)
                ResizedImage.Save(M2, Imaging.ImageFormat.Jpeg)
                ResizedImage.Dispose()
                B.Dispose()
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = i
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = M2.ToArray()

                cmd.ExecuteNonQuery()
                con.Close()
            Catch
                failedRows += 1
            Finally
                con.Close()
            End Try
            'ByUsing Memory Stream 

            M2.Flush()
            M2.Dispose()
        Next
        If failedRows > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Completed, rows not updated: " & failedRows)
        Else
            Cls_Other_Functions.LocalizedMsgBox("Completed Successfully")
        End If
    End Sub

    ''' <summary>
    ''' Opens the inventory validation form for the mobile app.
    ''' </summary>
    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click
        Frm_Operations_Inventory_Validation_Mobile_App.Show()
    End Sub

    ''' <summary>
    ''' Asks a new CLS_RFID_Reader for a tag encoding and shows the returned text in T_RFID.
    ''' </summary>
    Private Sub B_RFID_Click(sender As Object, e As EventArgs) Handles B_RFID.Click
        Dim RFID As New CLS_RFID_Reader
        T_RFID.Text = RFID.GetTagEncoding()
    End Sub

    Private Sub TG_Production_Module3_Load(sender As Object, e As EventArgs) Handles TG_Production_Module3.Load

    End Sub

    ''' <summary>
    ''' Every toggle follows this shape: when Checked reads False the feature is switched on ('1'),
    ''' otherwise off ('0'). The Frm_Main field is set to the same value as the database, and Result
    ''' picks the word shown to the user.
    ''' </summary>
    Private Sub TG_Quote_Management_Click(sender As Object, e As EventArgs) Handles TG_Quote_Management.Click
        If TG_Quote_Management.Checked = False Then
            ' There is no WHERE clause, so every row of VELTENIX_App_Config gets the new value.
            sql = ("Update VELTENIX_App_Config Set Quote_Management='1'")
            Result = "Enabled"

            ' Setting the field on Frm_Main keeps the in-memory setting the same as the value just
            ' written.
            Frm_Main.Quote_Management = "1"

        Else
            sql = ("Update VELTENIX_App_Config Set Quote_Management='0'")
            Result = "Disabled"

            Frm_Main.Quote_Management = "0"

        End If
        ' The command is built only after the branch has chosen sql, so both branches share the
        ' same execute-and-close steps.
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Quote_Management " + Result + " !")
    End Sub

    ''' <summary>
    ''' Switches Allow_Zero_Gold_Prduction on every VELTENIX_App_Config row, following the same
    ''' Checked rule as Quote_Management.
    ''' </summary>
    Private Sub TG_Allow_Zero_Gold_Prduction_Click(sender As Object, e As EventArgs) Handles TG_Allow_Zero_Gold_Prduction.Click


        If TG_Allow_Zero_Gold_Prduction.Checked = False Then
            sql = ("Update VELTENIX_App_Config Set Allow_Zero_Gold_Prduction='1'")
            Result = "Enabled"

            Frm_Main.Allow_Zero_Gold_Prduction = "1"

        Else
            sql = ("Update VELTENIX_App_Config Set Allow_Zero_Gold_Prduction='0'")
            Result = "Disabled"

            Frm_Main.Allow_Zero_Gold_Prduction = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Allow_Zero_Gold_Prduction " + Result + " !")
    End Sub

    ''' <summary>
    ''' Switches the Sales_Clients_Supplier column; the control name differs slightly from the
    ''' column and Frm_Main field it drives.
    ''' </summary>
    Private Sub TG_Sales_Client_Supplier_Click(sender As Object, e As EventArgs) Handles TG_Sales_Client_Supplier.Click
        If TG_Sales_Client_Supplier.Checked = False Then
            sql = ("Update VELTENIX_App_Config Set Sales_Clients_Supplier='1'")
            Result = "Enabled"

            Frm_Main.Sales_Clients_Supplier = "1"

        Else
            sql = ("Update VELTENIX_App_Config Set Sales_Clients_Supplier='0'")
            Result = "Disabled"

            Frm_Main.Sales_Clients_Supplier = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Sales_Clients_Supplier " + Result + " !")
    End Sub

    ''' <summary>
    ''' Switches Secondary_Currency_Feature in the database and on Frm_Main.
    ''' </summary>
    Private Sub TG_Secondary_Currency_Feature_Click(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_Feature.Click
        If TG_Secondary_Currency_Feature.Checked = False Then
            sql = ("Update VELTENIX_App_Config Set Secondary_Currency_Feature='1'")
            Result = "Enabled"
            Frm_Main.Secondary_Currency_Feature = "1"

        Else
            sql = ("Update VELTENIX_App_Config Set Secondary_Currency_Feature='0'")
            Result = "Disabled"
            Frm_Main.Secondary_Currency_Feature = "0"

        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Secondary_Currency_Feature " + Result + " !")
    End Sub

    ''' <summary>
    ''' Switches Split_Charges in the database and on Frm_Main.
    ''' </summary>
    Private Sub TG_Split_Charges_Click(sender As Object, e As EventArgs) Handles TG_Split_Charges.Click
        If TG_Split_Charges.Checked = False Then
            sql = ("Update VELTENIX_App_Config Set Split_Charges='1'")
            Result = "Enabled"
            Frm_Main.Split_Charges = "1"

        Else
            sql = ("Update VELTENIX_App_Config Set Split_Charges='0'")
            Result = "Disabled"
            Frm_Main.Split_Charges = "0"

        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Split_Charges " + Result + " !")
    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Prefix_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Prefix.Click
        If TG_Diamond_PO_Stones_Tag_Show_Prefix.Checked = False Then
            ' This toggle writes to the License table rather than VELTENIX_App_Config, and with no
            ' WHERE clause every License row is changed.
            sql = ("Update License Set Diamond_PO_Stones_Tag_Show_Prefix='1'")
            Result = "Enabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1"

        Else
            sql = ("Update License Set Diamond_PO_Stones_Tag_Show_Prefix='0'")
            Result = "Disabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "0"

        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Diamond_PO_Stones_Tag_Show_Prefix " + Result + " !")
    End Sub

    ''' <summary>
    ''' Unlike the other toggles, this one keeps its message word in the local ModuleResult and
    ''' leaves the form-level Result untouched.
    ''' </summary>
    Private Sub TG_Production_Module3_Click(sender As Object, e As EventArgs) Handles TG_Production_Module3.Click
        Dim ModuleResult As String
        If TG_Production_Module3.Checked = False Then
            ' This handler writes to VELTENIX_Config, not VELTENIX_App_Config, and stores a module name
            ' instead of '1'/'0'. Switching it on selects Module3; switching it off falls back to
            ' Module2.
            sql = ("Update VELTENIX_Config Set Default_Production_Module ='Module3'  ")
            ModuleResult = "Enabled"
            Frm_Main.Default_Production_Module = "Module3"
        Else
            sql = ("Update VELTENIX_Config Set Default_Production_Module='Module2'  ")
            ModuleResult = "Disabled"
            Frm_Main.Default_Production_Module = "Module2"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The message shows Enabled or Disabled rather than the module name, so switching off
        ' writes Module2 but displays "Default Production Module is set to Disabled !".
        Cls_Other_Functions.LocalizedMsgBox("Default Production Module is set to " + ModuleResult + " !")
    End Sub


End Class
