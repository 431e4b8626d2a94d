' Turns the item entered on the form into label rows in the Z_Barcode table, passes them to the
' configured print path, and lets Clear_Fields reset the form for the next item. Print_Barcode
' fills empty labor boxes with zero and clears this counter's queued rows. It then builds the
' label text lines from the prices and inserts one row, or one row per copy, depending on the item
' type and stock flags. All SQL runs through the shared cmd, con and sql fields, so each command
' must be created before Add_Param binds values to it.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds a parameter to whatever command cmd currently holds, so call it only after the
    ''' matching New SqlCommand. A Nothing value becomes an empty string, so no parameter is ever
    ''' null and every value is sent as text.
    ''' </summary>
    Private Sub Add_Param(ByVal Name As String, ByVal Value As String)
        cmd.Parameters.AddWithValue(Name, If(Value, ""))
    End Sub

    'Print Barcodes
    Sub Print_Barcode()

        ' Empty labor prices become "0" so the CDbl comparisons below can parse them. The zero is
        ' also written back into the textboxes.
        If T_Labor_Selling_Price_Fixed.Text = "" Then T_Labor_Selling_Price_Fixed.Text = "0"
        If T_Labor_Selling_Price_USD.Text = "" Then
            T_Labor_Selling_Price_USD.Text = "0"
        End If

        ' Price text picks one form from the two selling prices: USD 0 and fixed 25 gives "25",
        ' USD 15 and fixed 0 gives "L:15", and both set gives "L:15F:25".
        Dim Line2 As String
        If CDbl(T_Labor_Selling_Price_USD.Text) = 0 Then
            Line2 = T_Labor_Selling_Price_Fixed.Text
        ElseIf CDbl(T_Labor_Selling_Price_Fixed.Text) = 0 Then
            Line2 = "L:" & T_Labor_Selling_Price_USD.Text
        Else
            Line2 = "L:" & T_Labor_Selling_Price_USD.Text & "F:" & T_Labor_Selling_Price_Fixed.Text
        End If

        ' The rounded weight is written back to the textbox, so Weight_Gold, Line6 and the VELTENIX
        ' print all use it. An empty or non-numeric weight throws here.
        T_Weight.Text = Math.Round(CDbl(T_Weight.Text), 2)
        ' The counter's queue is cleared unless printing is External. Any failure here stops
        ' the print before new rows are added.
        Try

            If Not Frm_Main.Barcode_Print_From = "External" Then
                sql = " delete Z_Barcode Where Counter=@Counter "
                cmd = New SqlCommand(sql, con)
                Add_Param("@Counter", Frm_Main.Counter)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Exit Sub
        Finally
            con.Close()
        End Try

        ' Cost lines are left empty when the cost is zero, so the label shows nothing rather than
        ' "FC0". T_Labor_Cost_Price_Usd gets no default, so CDbl needs it to already hold a
        ' number.
        If T_Labor_Cost_Price_Fixed.Text = "" Then T_Labor_Cost_Price_Fixed.Text = "0"
        Dim Line3 As String
        If CDbl(T_Labor_Cost_Price_Fixed.Text) > 0 Then
            Line3 = "FC" & T_Labor_Cost_Price_Fixed.Text
        Else
            Line3 = ""
        End If

        Dim Line4 As String
        If CDbl(T_Labor_Cost_Price_Usd.Text) > 0 Then
            Line4 = T_Labor_Cost_Price_Usd.Text
        Else
            Line4 = ""
        End If

        ' Line1 is assigned here but declared outside this method, so its value stays on the form
        ' after the call. It carries only the USD selling price.
        If Not CDbl(T_Labor_Selling_Price_USD.Text) = 0 Then
            Line1 = "L:" & T_Labor_Selling_Price_USD.Text
        Else
            Line1 = ""
        End If

        ' The hex form of the prefixed reference is stored alongside the plain reference, which
        ' goes into the Barcode column.
        Dim xBarcode As String = StringToHex(Prefix & T_Ref_Number.Text)

        ' Bulk items always get exactly one row, whatever the quantity. The row has an empty
        ' Weight_Gold and no Line1 or Line6.
        If CB_Item_Type.Text = "Bulk" Then
            sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection,Counter,External_Ref_Number, External_URL,Type, Description,Barcode,Weight_Gold,Price,Set_Pieces,Loss
                                               ,Line2,Line3 ,Line4,Line5,Stock_Type,Color,Size,Remarks)" & _
                  " values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode,
                                         '',@Price,@Set_Pieces,
                                         @Loss,
                                         @Line2,@Line3,@Line4,@Line5,@Stock_Type,@Color,@Size,@Remarks)"
            cmd = New SqlCommand(sql, con)
            Add_Param("@Encoded_Barcode", xBarcode)
            Add_Param("@Origin", CB_Origin.Text)
            Add_Param("@Location", CB_LOCATION.Text)
            Add_Param("@Collection", CB_Collection.Text)
            Add_Param("@Counter", Frm_Main.Counter)
            Add_Param("@External_Ref_Number", T_External_Ref_Number.Text)
            Add_Param("@External_URL", T_External_URL.Text)
            Add_Param("@Description", T_Description.Text)
            Add_Param("@Barcode", Prefix & T_Ref_Number.Text)
            Add_Param("@Price", Line2)
            Add_Param("@Set_Pieces", CB_Set_Pieces.Text)
            Add_Param("@Loss", T_Loss_Percentage.Text & "%")
            Add_Param("@Line2", T_Description.Text)
            ' Line3 strips the "L:" marker, so "L:15F:25" is stored as "15F:25" and "L:15" as
            ' "15".
            Add_Param("@Line3", Line2.Replace("L:", ""))
            Add_Param("@Line4", Line3)
            Add_Param("@Line5", Line4)
            Add_Param("@Stock_Type", CB_Stock_Type.Text)
            Add_Param("@Color", CB_COLOR.Text)
            Add_Param("@Size", CB_SIZE.Text)
            Add_Param("@Remarks", T_Remarks.Text)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        ElseIf Other_Stock = "1" Then
            ' One copy is printed unless Print_All_Barcode is "1". In that case the quantity box
            ' sets the number of rows.
            Dim NumerOfCOpies As String
            If Print_All_Barcode = "1" Then
                NumerOfCOpies = T_Qty.Text
            Else
                NumerOfCOpies = "1"
            End If
            Dim index As Integer = 0
            ' The count is tested only after each insert, so at least one row is written even when
            ' the quantity is 0 or negative. A quantity of 3 writes three identical rows.
            Do
                sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection,Counter,External_Ref_Number, External_URL, Type,Description,Barcode,Price,Set_Pieces,Loss
                                                                ,Line2,Line3 ,Line4,Line5,Line1,Stock_Type,Color,Size,Remarks,Line7)" & _
                          " values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode,
                             @Price,@Set_Pieces,@Loss
                             ,@Line2,@Line3,@Line4,@Line5,@Line1,'',@Color,@Size,@Remarks,@Line7)"
                cmd = New SqlCommand(sql, con)
                Add_Param("@Encoded_Barcode", xBarcode)
                Add_Param("@Origin", CB_Origin.Text)
                Add_Param("@Location", CB_LOCATION.Text)
                Add_Param("@Collection", CB_Collection.Text)
                Add_Param("@Counter", Frm_Main.Counter)
                Add_Param("@External_Ref_Number", T_External_Ref_Number.Text)
                Add_Param("@External_URL", T_External_URL.Text)
                Add_Param("@Description", T_Description.Text)
                Add_Param("@Barcode", Prefix & T_Ref_Number.Text)
                Add_Param("@Price", Line2)
                Add_Param("@Set_Pieces", CB_Set_Pieces.Text)
                Add_Param("@Loss", T_Loss_Percentage.Text & "%")
                Add_Param("@Line2", T_Description.Text)
                Add_Param("@Line3", Line2.Replace("L:", ""))
                Add_Param("@Line4", Line3)
                Add_Param("@Line5", Line4)
                Add_Param("@Line1", Line1)
                Add_Param("@Color", CB_COLOR.Text)
                Add_Param("@Size", CB_SIZE.Text)
                Add_Param("@Remarks", T_Remarks.Text)
                Add_Param("@Line7", Line2.Replace("L:", ""))
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
                index += 1
            Loop Until index >= CDbl(NumerOfCOpies)
        Else
            Dim NumerOfCopies As String
            If Print_All_Barcode = "1" Then
                NumerOfCopies = T_Qty.Text
            Else
                NumerOfCopies = "1"
            End If
            Dim index As Integer = 0
            ' Standard items follow the same copy rule but also store the weight and a numeric
            ' weight code.
            Do
                sql = "insert into Z_Barcode (Encoded_Barcode,Origin,Location,Collection, Counter,External_Ref_Number, External_URL,Type,Description,Barcode,Weight_Gold,Price,Set_Pieces,Loss
                                    ,Line2,Line3 ,Line4,Line5,Line1,Line6,Stock_Type,Color,Size,Remarks)" & _
                      " values (@Encoded_Barcode,@Origin,@Location,@Collection,@Counter,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode
                             ,@Weight_Gold,@Price,@Set_Pieces
                             ,@Loss,@Line2,
                             @Line3,@Line4,@Line5,@Line1,
                             @Line6,@Stock_Type,@Color,@Size,@Remarks)"
                cmd = New SqlCommand(sql, con)
                Add_Param("@Encoded_Barcode", xBarcode)
                Add_Param("@Origin", CB_Origin.Text)
                Add_Param("@Location", CB_LOCATION.Text)
                Add_Param("@Collection", CB_Collection.Text)
                Add_Param("@Counter", Frm_Main.Counter)
                Add_Param("@External_Ref_Number", T_External_Ref_Number.Text)
                Add_Param("@External_URL", T_External_URL.Text)
                Add_Param("@Description", T_Description.Text)
                Add_Param("@Barcode", Prefix & T_Ref_Number.Text)
                ' The stored weight gets the suffix held by Frm_Main.Diamond_PO_Gold_Tag_Display.
                ' The VELTENIX call below uses "(g)" instead.
                Add_Param("@Weight_Gold", T_Weight.Text & Frm_Main.Diamond_PO_Gold_Tag_Display)
                Add_Param("@Price", Line2)
                Add_Param("@Set_Pieces", CB_Set_Pieces.Text)
                Add_Param("@Loss", T_Loss_Percentage.Text & "%")
                Add_Param("@Line2", T_Description.Text)
                Add_Param("@Line3", Line2.Replace("L:", ""))
                Add_Param("@Line4", Line3)
                Add_Param("@Line5", Line4)
                Add_Param("@Line1", Line1)
                ' The weight code is the weight in hundredths plus 10000. A rounded weight of
                ' 12.34 gives 1234 + 10000 = 11234, and 0.5 gives 10050.
                Add_Param("@Line6", CStr(CInt(CDbl(T_Weight.Text) * 100 + 10000)))
                Add_Param("@Stock_Type", CB_Stock_Type.Text)
                Add_Param("@Color", CB_COLOR.Text)
                Add_Param("@Size", CB_SIZE.Text)
                Add_Param("@Remarks", T_Remarks.Text)
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
                index += 1
            Loop Until index >= CDbl(NumerOfCopies)
        End If

        ' Printing starts only after all rows are inserted, so the print path sees the complete
        ' set for this counter. Any other Barcode_Print_From value only leaves the rows in the
        ' table.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            If CB_Label2.Checked Then
                ' Template_Label2 and Receiver are set before Show, so they are in place when the
                ' monitor form is shown. The form is hidden again straight after.
                PrintJobStatusMonitor.Template_Label2 = "1"
            Else
                PrintJobStatusMonitor.Template_Label2 = "0"
            End If
            PrintJobStatusMonitor.Receiver = "Gold"
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' The VELTENIX path prints from values passed in directly, not from the Z_Barcode
            ' rows, and it passes the prefixed reference twice.
            Cls_Print_PRN_File.Print_PRN(Prefix & T_Ref_Number.Text, T_Weight.Text & "(g)", Line2, T_Description.Text, Line3, Line1, Prefix & T_Ref_Number.Text, T_External_URL.Text)
        End If

    End Sub

    Sub Clear_Fields()
        ' When Inventory_Add_Keep_Stock_Type is "1", ignoring surrounding spaces, only the
        ' per-item fields are reset and the descriptive fields stay for the next entry. In both
        ' cases the quantity goes back to "1".
        If Frm_Main.Inventory_Add_Keep_Stock_Type.Trim = "1" Then
            T_Ref_Number.Clear()
            T_Estimated_Selling_Price.Clear()
            File_Name = ""
            Directory = ""
            Inventory_ID = ""
            PB_Gallery1.BackgroundImage = Nothing
            T_Qty.Text = "1"

        Else
            T_Ref_Number.Clear()
            CB_Category.Text = ""
            ' Mono's combo keeps the picked item when its text is cleared (Windows drops it): drop it, so that the next pick is a change.
            CB_Category.SelectedIndex = -1
            CB_Item_Type.Text = ""
            CT_ID = ""
            T_Description.Clear()
            CB_COLOR.Text = ""
            CB_LOCATION.Text = ""
            CB_Origin.Text = ""
            CB_Other1.Text = ""
            CB_Other2.Text = ""
            T_Other3.Text = ""
            T_Other4.Text = ""
            T_Weight.Clear()
            T_Default_Discount.Clear()
            T_Loss_Percentage.Clear()
            T_Labor_Cost_Price_Usd.Clear()
            T_Labor_Selling_Price_USD.Clear()
            T_Margin_Profit_Percentage.Clear()
            T_Labor_Cost_Price_Fixed.Clear()
            T_Labor_Selling_Price_Fixed.Clear()
            CB_Group.Text = ""
            CB_Brand.Text = ""
            T_Qty.Text = "1"
            T_Estimated_Selling_Price.Clear()
            File_Name = ""
            Directory = ""
            Inventory_ID = ""
            CB_SIZE.Text = ""
            CB_Set_Pieces.Text = ""
            PB_Gallery1.BackgroundImage = Nothing
        End If

        ' These fields and the existing-barcode state are reset in both modes, so a new item never
        ' reuses the previous barcode or external link.
        T_Barcode.Clear()
        T_External_Ref_Number.Clear()
        T_External_URL.Clear()
        T_Profit_Increase.Clear()
        Existing_Barcode_Flag = ""
        BCode = ""
    End Sub

End Class
