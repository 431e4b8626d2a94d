''' <summary>
''' Displays one inventory item. On load it localizes and lays out the controls, then queries the
''' Inventory table for the row whose key the caller placed in the public ID field. The result is
''' bound to the grid DG, and each text box, combo box and check box is filled by column position
''' from row 0 of that grid. The picture box loads the stored image path. The cost and remarks boxes
''' are taken from the production inventory maintenance form, so that form's values must be in place
''' before this one loads.
''' </summary>
Public Class Frm_Cart_Diamond_PO


    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Must be set before the form is shown, because Load reads it only once; Nothing is sent to
    ''' the query as an empty string.
    ''' </summary>
    Public ID As String
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim File_Name As String
    Dim Directory As String

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub


    Private Sub Frm_Cart_Diamond_PO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)


        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        ' The connection string is the first appSettings entry by position, not by key, so
        ' reordering the config file changes which database is used.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        ' ID is selected twice, so columns 0 and 1 both hold the ID and Barcode is at index 2.
        ' Every DG.Item index below depends on this exact column order; for example, Labor_Gram_A
        ' is index 40. Only rows not flagged deleted, with Inventory_Type Production, Diamond PO
        ' or Gold PO, are returned.
        sql = " select    ID,ID,Barcode,  Category, Description,QTY,G_Weight_Gold,G_Stock_Type,G_Weight_Gold2,G_Stock_Type2,MD_Carat, MD_Stones_Qty,OD_Carat, OD_Stones_Qty,CS_Carat, CS_Stones_Qty,T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Highlight,Fixed_Cost_Price,Fixed_Selling_Price   ,Image_File_Name, Image_File_Directory,G_Loss,G_Loss2,Inventory_Type,Prefix1,Prefix2,Prefix3,MD_Carat_Price,MD_Specs,OD_Carat_Price,OD_Specs,CS_Carat_Price,CS_Specs,warehouse, T_Equivalent_Gold_18K, T_Equivalent_Silver_952,Labor_Gram_A,Labor_Gram_B,T_Total_Labor, T_Total_Diamonds_Stones,T_Polish, T_Settings, T_Other1, T_Other2  From Inventory    where delete_flag='0' and ID=@ID   and ( Inventory_Type ='Production' or Inventory_Type='Diamond PO' or Inventory_Type='Gold PO')  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(ID, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim T As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(T)
        con.Close()
        ' The fields below are read from the grid rather than from T, by (column, row) position,
        ' always row 0.
        DG.DataSource = T
        ' Any failure, such as no matching row, jumps to the Catch, which reports the error and
        ' leaves the remaining fields at their designer defaults (Qty "1", stock type "18K").
        Try

            T_Barcode.Text = DG.Item(2, 0).Value.ToString
            CB_Category.Text = DG.Item(3, 0).Value.ToString
            T_Description.Text = DG.Item(4, 0).Value.ToString
            T_Qty.Text = DG.Item(5, 0).Value.ToString

            CB_Stock_Type_A.Text = DG.Item(7, 0).Value.ToString
            CB_Stock_Type_B.Text = DG.Item(9, 0).Value.ToString

            T_MD_Carat.Text = DG.Item(10, 0).Value.ToString
            T_MD_Stone_Count.Text = DG.Item(11, 0).Value.ToString
            T_OD_Carat.Text = DG.Item(12, 0).Value.ToString
            T_OD_Stone_Count.Text = DG.Item(13, 0).Value.ToString
            T_CS_Carat.Text = DG.Item(14, 0).Value.ToString
            T_CS_Stone_Count.Text = DG.Item(15, 0).Value.ToString


            ' This database value is replaced further down by the production maintenance form's
            ' overall cost, so it stays visible only if a step in between throws.
            T_P_Overall_Cost.Text = DG.Item(16, 0).Value.ToString

            ' The two gold weight columns, 6 and 8, fill both the tagged weight boxes and the gold
            ' weight boxes with the same numbers.
            T_Tagged_Weight_A.Text = DG.Item(6, 0).Value.ToString
            T_Tagged_Weight_B.Text = DG.Item(8, 0).Value.ToString

            T_Weight_Gold_A.Text = DG.Item(6, 0).Value.ToString
            T_Weight_Gold_B.Text = DG.Item(8, 0).Value.ToString

            T_P_Total_Cost.Text = DG.Item(17, 0).Value.ToString

            ' Only a trimmed "1" checks the box; "0", blank or a DBNull value, which gives an
            ' empty string, leaves it unchecked.
            If DG.Item(21, 0).Value.ToString.Trim = "1" Then
                CB_Fixed_Cost_Price.Checked = True
            Else
                CB_Fixed_Cost_Price.Checked = False
            End If


            If DG.Item(22, 0).Value.ToString.Trim = "1" Then
                CB_Fixed_Selling_Price.Checked = True
            Else
                CB_Fixed_Selling_Price.Checked = False
            End If
            File_Name = DG.Item(23, 0).Value.ToString
            Directory = DG.Item(24, 0).Value.ToString
            Try
                ' The directory column is used as the full image path. If loading it fails, a
                ' fixed placeholder file is shown instead; if that file also fails, the exception
                ' reaches the outer Catch and every field after this point keeps its default.
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
                PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End Try


            T_Loss_Percentage_A.Text = DG.Item(25, 0).Value.ToString
            T_Loss_Percentage_B.Text = DG.Item(26, 0).Value.ToString

                CB_Prefix1.Text = DG.Item(28, 0).Value.ToString
                CB_Prefix2.Text = DG.Item(29, 0).Value.ToString
                CB_Prefix3.Text = DG.Item(30, 0).Value.ToString
                T_MD_Price_Carat.Text = DG.Item(31, 0).Value.ToString
                T_MD_Specs.Text = DG.Item(32, 0).Value.ToString
                T_OD_Price_Carat.Text = DG.Item(33, 0).Value.ToString
                T_OD_Specs.Text = DG.Item(34, 0).Value.ToString
                T_CS_Price_Carat.Text = DG.Item(35, 0).Value.ToString
                T_CS_Specs.Text = DG.Item(36, 0).Value.ToString
                T_Labor_Gram_A.Text = DG.Item(40, 0).Value.ToString
                T_Labor_Gram_B.Text = DG.Item(41, 0).Value.ToString

            ' Reads the default instance of the production maintenance form, replacing the costs
            ' loaded from the database above with whatever text that form currently holds.
            T_P_Overall_Cost.Text = Frm_Operations_Inventory_Maintenance_Production.T_P_Overall_Cost.Text
            T_P_Total_Cost.Text = Frm_Operations_Inventory_Maintenance_Production.T_P_Total_Cost.Text

            T_Remarks.Text = Frm_Operations_Inventory_Maintenance_Production.T_Remarks.Text
                ' The cost breakdown columns, 42 to 47, are read last, so an error here leaves
                ' only these boxes unfilled.
                T_P_Total_Labor.Text = DG.Item(42, 0).Value.ToString
                T_P_Total_Diamond_Stones.Text = DG.Item(43, 0).Value.ToString
                T_P_Polish.Text = DG.Item(44, 0).Value.ToString
                T_P_Settings.Text = DG.Item(45, 0).Value.ToString
                T_P_Other1.Text = DG.Item(46, 0).Value.ToString
                T_P_Other2.Text = DG.Item(47, 0).Value.ToString

        Catch ex As Exception
            ' The form stays open after the message, keeping every field that was filled before
            ' the failure.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
