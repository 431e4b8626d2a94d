' A Windows form for entering a production order: it fills the source and collection drop-downs
' from setup tables, keeps a quantity-to-produce box in step with the ordered and available
' quantities, and opens search and lookup forms. Other code sets the public C_ID field to a client
' ID. Double-clicking the client name box then loads that client from the Clients table and copies
' the row into the client edit form, including any stored fingerprint template. Every query shares
' the single connection con, which is opened just before each query and closed right after.
Imports System.Data.SqlClient
Imports DPFP.Capture
Imports System.Configuration
Imports Newtonsoft.Json


Public Class Frm_Operations_Production_Orders_Template1
    Dim sql As String
    Dim sql2 As String
    Dim sql3 As String
    Dim Rest_API As String
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim con3 As SqlConnection
    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim cmd3 As SqlCommand
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    Dim adp3 As SqlDataAdapter

    ''' <summary>
    ''' Client ID that other code sets before the name box is double-clicked; an empty value makes
    ''' the double-click do nothing.
    ''' </summary>
    Public C_ID As String


    Private Verificator As DPFP.Verification.Verification 'Comparison Algorithm (to compare one fingerprint to another)
    Private Capturer As DPFP.Capture.Capture 'Used for Capture of Finger Print
    Private Enroller As DPFP.Processing.Enrollment 'Used for creating the minutia template

    Public Delegate Sub FunctionCall()

    ''' <summary>
    ''' Each query's DataTable is bound to the DG_Temp grid, and the drop-down values are then read
    ''' back from that grid's first column.
    ''' </summary>
    Private Sub Frm_Operations_Production_Orders_Template1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        sql = " select Source FROM Setup_Source order by Source ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Temp.DataSource = DT
        Try
            Dim i As Integer = 0
            ' Adds the value from column 0 of each row, stopping when the index reaches Rows.Count
            ' - 1. Any exception, such as an empty grid, is swallowed and leaves the list with
            ' whatever was already added.
            Do
                CB_Source.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try

        ' Only the collection list is cleared first, so the source list keeps any items it had
        ' before each load.
        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT2)
        con.Close()
        DG_Temp.DataSource = DT2
        Try
            Dim i As Integer = 0
            Do
                CB_Collection.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' For example, 5 available and 12 ordered gives 7 to produce, while 3 ordered gives 0. Either
    ''' box being empty leaves the result untouched. Text that cannot convert to an integer raises
    ''' InvalidCastException, which is swallowed, so the previous result stays.
    ''' </summary>
    Private Sub T_Ordered_QTY_TextChanged(sender As Object, e As EventArgs) Handles T_Ordered_QTY.TextChanged
        If (T_Available_QTY.Text <> "") And (T_Ordered_QTY.Text <> "") Then
            Try
                If CInt(T_Available_QTY.Text) < CInt(T_Ordered_QTY.Text) Then
                    T_QTY_To_Produce.Text = CInt(T_Ordered_QTY.Text) - CInt(T_Available_QTY.Text)
                Else
                    T_QTY_To_Produce.Text = "0"
                End If
            Catch ex As InvalidCastException
            End Try
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub B_Search_Item_Click(sender As Object, e As EventArgs) Handles B_Search_Item.Click
        Frm_Lookup_Inventory_Search.Show()
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Production List Template1"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Client_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Client_Name.TextChanged

    End Sub

    Private Sub T_Client_Name_DoubleClick(sender As Object, e As EventArgs) Handles T_Client_Name.DoubleClick
        ' OPEN CONNECTION WITH CLIENT TABLE
        If C_ID <> "" Then
            ' ID is selected twice, so both columns 0 and 1 hold the ID. The grid reads below rely
            ' on this column order: for example, 8 is Fidelity_Discount, 12 is Block_Client and 19
            ' is Image_File_Directory.
            sql = " select  ID,ID,Name ,Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mobile2, Block_Client,Reference,BDAY_FLAG,DOB,Ring_Size,Account_balance_Gold,
                Image_File_name,Image_File_Directory,country from Clients where ID = @ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG.DataSource = DT

            Frm_Accounts_Client_New.B_Save1.Enabled = False
            Frm_Accounts_Client_New.B_Update1.Enabled = True
            Frm_Accounts_Client_New.B_Delete1.Enabled = True

            ' Both branches hide the discount label and box. Only the fidelity check box differs,
            ' and it is ticked only when the discount is neither "0" nor empty.
            If DG.Item(8, 0).Value.ToString = "0" Or DG.Item(8, 0).Value.ToString = "" Then
                Frm_Accounts_Client_New.L_Discount.Visible = False
                Frm_Accounts_Client_New.T_Discount.Visible = False
                Frm_Accounts_Client_New.CB_Fidelity.Checked = False
            Else
                Frm_Accounts_Client_New.L_Discount.Visible = False
                Frm_Accounts_Client_New.T_Discount.Visible = False
                Frm_Accounts_Client_New.CB_Fidelity.Checked = True

            End If

            Frm_Accounts_Client_New.Text = "Accounts -> Client -> Update"
            Frm_Accounts_Client_New.L_Client_ID.Visible = True

            Frm_Accounts_Client_New.Receiver = "Production List Template1"

            Frm_Accounts_Client_New.T_ID.Text = DG.Item(1, 0).Value.ToString
            Frm_Accounts_Client_New.Client_ID = DG.Item(1, 0).Value.ToString
            Frm_Accounts_Client_New.T_Name.Text = DG.Item(2, 0).Value.ToString
            Frm_Accounts_Client_New.T_Mobile.Text = DG.Item(4, 0).Value.ToString
            Frm_Accounts_Client_New.T_EMAIL.Text = DG.Item(5, 0).Value.ToString
            Frm_Accounts_Client_New.T_Address.Text = DG.Item(6, 0).Value.ToString

            Frm_Accounts_Client_New.T_Remarks.Text = DG.Item(7, 0).Value.ToString
            Frm_Accounts_Client_New.T_Discount.Text = DG.Item(8, 0).Value.ToString
            Frm_Accounts_Client_New.T_Code.Text = DG.Item(9, 0).Value.ToString
            Frm_Accounts_Client_New.CB_Group.Text = DG.Item(10, 0).Value.ToString
            Frm_Accounts_Client_New.T_MOF.Text = DG.Item(11, 0).Value.ToString


            ' Only a trimmed value of exactly "1" ticks the box; any other value, including an
            ' empty one, clears it.
            If DG.Item(12, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Block_Client.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Block_Client.Checked = False
            End If

            Frm_Accounts_Client_New.T_Reference.Text = DG.Item(13, 0).Value.ToString

            If DG.Item(14, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Bday_Flag.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Bday_Flag.Checked = False
            End If

            ' The "d" format writes the date of birth in the current culture's short date pattern.
            Frm_Accounts_Client_New.DTP_DOB.Text = String.Format("{0:d}", DG.Item(15, 0).Value)
            Frm_Accounts_Client_New.T_Ring_Size.Text = DG.Item(16, 0).Value.ToString
            Frm_Accounts_Client_New.File_Name = DG.Item(18, 0).Value.ToString
            Frm_Accounts_Client_New.Directory = DG.Item(19, 0).Value.ToString
            Frm_Accounts_Client_New.CB_Country.Text = DG.Item(20, 0).Value.ToString

            ' If the image cannot be loaded from the stored directory value, the exception is
            ' swallowed and the picture box keeps its previous image.
            Try
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = Image.FromFile(Frm_Accounts_Client_New.Directory)
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch ex As Exception
            End Try

            ' The lambda runs through the form's Invoke and assigns the fingerprint query to the
            ' shared sql field, which the command built next then uses.
            Invoke(New FunctionCall(
               Sub()
                   sql = "select ThumbImp from Clients where id = @ID ;"
               End Sub))

            cmd = New SqlCommand(sql, con)
            ' The ID for this query comes from grid column 0 of the row just loaded.
            cmd.Parameters.AddWithValue("@ID", DG.Item(0, 0).Value.ToString)

            con.Open()
            Dim reader As SqlDataReader = Nothing
            Try
                reader = cmd.ExecuteReader()


                If reader.HasRows Then
                    While reader.Read()
                        If reader.IsDBNull(0) = False Then


                            ' Builds a fingerprint template from the binary ThumbImp column read
                            ' as a stream. When several rows have non-null data, the last one read
                            ' is the one the client form keeps.
                            Dim votersFingers As New DPFP.Template(reader.GetStream(0))
                            If Not votersFingers Is Nothing Then
                                Frm_Accounts_Client_New.Template = votersFingers
                            End If

                        End If
                    End While
                End If
            Finally
                ' The reader and the connection are closed even if reading throws, so the next
                ' query can open con again.
                If reader IsNot Nothing Then reader.Close()
                con.Close()
            End Try

            ' The client edit form is shown only after all of its fields and the template have
            ' been set.
            Frm_Accounts_Client_New.Show()
        End If


    End Sub


End Class
