' Prepares the gold/silver purchase-order form and fills its item fields from stock. On load it
' reads settings from Frm_Main to show or hide optional fields and set defaults. It then opens the
' shared connection `con` and fills the group list, using DG_Temp as a scratch grid. Closing is
' blocked while unsaved rows remain. Load_Existing_Barcode reuses the same `sql`, `cmd`, `adp` and
' DG_Temp state to copy one stored inventory row into the form. The two colour routines recurse
' through panels and repaint grids and input controls.
Imports System.Data.SqlClient
Imports AForge.Video.DirectShow
Imports AForge.Video
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Timers

Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends each character's Asc code as uppercase hex with at least two digits, so "AB" gives
    ''' 65 and 66 and returns "4142". An empty input returns "".
    ''' </summary>
    Public Function StringToHex(input As String) As String
        Dim hex As String = ""
        For Each c As Char In input
            hex &= Asc(c).ToString("X2")
        Next
        Return hex
    End Function

    Private Sub Frm_Operations_PO_Gold_Monture_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing goes ahead when Save_Flag is "1" or when DG has exactly one row. Any other row
        ' count, zero included, shows the message and cancels the close.
        If Save_Flag = "1" Then
        Else
            If DG.RowCount = 1 Then

            Else
                Cls_Other_Functions.LocalizedMsgBox("You need to save before closing", MsgBoxStyle.Information, "")
                e.Cancel = True
            End If
        End If
        ' This runs only when the close goes ahead. Errors from closing the port are
        ' ignored.
        If Not e.Cancel Then
            Try
                comPort1.Close()
            Catch
            End Try
        End If
    End Sub
    Private Sub Frm_Operations_PO_Gold_Monture_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The connection string is taken by index from the first appSettings entry, so the order
        ' of entries in the config file matters. `con` has to be assigned here, before the queries
        ' further down use it.
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Each of the four optional fields works the same way. An empty caption hides both the
        ' input and its label. A non-empty caption shows the input and copies the caption to the
        ' label, leaving the label's visibility as designed.
        If Frm_Main.Other1 <> "" Then
            CB_Other1.Visible = True
            L_Other1.Text = Frm_Main.Other1
        Else
            CB_Other1.Visible = False
            L_Other1.Visible = False
        End If
        If Frm_Main.Other2 <> "" Then
            CB_Other2.Visible = True
            L_Other2.Text = Frm_Main.Other2
        Else
            CB_Other2.Visible = False
            L_Other2.Visible = False
        End If
        If Frm_Main.Other3 <> "" Then
            T_Other3.Visible = True
            L_Other3.Text = Frm_Main.Other3
        Else
            T_Other3.Visible = False
            L_Other3.Visible = False
        End If
        If Frm_Main.Other4 <> "" Then
            T_Other4.Visible = True
            L_Other4.Text = Frm_Main.Other4
        Else
            T_Other4.Visible = False
            L_Other4.Visible = False
        End If
        PO_Directory = Frm_Main.PO_Directory
        Monture_Directory = Frm_Main.Monture_Directory
        Labor_Multiplier = Frm_Main.Gold_Purchase_Labor_Multiplier
        Labor_Additional = Frm_Main.Gold_Purchase_Labor_Additional
        CB_Stock_Type.Text = Frm_Main.Default_Stock_Type_PO_Gold
            If Frm_Main.Main_Gold_Fund_Type<>"" then
        L_Equivalent_Gold.text="Equivalent "+Frm_Main.Main_Gold_Fund_Type+" (g)"
            Else
                L_Equivalent_Gold.text="Equivalent 995 (g)"
            end if

        ' Empty labor settings fall back to the strings "1" and "0".
        If Labor_Multiplier = "" Then Labor_Multiplier = "1"
        If Labor_Additional = "" Then Labor_Additional = "0"

        ' Any other setting value leaves the label text as designed.
        If Frm_Main.Conf_Margin_Profit.Trim = "Multiplier" Then
            L_MarginProfit.Text = "MARGIN PROFIT MULTIPLIER"
        ElseIf Frm_Main.Conf_Margin_Profit.Trim = "Percentage" Then
            L_MarginProfit.Text = "% MARING PROFIT"
        End If
        ' The secondary-currency box is shown only when that option is "1". Otherwise it is hidden
        ' and forced unchecked, so a hidden box never stays checked.
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            CB_Prices_Secondary_Currency.Visible = True
            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If
            CB_Prices_Secondary_Currency.Text = "Prices in " & Frm_Main.Secondary_Currency_Label
        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False
        End If
        ' Per-form state starts fresh: no certificate, unsaved, and stamped with the load time.
        Certificate_Flag = "0"
        Entry_Date = Now
        Save_Flag = "0"
        Load_drop_down_lists()
        B_Existing_Barcode.Visible = True
        If Frm_Main.PO_Cost_To_Supplier = "1" Then
            CB_Add_Cost_To_Supplier.Checked = True
        Else
            CB_Add_Cost_To_Supplier.Checked = False
        End If

        CB_Warehouse.Text = Frm_Main.Default_Warehouse
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Group.Items.Clear()
        ' The item groups are queried into DG_Temp, and the list is then filled by reading the
        ' grid cells.
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Inv As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Inv)
        con.Close()
        DG_Temp.DataSource = dt_Inv
        Dim i As Integer
        Try
            i = 0
            ' The loop adds rows from i = 0 and stops once i equals Rows.Count - 1, so the grid's
            ' last row is never added. For example, with Rows.Count = 4, rows 0, 1 and 2 are
            ' added. Reading a row whose cell value is Nothing, or running past the end, throws,
            ' and the empty Catch ends the fill.
            Do While 1
                CB_Group.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
                If i = DG_Temp.Rows.Count - 1 Then Exit Do
            Loop
        Catch
        End Try


        CB_Warehouse.Items.Clear()
        ' Items is cleared before binding, and the display column is taken from the warehouse
        ' table Frm_Main holds for the user.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Binding a DataSource selects the first warehouse, so the default warehouse is set again
        ' after binding. The order's header row, written with the number, takes this warehouse.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        Load_PO_Number()

        ' For one configured business name, the tab order is set to run through type, category,
        ' weight, labor cost and Add, and focus starts on the item type.
        If Frm_Main.Business_Name = "DorleTec" Then

            CB_Item_Type.TabIndex = "100"
            CB_Category.TabIndex = "101"
            T_Weight.TabIndex = "102"
            T_Labor_Cost_Price_Usd.TabIndex = "103"
            B_Add.TabIndex = "104"
            CB_Item_Type.Focus()

        End If

        ' For that other business name, only the Admin profile may change whether cost is added to
        ' the supplier. Every other combination leaves the box enabled.
        If Frm_Main.User_Profile <> "Admin" And (Frm_Main.Business_Name = "Solvilio Jewelry") Then
            CB_Add_Cost_To_Supplier.Enabled = False
        Else
            CB_Add_Cost_To_Supplier.Enabled = True
        End If

        ' The scale is checked only when the main form's label reads exactly "Balance Connected"
        ' or its uppercase form. Any other casing skips the check.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Check_Scale_Connectivity()
        End If

    End Sub

    ''' <summary>
    ''' Only direct children of type DataGridView, Label, TextBox or ComboBox are coloured, and
    ''' Panels are handled recursively. Other control types inside the parent keep their own
    ''' colours.
    ''' </summary>
    Sub SetControlColors(parentControl As Control, backColor As Color, foreColor As Color)
        parentControl.BackColor = backColor
        parentControl.ForeColor = foreColor

        For Each control As DataGridView In parentControl.Controls.OfType(Of DataGridView)()
            control.BackgroundColor = backColor
            control.DefaultCellStyle.BackColor = backColor
            control.DefaultCellStyle.ForeColor = foreColor
        Next

        For Each control As Label In parentControl.Controls.OfType(Of Label)()
            control.BackColor = backColor
            control.ForeColor = foreColor
        Next
        For Each control As TextBox In parentControl.Controls.OfType(Of TextBox)()
            control.BackColor = backColor
            control.ForeColor = foreColor
        Next
        For Each control As ComboBox In parentControl.Controls.OfType(Of ComboBox)()
            control.BackColor = backColor
            control.ForeColor = foreColor
        Next
        For Each Ctrl As Control In parentControl.Controls.OfType(Of Panel)()
            SetControlColors(Ctrl, backColor, foreColor)
        Next
    End Sub

    ''' <summary>
    ''' Colours the parent and its direct grids only. Labels, text boxes and combos placed directly
    ''' on the parent are left alone, while every Panel child gets the full SetControlColors
    ''' treatment.
    ''' </summary>
    Sub SetControlColors2(parentControl As Control, backColor As Color, foreColor As Color)
        parentControl.BackColor = backColor
        parentControl.ForeColor = foreColor
        For Each control As DataGridView In parentControl.Controls.OfType(Of DataGridView)()
            control.BackgroundColor = backColor
            control.DefaultCellStyle.BackColor = backColor
            control.DefaultCellStyle.ForeColor = foreColor
        Next
        For Each Ctrl As Control In parentControl.Controls.OfType(Of Panel)()
            SetControlColors(Ctrl, backColor, foreColor)
        Next


    End Sub

    ''' <summary>
    ''' Expects Existing_Barcode to be set and the warehouse chosen. Only the first match by
    ''' ascending ID is used. Cells are read by position, so the SELECT column order must match the
    ''' indexes below.
    ''' </summary>
    Public Sub Load_Existing_Barcode()
        sql = " select  Category,ID,Barcode,CT_ID,Description,Image_File_Name, " &
    "Image_File_Directory,G_Weight_Gold,G_Stock_Type, " &
    "G_Labor_Cost_Price,G_Labor_Selling_Price,G_Margin_Profit,G_Color,G_Size,G_Item_Type,qty, " &
    "G_Set_Pieces,S_ID,PO_ID,G_Loss,G_Labor_Cost_Fixed, " &
    "G_Labor_Selling_Fixed,Image_DB   From Inventory I where   Barcode = @Barcode " & vbCrLf &
    "                And delete_flag='0' and Warehouse=@Warehouse order by ID asc "

        cmd = New SqlCommand(sql, con)
        ' Appending "" turns a Nothing barcode into an empty string parameter.
        cmd.Parameters.AddWithValue("@Barcode", Existing_Barcode & "")
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Inv As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Inv)
        Finally
            ' The Finally closes the connection even if the fill throws.
            con.Close()
        End Try
        DG_Temp.DataSource = dt_Inv

        ' Prefix is cleared for every barcode load.
        Prefix = ""

        CB_Category.Text = DG_Temp.Item(0, 0).Value.ToString
        Inventory_ID = DG_Temp.Item(1, 0).Value.ToString
        CT_ID = DG_Temp.Item(3, 0).Value.ToString
        ' Column 2 is the Barcode, and it goes into the reference-number box. Columns 17 and 18
        ' (S_ID, PO_ID) are selected but not read.
        T_Ref_Number.Text = DG_Temp.Item(2, 0).Value.ToString
        T_Description.Text = DG_Temp.Item(4, 0).Value.ToString
        File_Name = DG_Temp.Item(5, 0).Value.ToString
        Directory = DG_Temp.Item(6, 0).Value.ToString
        T_Weight.Text = DG_Temp.Item(7, 0).Value.ToString
        ' Current_Weight keeps the stored weight even when the box is cleared for Bulk items
        ' below.
        Current_Weight = DG_Temp.Item(7, 0).Value.ToString

        CB_Stock_Type.Text = DG_Temp.Item(8, 0).Value.ToString
        T_Labor_Cost_Price_Usd.Text = DG_Temp.Item(9, 0).Value.ToString
        T_Labor_Selling_Price_USD.Text = DG_Temp.Item(10, 0).Value.ToString
        T_Margin_Profit_Percentage.Text = DG_Temp.Item(11, 0).Value.ToString
        CB_COLOR.Text = DG_Temp.Item(12, 0).Value.ToString
        CB_SIZE.Text = DG_Temp.Item(13, 0).Value.ToString
        CB_Item_Type.Text = DG_Temp.Item(14, 0).Value.ToString
        Current_Qty = DG_Temp.Item(15, 0).Value.ToString
        CB_Set_Pieces.Text = DG_Temp.Item(16, 0).Value.ToString
        T_Loss_Percentage.Text = DG_Temp.Item(19, 0).Value.ToString
        T_Labor_Cost_Price_Fixed.Text = DG_Temp.Item(20, 0).Value.ToString
        T_Labor_Selling_Price_Fixed.Text = DG_Temp.Item(21, 0).Value.ToString
        If CB_Item_Type.Text = "Bulk" Then
            T_Weight.Text = ""
        End If

        ' When images are stored in the database, the bytes in column 22 are decoded and copied
        ' into a new Bitmap, so the stream and the decoded image can be released. Any failure,
        ' such as a null or unreadable value, clears the picture.
        If Frm_Main.Images_Location = "DB" Then
            Try
                Dim ms As New MemoryStream(CType(DG_Temp.Item(22, 0).Value, Byte()))
                Using img As Image = Image.FromStream(ms)
                    PB_Gallery1.BackgroundImage = New Bitmap(img)
                End Using
                ms.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        Else
            Try
                ' The Image_File_Directory value is used as the full image path. If loading fails,
                ' a fixed empty-gallery file is shown instead. An error from that fallback is not
                ' caught here.
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
                PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End Try
        End If
    End Sub

End Class
