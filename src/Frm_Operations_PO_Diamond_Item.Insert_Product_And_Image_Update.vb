' Saves one purchase-order item to SQL Server and, in the same transaction, either creates its
' inventory record or merges its quantity and prices into an existing one. Insert_Product first
' turns empty or checkbox form values into fallback strings. It then inserts the
' Purchase_Order_Details row and keeps its identity in POD_ID. Next it inserts a new Inventory row
' and audit entry, or updates the existing row and logs that. It commits, and only then offers the
' data sheet and barcode printing. Update_DB_IMAGE_Inventory reads the shared Inventory_ID,
' connection and transaction, so it can run only after the Inventory insert has produced an ID and
' before the commit.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports System.Drawing.Imaging
Imports Seagull.BarTender.Print
Imports Microsoft.Reporting.WinForms
Imports System.Web
Imports System.Web.HttpUtility
Imports DPFPShared.Processing
Imports DPFPEngNET
Imports DPFPVerNET
Imports System.Data
Imports DPFPDevNET
Imports DPFPShrNET
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security.Cryptography
Imports System.ServiceProcess
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits Form

    ''' <summary>
    ''' Form values are sent as text parameters. SQL Server converts them to the column types, so a
    ''' non-numeric entry in a numeric column raises an exception in the Try block and rolls back
    ''' every row written so far.
    ''' </summary>
    Sub Insert_Product()
        ' Stored as the string "1" or "0" in both the Purchase_Order_Details and Inventory rows.
        Dim Secondary_Currency_Flagg As String
        If CB_Prices_Secondary_Currency.Checked = True Then
            Secondary_Currency_Flagg = "1"
        Else
            Secondary_Currency_Flagg = "0"
        End If
        ' With a generated barcode the prefix is cleared and New_Barcode is copied into the
        ' reference box. Every barcode written below is then New_Barcode alone, and
        ' Inventory.Ref_Number is stored as "0". Otherwise Ref_Number keeps the typed reference,
        ' and the barcode is the prefix followed by that reference.
        If New_Barcode_Flag = "1" Then
            Prefix = ""
            T_Ref_Number.Text = New_Barcode
            Ref_Number = "0"
        Else
            Ref_Number = T_Ref_Number.Text
        End If
        ' Tagged weights and the virtual cost default to "0" so that their numeric columns receive
        ' a number instead of an empty string.
        If T_Tagged_Weight_A.Text = "" Then
            T_Tagged_Weight_A.Text = "0"
        End If
        If T_Tagged_Weight_B.Text = "" Then
            T_Tagged_Weight_B.Text = "0"
        End If
        If T_Virtual_Cost_Price.Text = "" Then
            T_Virtual_Cost_Price.Text = "0"
        End If
        ' The weight-before-loss text goes into a shared field that is later written to both the
        ' PO and Inventory rows.
        If T_WEIGHT_BEFORE_LOSS_A.Text <> "" Then
            WEIGHT_BEFORE_LOSS = T_WEIGHT_BEFORE_LOSS_A.Text
        Else
            WEIGHT_BEFORE_LOSS = "0"
        End If
        ' An empty Overall_Selling falls back to the overall cost, so Inventory.T_Overall_Selling
        ' always receives a value.
        If Overall_Selling = "" Then
            Overall_Selling = T_P_Overall_Cost.Text
        End If

        ' Inv_ST_MID and the skip-weight flag are written only in the new-Inventory branch below.
        If Inv_ST_MID = "" Then
            Inv_ST_MID = "0"
        End If
        If CB_Skip.Checked = True Then
            Skip_Weight_Calculations = "1"
        Else
            Skip_Weight_Calculations = "0"
        End If
        ' The wholesale margin and price are copied from the retail ones only when both wholesale
        ' boxes are empty or "0". For example, a WS margin of "0", a WS price of "", a retail
        ' margin of 30 and a retail price of 1300 give a WS margin of 30 and a WS price of 1300.
        ' If only one wholesale box is filled, nothing is copied.
        If (T_P_Margin_Profit_WS.Text = "" Or T_P_Margin_Profit_WS.Text = "0") And (T_P_Selling_Price_WS.Text = "" Or T_P_Selling_Price_WS.Text = "0") Then
            T_P_Margin_Profit_WS.Text = T_P_Margin_Profit.Text
            T_P_Selling_Price_WS.Text = T_P_Selling_Price.Text
        End If

        ' The wholesale price can still be empty here if the retail price it was copied from was
        ' empty, so it is forced to "0".
        If T_P_Selling_Price_WS.Text = "" Then
            T_P_Selling_Price_WS.Text = "0"
        End If
        ' The fixed-price checkboxes become "1"/"0" flags that only the new Inventory row stores.
        If CB_Fixed_Selling_Price.Checked = True Then
            Fixed_Selling_Price = "1"
        Else
            Fixed_Selling_Price = "0"
        End If
        If CB_Fixed_Cost_Price.Checked = True Then
            Fixed_Cost_price = "1"
        Else
            Fixed_Cost_price = "0"
        End If
        Try
            ' A new transaction is begun only when the shared connection was closed. Otherwise the
            ' commands reuse whatever object the shared transaction field already holds. Every
            ' command below must be assigned that transaction, because a command on a connection
            ' with a pending local transaction fails without it.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If
            ' Reset before any database work so that the printing step after the Try block runs
            ' only when this call reaches Commit.
            Transaction_Failed = "0"
            ' Item_Type and Delete_Flag are fixed literals ('Piece' and '0'). The trailing SELECT
            ' SCOPE_IDENTITY() returns the new row's identity, which ExecuteScalar reads.
            sql = "Insert into Purchase_Order_Details (Counter,Other1,Other2,Other3,Other4,Weight_Before_Loss,Virtual_Cost_Price,
Virtual_Cost_Perecentage,T_Profit_Percentage_WS,T_Total_Selling_WS,Dimensions1,Dimensions2,
Dimensions3,Default_Discount,Shopify_Product_ID,Shopify_Variant_ID,Collection,External_URL,
External_Ref_Number, Warehouse,Remarks, PO_ID, S_ID, Entry_Date, 
Ref_Number, CT_ID, Category, Description,Color,Size,Item_Type,Qty,   Image_File_Name, Image_File_Directory,Delete_Flag, G_Stock_Type,G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2,MD_Carat,MD_Specs, MD_Stones_Qty, OD_Carat, OD_Specs,OD_Stones_Qty, CS_Carat, CS_Specs,CS_Stones_Qty,MD_Carat_Price,OD_Carat_Price,CS_Carat_Price,  T_Equivalent_Gold_18K, T_Equivalent_Silver_952,T_Equivalent_Platinum, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost,  T_Profit_Percentage,T_Total_Selling,T_Polish,T_Settings,T_Other1,T_Other2, T_Other3,T_Other4,T_Other5,T_Other6,T_Other7,Prefix1,Prefix2,Prefix3,Secondary_Currency_Flag) values ( @Counter,@Other1,@Other2,@Other3,@Other4,@Weight_Before_Loss,@Virtual_Cost_Price,@Virtual_Cost_Perecentage,@T_Profit_Percentage_WS,@T_Total_Selling_WS,@Dimensions1,@Dimensions2,@Dimensions3,@Default_Discount,@Shopify_Product_ID,@Shopify_Variant_ID,@Collection,@External_URL,@External_Ref_Number,@Warehouse,@Remarks,@PO_ID,@S_ID,@Entry_Date,@Ref_Number,@CT_ID,@Category,@Description,@Color,@Size,'Piece',@Qty,@Image_File_Name,@Image_File_Directory,'0',@G_Stock_Type,@G_Weight_Gold,@G_Loss,@G_Stock_Type2,@G_Weight_Gold2,@G_Loss2,@MD_Carat,@MD_Specs,@MD_Stones_Qty,@OD_Carat,@OD_Specs,@OD_Stones_Qty,@CS_Carat,@CS_Specs,@CS_Stones_Qty,@MD_Carat_Price,@OD_Carat_Price,@CS_Carat_Price,@T_Equivalent_Gold_18K,@T_Equivalent_Silver_952,@T_Equivalent_Platinum,@T_Total_Labor,@T_Total_Diamonds_Stones,@T_Overall_Cost,@T_Total_Cost,@T_Profit_Percentage,@T_Total_Selling,@T_Polish,@T_Settings,@T_Other1,@T_Other2,@T_Other3,@T_Other4,@T_Other5,@T_Other6,@T_Other7,@Prefix1,@Prefix2,@Prefix3,@Secondary_Currency_Flag)  ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction
            ' The If(value, "") form substitutes an empty string for Nothing. A parameter whose
            ' value is Nothing is reported as not supplied and the command would fail.
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
            cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
            cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
            cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
            cmd.Parameters.AddWithValue("@Weight_Before_Loss", WEIGHT_BEFORE_LOSS)
            cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@Virtual_Cost_Perecentage", T_Virtual_Cost_Price_Increase.Text)
            cmd.Parameters.AddWithValue("@T_Profit_Percentage_WS", T_P_Margin_Profit_WS.Text)
            cmd.Parameters.AddWithValue("@T_Total_Selling_WS", T_P_Selling_Price_WS.Text)
            cmd.Parameters.AddWithValue("@Dimensions1", T_Dimensions1.Text)
            cmd.Parameters.AddWithValue("@Dimensions2", T_Dimensions2.Text)
            cmd.Parameters.AddWithValue("@Dimensions3", T_Dimensions3.Text)
            cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
            cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
            cmd.Parameters.AddWithValue("@Shopify_Variant_ID", T_Variant_ID.Text)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            ' The PO row stores the prefix exactly as it was typed. The Inventory Barcode below
            ' uses the upper-cased prefix, so a prefix of "rg" with reference "105" gives "rg105"
            ' here and "RG105" in Inventory.
            cmd.Parameters.AddWithValue("@Ref_Number", Prefix & T_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
            cmd.Parameters.AddWithValue("@Size", CB_SIZE.Text)
            cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
            cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
            ' A File_Name of Nothing concatenates as an empty string, leaving only the directory.
            cmd.Parameters.AddWithValue("@Image_File_Directory", PO_Directory & File_Name)
            cmd.Parameters.AddWithValue("@G_Stock_Type", CB_Stock_Type_A.Text)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Gold_A.Text)
            cmd.Parameters.AddWithValue("@G_Loss", T_Loss_Percentage_A.Text)
            cmd.Parameters.AddWithValue("@G_Stock_Type2", CB_Stock_Type_B.Text)
            cmd.Parameters.AddWithValue("@G_Weight_Gold2", T_Weight_Gold_B.Text)
            cmd.Parameters.AddWithValue("@G_Loss2", T_Loss_Percentage_B.Text)
            cmd.Parameters.AddWithValue("@MD_Carat", T_MD_Carat.Text)
            cmd.Parameters.AddWithValue("@MD_Specs", T_MD_Specs.Text)
            cmd.Parameters.AddWithValue("@MD_Stones_Qty", T_MD_Stone_Count.Text)
            cmd.Parameters.AddWithValue("@OD_Carat", T_OD_Carat.Text)
            cmd.Parameters.AddWithValue("@OD_Specs", T_OD_Specs.Text)
            cmd.Parameters.AddWithValue("@OD_Stones_Qty", T_OD_Stone_Count.Text)
            cmd.Parameters.AddWithValue("@CS_Carat", T_CS_Carat.Text)
            cmd.Parameters.AddWithValue("@CS_Specs", T_CS_Specs.Text)
            cmd.Parameters.AddWithValue("@CS_Stones_Qty", T_CS_Stone_Count.Text)
            cmd.Parameters.AddWithValue("@MD_Carat_Price", T_MD_Price_Carat.Text)
            cmd.Parameters.AddWithValue("@OD_Carat_Price", T_OD_Price_Carat.Text)
            cmd.Parameters.AddWithValue("@CS_Carat_Price", T_CS_Price_Carat.Text)
            cmd.Parameters.AddWithValue("@T_Equivalent_Gold_18K", T_P_Equivalent_Gold_18K.Text)
            cmd.Parameters.AddWithValue("@T_Equivalent_Silver_952", T_P_Equivalent_Silver_952.Text)
            cmd.Parameters.AddWithValue("@T_Equivalent_Platinum", T_P_Equivalent_Platinum.Text)
            cmd.Parameters.AddWithValue("@T_Total_Labor", T_P_Total_Labor.Text)
            cmd.Parameters.AddWithValue("@T_Total_Diamonds_Stones", T_P_Total_Diamond_Stones.Text)
            cmd.Parameters.AddWithValue("@T_Overall_Cost", T_P_Overall_Cost.Text)
            cmd.Parameters.AddWithValue("@T_Total_Cost", T_P_Total_Cost.Text)
            cmd.Parameters.AddWithValue("@T_Profit_Percentage", T_P_Margin_Profit.Text)
            cmd.Parameters.AddWithValue("@T_Total_Selling", T_P_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@T_Polish", T_P_Polish.Text)
            cmd.Parameters.AddWithValue("@T_Settings", T_P_Settings.Text)
            cmd.Parameters.AddWithValue("@T_Other1", T_P_Other1.Text)
            cmd.Parameters.AddWithValue("@T_Other2", T_P_Other2.Text)
            cmd.Parameters.AddWithValue("@T_Other3", T_P_Other3.Text)
            cmd.Parameters.AddWithValue("@T_Other4", T_P_Other4.Text)
            cmd.Parameters.AddWithValue("@T_Other5", T_P_Other5.Text)
            cmd.Parameters.AddWithValue("@T_Other6", T_P_Other6.Text)
            cmd.Parameters.AddWithValue("@T_Other7", T_P_Other7.Text)
            cmd.Parameters.AddWithValue("@Prefix1", CB_Prefix1.Text)
            cmd.Parameters.AddWithValue("@Prefix2", CB_Prefix2.Text)
            cmd.Parameters.AddWithValue("@Prefix3", CB_Prefix3.Text)
            cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", Secondary_Currency_Flagg)
            ' POD_ID holds the new detail row's identity. It links the Inventory row created below
            ' back to this PO line.
            POD_ID = cmd.ExecuteScalar()
            ' Runs after POD_ID is assigned and before the Inventory branches, inside the same Try
            ' block, so an exception here also rolls back the detail insert.
            Update_DB_IMAGE_PO()
            ' Defaulted before the branch split because both the Inventory insert and the
            ' Inventory update write this value.
            If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                T_COST_MARGING_PERCENTAGE_INCREASE.Text = "0"
            End If
            ' An empty Inventory_ID means no stock record exists for this item yet, so a new
            ' Inventory row is created. Any other value sends the item down the update path, which
            ' merges it into the row matching Existing_Barcode.
            If Inventory_ID = "" Then

                ' INV_TYPE is the Inventory_Type value and also the prefix of the audit Source
                ' text, for example "Gold PO Add". The update branch does not set it and uses
                ' whatever value it already holds.
                If Receiver = "Gold" Then
                    INV_TYPE = "Gold PO"
                Else
                    INV_TYPE = "Diamond PO"
                End If

                ' Qty_Pending and Weight_Pending start at '0', G_Item_Type is 'Piece' and
                ' Delete_Flag is '0'. Like the PO insert, this statement returns the new identity
                ' through SCOPE_IDENTITY().
                sql = "Insert into Inventory (Other1,Other2,Other3,Other4,T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Item_Group,Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price,Virtual_Cost_Perecentage,Appraisal_Details,Appraisal_Remarks,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3
,Qty_Pending,Weight_Pending,Default_Discount,Shopify_Post,Shopify_Product_ID,Shopify_Variant_ID,Collection,Show_Catalog,External_URL,External_Ref_Number,Warehouse,Remarks, Gold_Ounce,Silver_Ounce,Platinum_Ounce,Inventory_Type,Qty,POD_ID,PO_ID, S_ID, 
Entry_Date,Prefix, Ref_Number,Barcode, CT_ID, Category, 
Description,G_Color,G_Size,G_Item_Type,  Image_File_Name, Image_File_Directory,Delete_Flag, G_Stock_Type,G_Weight_Gold,G_Tagged_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2,G_Tagged_Weight_Gold2, G_Loss2,MD_Carat,MD_Specs, MD_Stones_Qty, OD_Carat, OD_Specs,OD_Stones_Qty, CS_Carat, CS_Specs,CS_Stones_Qty,MD_Carat_Price,OD_Carat_Price,CS_Carat_Price,  T_Equivalent_Gold_18K, T_Equivalent_Silver_952,T_Equivalent_Platinum, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost,T_Overall_Selling, T_Total_Cost,  T_Profit_Percentage,T_Total_Selling,Fixed_Selling_Price,Fixed_Cost_price,T_Polish,T_Settings,T_Other1,T_Other2,T_Other3,T_Other4,T_Other5,T_Other6,T_Other7, Prefix1,Prefix2,Prefix3,Labor_Gram_A,Labor_Gram_B,Secondary_Currency_Flag,Brand) values ( @Other1,@Other2,@Other3,@Other4,@T_Total_Cost_before_Margin,@T_Total_Cost_Margin_Increase,@Item_Group,@Origin,@Location,@Weight_Before_Loss,@Gold_External_Calculation,@Virtual_Cost_Price,@Virtual_Cost_Perecentage,@Appraisal_Details,@Appraisal_Remarks,@T_Profit_Percentage_WS,@T_Total_Selling_WS,@Skip_Weight_Calculations,@Inv_ST_MID,@Dimensions1,@Dimensions2,@Dimensions3,'0','0',@Default_Discount,@Shopify_Post,@Shopify_Product_ID,@Shopify_Variant_ID,@Collection,@Show_Catalog,@External_URL,@External_Ref_Number,@Warehouse,@Remarks,@Gold_Ounce,@Silver_Ounce,@Platinum_Ounce,@Inventory_Type,@Qty,@POD_ID,@PO_ID,@S_ID,@Entry_Date,@Prefix,@Ref_Number,@Barcode,@CT_ID,@Category,@Description,@G_Color,@G_Size,'Piece',@Image_File_Name,@Image_File_Directory,'0',@G_Stock_Type,@G_Weight_Gold,@G_Tagged_Weight_Gold,@G_Loss,@G_Stock_Type2,@G_Weight_Gold2,@G_Tagged_Weight_Gold2,@G_Loss2,@MD_Carat,@MD_Specs,@MD_Stones_Qty,@OD_Carat,@OD_Specs,@OD_Stones_Qty,@CS_Carat,@CS_Specs,@CS_Stones_Qty,@MD_Carat_Price,@OD_Carat_Price,@CS_Carat_Price,@T_Equivalent_Gold_18K,@T_Equivalent_Silver_952,@T_Equivalent_Platinum,@T_Total_Labor,@T_Total_Diamonds_Stones,@T_Overall_Cost,@T_Overall_Selling,@T_Total_Cost,@T_Profit_Percentage,@T_Total_Selling,@Fixed_Selling_Price,@Fixed_Cost_price,@T_Polish,@T_Settings,@T_Other1,@T_Other2,@T_Other3,@T_Other4,@T_Other5,@T_Other6,@T_Other7,@Prefix1,@Prefix2,@Prefix3,@Labor_Gram_A,@Labor_Gram_B,@Secondary_Currency_Flag,@Brand) ; SELECT SCOPE_IDENTITY() "
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
                cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                cmd.Parameters.AddWithValue("@T_Total_Cost_before_Margin", T_P_TOTAL_COST_BEFORE_UPLIFT.Text)
                cmd.Parameters.AddWithValue("@T_Total_Cost_Margin_Increase", T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                cmd.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                cmd.Parameters.AddWithValue("@Weight_Before_Loss", WEIGHT_BEFORE_LOSS)
                cmd.Parameters.AddWithValue("@Gold_External_Calculation", If(Gold_External_Calculation, ""))
                cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
                cmd.Parameters.AddWithValue("@Virtual_Cost_Perecentage", T_Virtual_Cost_Price_Increase.Text)
                cmd.Parameters.AddWithValue("@Appraisal_Details", T_Appraisal_Details.Text)
                cmd.Parameters.AddWithValue("@Appraisal_Remarks", T_Appraisal_Remarks.Text)
                cmd.Parameters.AddWithValue("@T_Profit_Percentage_WS", T_P_Margin_Profit_WS.Text)
                cmd.Parameters.AddWithValue("@T_Total_Selling_WS", T_P_Selling_Price_WS.Text)
                cmd.Parameters.AddWithValue("@Skip_Weight_Calculations", Skip_Weight_Calculations)
                cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
                cmd.Parameters.AddWithValue("@Dimensions1", T_Dimensions1.Text)
                cmd.Parameters.AddWithValue("@Dimensions2", T_Dimensions2.Text)
                cmd.Parameters.AddWithValue("@Dimensions3", T_Dimensions3.Text)
                cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
                cmd.Parameters.AddWithValue("@Shopify_Post", If(Shopify_Post, ""))
                cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
                cmd.Parameters.AddWithValue("@Shopify_Variant_ID", T_Variant_ID.Text)
                cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                cmd.Parameters.AddWithValue("@Show_Catalog", If(Show_Catalog, ""))
                cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Gold_Ounce", T_GOLD_OUNCE.Text)
                ' The silver and platinum ounce prices come from the main form's shared values,
                ' while the gold ounce price is taken from this form's text box.
                cmd.Parameters.AddWithValue("@Silver_Ounce", If(Frm_Main.Silver_Ounce, ""))
                cmd.Parameters.AddWithValue("@Platinum_Ounce", If(Frm_Main.Platinum_Ounce, ""))
                cmd.Parameters.AddWithValue("@Inventory_Type", INV_TYPE)
                cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
                ' POD_ID is the identity just returned by the Purchase_Order_Details insert, which
                ' ties this stock row to its PO line.
                cmd.Parameters.AddWithValue("@POD_ID", If(POD_ID, ""))
                cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
                cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@Prefix", If(Prefix, ""))
                cmd.Parameters.AddWithValue("@Ref_Number", If(Ref_Number, ""))
                ' This is the only barcode written with ToUpper applied to the prefix. Lookups by
                ' barcode elsewhere must match this form.
                cmd.Parameters.AddWithValue("@Barcode", Prefix.ToUpper & T_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@G_Color", CB_COLOR.Text)
                cmd.Parameters.AddWithValue("@G_Size", CB_SIZE.Text)
                cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
                cmd.Parameters.AddWithValue("@Image_File_Directory", PO_Directory & File_Name)
                cmd.Parameters.AddWithValue("@G_Stock_Type", CB_Stock_Type_A.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Gold_A.Text)
                cmd.Parameters.AddWithValue("@G_Tagged_Weight_Gold", T_Tagged_Weight_A.Text)
                cmd.Parameters.AddWithValue("@G_Loss", T_Loss_Percentage_A.Text)
                cmd.Parameters.AddWithValue("@G_Stock_Type2", CB_Stock_Type_B.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold2", T_Weight_Gold_B.Text)
                cmd.Parameters.AddWithValue("@G_Tagged_Weight_Gold2", T_Tagged_Weight_B.Text)
                cmd.Parameters.AddWithValue("@G_Loss2", T_Loss_Percentage_B.Text)
                cmd.Parameters.AddWithValue("@MD_Carat", T_MD_Carat.Text)
                cmd.Parameters.AddWithValue("@MD_Specs", T_MD_Specs.Text)
                cmd.Parameters.AddWithValue("@MD_Stones_Qty", T_MD_Stone_Count.Text)
                cmd.Parameters.AddWithValue("@OD_Carat", T_OD_Carat.Text)
                cmd.Parameters.AddWithValue("@OD_Specs", T_OD_Specs.Text)
                cmd.Parameters.AddWithValue("@OD_Stones_Qty", T_OD_Stone_Count.Text)
                cmd.Parameters.AddWithValue("@CS_Carat", T_CS_Carat.Text)
                cmd.Parameters.AddWithValue("@CS_Specs", T_CS_Specs.Text)
                cmd.Parameters.AddWithValue("@CS_Stones_Qty", T_CS_Stone_Count.Text)
                cmd.Parameters.AddWithValue("@MD_Carat_Price", T_MD_Price_Carat.Text)
                cmd.Parameters.AddWithValue("@OD_Carat_Price", T_OD_Price_Carat.Text)
                cmd.Parameters.AddWithValue("@CS_Carat_Price", T_CS_Price_Carat.Text)
                cmd.Parameters.AddWithValue("@T_Equivalent_Gold_18K", T_P_Equivalent_Gold_18K.Text)
                cmd.Parameters.AddWithValue("@T_Equivalent_Silver_952", T_P_Equivalent_Silver_952.Text)
                cmd.Parameters.AddWithValue("@T_Equivalent_Platinum", T_P_Equivalent_Platinum.Text)
                cmd.Parameters.AddWithValue("@T_Total_Labor", T_P_Total_Labor.Text)
                cmd.Parameters.AddWithValue("@T_Total_Diamonds_Stones", T_P_Total_Diamond_Stones.Text)
                cmd.Parameters.AddWithValue("@T_Overall_Cost", T_P_Overall_Cost.Text)
                cmd.Parameters.AddWithValue("@T_Overall_Selling", If(Overall_Selling, ""))
                cmd.Parameters.AddWithValue("@T_Total_Cost", T_P_Total_Cost.Text)
                cmd.Parameters.AddWithValue("@T_Profit_Percentage", T_P_Margin_Profit.Text)
                cmd.Parameters.AddWithValue("@T_Total_Selling", T_P_Selling_Price.Text)
                cmd.Parameters.AddWithValue("@Fixed_Selling_Price", Fixed_Selling_Price)
                cmd.Parameters.AddWithValue("@Fixed_Cost_price", Fixed_Cost_price)
                cmd.Parameters.AddWithValue("@T_Polish", T_P_Polish.Text)
                cmd.Parameters.AddWithValue("@T_Settings", T_P_Settings.Text)
                cmd.Parameters.AddWithValue("@T_Other1", T_P_Other1.Text)
                cmd.Parameters.AddWithValue("@T_Other2", T_P_Other2.Text)
                cmd.Parameters.AddWithValue("@T_Other3", T_P_Other3.Text)
                cmd.Parameters.AddWithValue("@T_Other4", T_P_Other4.Text)
                cmd.Parameters.AddWithValue("@T_Other5", T_P_Other5.Text)
                cmd.Parameters.AddWithValue("@T_Other6", T_P_Other6.Text)
                cmd.Parameters.AddWithValue("@T_Other7", T_P_Other7.Text)
                cmd.Parameters.AddWithValue("@Prefix1", CB_Prefix1.Text)
                cmd.Parameters.AddWithValue("@Prefix2", CB_Prefix2.Text)
                cmd.Parameters.AddWithValue("@Prefix3", CB_Prefix3.Text)
                cmd.Parameters.AddWithValue("@Labor_Gram_A", T_Labor_Gram_A.Text)
                cmd.Parameters.AddWithValue("@Labor_Gram_B", T_Labor_Gram_B.Text)
                cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", Secondary_Currency_Flagg)
                cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                ' Inventory_ID now holds the new row's ID. Update_DB_IMAGE_Inventory and the
                ' directory update below use it as their key.
                Inventory_ID = cmd.ExecuteScalar()
                ' The website quantity is pushed only when syncing is enabled and the URL, key and
                ' secret are all non-empty. The integration type is compared after ToUpper, so its
                ' letter case does not matter.
                If Frm_Main.Sync_Website_Qty = "1" Then

                    If Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then

                        ' A Shopify item without a variant ID is skipped. Otherwise the variant's
                        ' quantity is set to the quantity typed for this PO line.
                        If T_Variant_ID.Text <> "" Then
                            Dim product As Boolean = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, T_Variant_ID.Text, T_Qty.Text)

                        End If

                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                    End If

                End If
                ' The audit entry for a new item records the same quantity as both the movement
                ' Qty and the resulting Stock_Qty.
                sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,Shopify_Product_ID,Shopify_Variant_ID,Client,External_URL,External_Ref_Number,Warehouse,Employee,Remarks, Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,Stock_Qty) values ( @Cost_Price,@Selling_Price,@Shopify_Product_ID,@Shopify_Variant_ID,@Client,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,@Source,@Weight_Gold,@Weight_Silver,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
                cmd.Parameters.AddWithValue("@Shopify_Variant_ID", T_Variant_ID.Text)
                cmd.Parameters.AddWithValue("@Client", T_Supplier_Name.Text)
                cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
                ' The entry date is the current local time converted to text with the current
                ' culture's format.
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Source", INV_TYPE & " Add")
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold_A.Text)
                cmd.Parameters.AddWithValue("@Weight_Silver", T_Weight_Gold_B.Text)
                cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty.Text)
                cmd.ExecuteNonQuery()

                ' In local image mode, a real file name makes Create_Image_Monture_Inventory run
                ' with Monture_Directory taken from the main form. An empty name or "Empty.jpg"
                ' instead switches to the placeholder image in the fixed gallery folder. In any
                ' other mode Monture_Directory keeps its existing value.
                If Frm_Main.Images_Location = "Local" Then

                    If File_Name <> "" And Not File_Name = "Empty.jpg" Then

                        Monture_Directory = Frm_Main.Monture_Directory
                        Create_Image_Monture_Inventory()
                    Else
                        File_Name = "Empty.jpg"
                        PO_Directory = "C:\Backoffice\Gallery\"

                    End If

                End If
                ' Stores image bytes only in "DB" image mode. It needs the Inventory_ID assigned
                ' above, so it must stay after the Inventory insert.
                Update_DB_IMAGE_Inventory()
                ' Rewrites the image path to Monture_Directory & File_Name. The row was first
                ' inserted with the PO directory path, so this replaces it.
                sql = "Update Inventory set Image_File_Directory=@Image_File_Directory where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Image_File_Directory", Monture_Directory & File_Name)
                cmd.Parameters.AddWithValue("@ID", If(Inventory_ID, ""))
                cmd.ExecuteNonQuery()
            Else
                'Update

                sql = "select qty,t_total_cost,t_total_selling from inventory 
                        where barcode=@Barcode 
                    and delete_Flag='0' order by id asc"
                ' Reads the oldest undeleted Inventory row with this barcode. Its quantity and
                ' prices are the existing stock that the new units are averaged into.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", If(Existing_Barcode, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                ' The transaction must be attached before the query runs because the connection
                ' has a pending transaction.
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                adp.SelectCommand.ExecuteNonQuery()
                ' If no undeleted row carries this barcode, the table is empty and Rows(0) throws.
                ' The Catch block then rolls back the PO detail insert as well.
                adp.Fill(dt)
                Dim current_qty As String = dt.Rows(0)("Qty").ToString
                Dim current_cost_price As String = dt.Rows(0)("T_Total_Cost").ToString
                Dim current_selling_price As String = dt.Rows(0)("T_Total_Selling").ToString
                ' The new stock is the existing quantity plus this PO line's quantity. CDbl throws
                ' on non-numeric text, which also rolls back.
                Dim inventory_new_qty As String = (CDbl(current_qty) + CDbl(T_Qty.Text)).ToString
                ' Quantity-weighted average cost. With 2 units at 100 already in stock and 3 new
                ' units at 200, the result is (2×100 + 3×200) / 5 = 160. A combined quantity of 0
                ' makes this Double division produce NaN rather than throw.
                Dim inventory_new_cost_price As String = ((CDbl((current_qty)) * CDbl(current_cost_price) + (CDbl(T_Qty.Text) * CDbl(T_P_Total_Cost.Text))) / CDbl(inventory_new_qty)).ToString
                ' Same weighted average for the selling price. For example, 2 units at 150 plus 3
                ' at 300 gives (300 + 900) / 5 = 240.
                Dim inventory_new_selling_price_price As String = ((CDbl((current_qty)) * CDbl(current_selling_price) + (CDbl(T_Qty.Text) * CDbl(T_P_Selling_Price.Text))) / CDbl(inventory_new_qty)).ToString
                ' Filters only by barcode, so every Inventory row with that barcode receives the
                ' new totals, including rows whose Delete_Flag is not '0'.
                sql = "Update Inventory set T_Total_Cost_before_Margin=@T_Total_Cost_before_Margin,
             T_Total_Cost_Margin_Increase=@T_Total_Cost_Margin_Increase,
             Qty=@Qty,T_Total_Cost=@T_Total_Cost,T_Total_Selling=@T_Total_Selling 
             where Barcode=@Barcode"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@T_Total_Cost_before_Margin", T_P_TOTAL_COST_BEFORE_UPLIFT.Text)
                cmd.Parameters.AddWithValue("@T_Total_Cost_Margin_Increase", T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                cmd.Parameters.AddWithValue("@Qty", inventory_new_qty)
                cmd.Parameters.AddWithValue("@T_Total_Cost", inventory_new_cost_price)
                cmd.Parameters.AddWithValue("@T_Total_Selling", inventory_new_selling_price_price)
                cmd.Parameters.AddWithValue("@Barcode", If(Existing_Barcode, ""))
                cmd.ExecuteNonQuery()

                ' In the merge branch the audit Qty is only the added quantity, while Stock_Qty is
                ' the combined quantity computed above.
                sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,Shopify_Product_ID,Shopify_Variant_ID,Client,External_URL,External_Ref_Number,Warehouse,Employee,Remarks, Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,Stock_Qty) values ( @Cost_Price,@Selling_Price,@Shopify_Product_ID,@Shopify_Variant_ID,@Client,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,@Source,@Weight_Gold,@Weight_Silver,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
                cmd.Parameters.AddWithValue("@Shopify_Variant_ID", T_Variant_ID.Text)
                cmd.Parameters.AddWithValue("@Client", T_Supplier_Name.Text)
                cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", If(Existing_Barcode, ""))
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                ' The Source text is INV_TYPE followed by " Add To Existing", which separates
                ' merges from new items, for example "Gold PO Add To Existing" versus "Gold PO
                ' Add".
                cmd.Parameters.AddWithValue("@Source", INV_TYPE & " Add To Existing")
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold_A.Text)
                cmd.Parameters.AddWithValue("@Weight_Silver", T_Weight_Gold_B.Text)
                cmd.Parameters.AddWithValue("@Stock_Qty", inventory_new_qty)
                cmd.ExecuteNonQuery()
            End If

            ' The commit covers the PO detail row, the Inventory insert or update, the image
            ' writes and the audit entry together.
            transaction.Commit()
        Catch ex As Exception
            ' On any exception, everything done since BeginTransaction is undone. The connection
            ' is then closed, the failure flag is set and the user is shown a generic message.
            If Not transaction Is Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' The connection is closed after both success and failure, so the next call takes the
            ' branch that opens it and begins a new transaction.
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' Printing happens only after a successful commit, so no labels or sheets are produced for
        ' a rolled-back item.
        If Transaction_Failed = "0" Then

            ' The data sheet is offered only when stone details are enabled globally, the checkbox
            ' is ticked and the user answers Yes. The prompt's default button is No.
            If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                If CB_Print_Data_Sheet.Checked = True Then
                    If Cls_Other_Functions.LocalizedMsgBox("Do You want to print an Item Data Sheet ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then
                        Create_Item_Details_Sheet()
                    End If
                End If
            End If

            ' "Automatic" prints without asking and "Prompt" asks first, with No as the default.
            ' Any other mode value prints nothing.
            If Frm_Main.Barcode_Print_Mode = "Automatic" Then
                Print_Barcode()
            ElseIf Frm_Main.Barcode_Print_Mode = "Prompt" Then
                If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to print the barcode ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm !") = vbYes Then
                    Print_Barcode()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the item's gallery pictures into the Inventory row identified by the shared
    ''' Inventory_ID. It uses the shared connection and transaction, so it must be called while that
    ''' transaction is open and after the Inventory insert. Each picture is handled independently,
    ''' and a missing picture is skipped.
    ''' </summary>
    Sub Update_DB_IMAGE_Inventory()

        ' Runs only in database image mode and only when the first gallery box actually shows an
        ' image.
        If Frm_Main.Images_Location = "DB" And Not (PB_Gallery1.BackgroundImage Is Nothing) Then

            sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            Dim stream As New IO.MemoryStream()
            ' A copy of the displayed image is made so that resizing does not act on the picture
            ' box's own image.
            Dim bitmap As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim processedImage As Image
            ' Any Compress_Images value other than "1" keeps the padded image at scale 1.0 without
            ' extra compression. The value "1" uses the compressing variant with 500 as its extra
            ' argument.
            If Frm_Main.Compress_Images <> "1" Then
                processedImage = Cls_Other_Functions.ResizeAndPadImage(bitmap, 1.0)
            Else
                processedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(bitmap, 1.0, 500)
            End If
            ' The processed image is encoded as JPEG into memory, and its bytes go into the
            ' Image_DB column.
            processedImage.Save(stream, Imaging.ImageFormat.Jpeg)
            cmd = New SqlCommand(sql, con)
            ' The ID is sent as text, and SQL Server converts it when comparing against the ID
            ' column.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID


            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = stream.ToArray()

            ' Needed because the connection has a pending transaction. It also makes the image
            ' write part of the same commit or rollback.
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The stream is released after the command has read its bytes. Forcing a collection
            ' and waiting for finalizers reclaims the Bitmap objects, which are not disposed here.
            stream.Flush()
            stream.Dispose()
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If

        ' The second picture is stored separately in Image_DB2 under the same rule: database mode
        ' and an image present.
        If Frm_Main.Images_Location = "DB" And Not (PB_Gallery2.BackgroundImage Is Nothing) Then
            sql = " Update Inventory set
                            Image_DB2=@Image_DB2
                            Where ID=@ID  "

            Dim stream As New IO.MemoryStream()
            Dim bitmap As New Bitmap(PB_Gallery2.BackgroundImage)
            ' The Bitmap constructor stretches the image to exactly 300 by 220 pixels without
            ' padding, so the source aspect ratio is not kept.
            Dim resized_Bmap As New Bitmap(bitmap, 300, 220)
            resized_Bmap.Save(stream, Imaging.ImageFormat.Jpeg)
            cmd = New SqlCommand(sql, con)
            ' The command is attached to the open transaction so that this write commits or rolls
            ' back with the rest of Insert_Product.
            cmd.Transaction = transaction

            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID


            cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = stream.ToArray()
            cmd.ExecuteNonQuery()

            ' The same cleanup as for the first picture. The stream is released after execution,
            ' and a forced collection reclaims the undisposed bitmaps.
            stream.Flush()
            stream.Dispose()
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
    End Sub

End Class
