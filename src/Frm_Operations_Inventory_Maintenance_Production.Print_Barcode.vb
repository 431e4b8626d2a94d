' Builds the text for an inventory item's barcode label from the form's fields and its stone
' detail records. It writes one or more label rows into Z_Barcode tagged with the current counter,
' logs the print in the inventory audit table, and then hands printing to the configured output
' route. Print_Barcode runs the whole path: price conversion, clearing old rows, building the
' metal weight text and up to ten stone lines, inserting, logging and dispatching. The two
' parameter helpers fill the shared cmd that Print_Barcode has just created, so each must run
' after that command is built and before it executes. Line1 to Line10, GoldW and
' Total_Diamond_Weight are class-level fields that carry label text from Print_Barcode into
' Add_Z_Barcode_Parameters.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Web

Imports DevExpress.Utils.Frames
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for a label print. Several steps write back into the form's text boxes: blank
    ''' weights and carats become "0" and are then rounded, blank overall selling takes the overall
    ''' cost, and virtual cost may be recomputed. Unparseable numeric text in these fields raises an
    ''' exception that this method does not catch.
    ''' </summary>
    Sub Print_Barcode()
        Dim Hex As String
        Dim G_P_Selling_Price As String
        Dim WS_Selling_Price As String
        ' The encoded form of the barcode is computed once and is passed into every inserted row
        ' as Encoded_Barcode.
        Hex = StringToHex(T_Barcode.Text)
        ' These local copies, not the text boxes, are what get converted, hidden or printed. The
        ' audit log still reads the unconverted selling price straight from the form.
        G_P_Selling_Price = T_P_Selling_Price.Text
        WS_Selling_Price = T_P_Selling_Price_WS.Text
        ' For one specific business name, virtual cost is three times the total cost, rounded up
        ' to a whole number. For example, 100.2 gives 300.6, which becomes 301. The same
        ' assignment is repeated before each insert further down.
        If Frm_Main.Business_Name = "Northwind Gem House" Then
            T_Virtual_Cost_Price.Text = Math.Ceiling(CType(T_P_Total_Cost.Text, Double) * 3)
        End If
        ' Converts both prices only when the secondary-currency box is ticked. In "Multiply" mode
        ' the price is divided by the rate, and in any other mode it is multiplied. For example,
        ' 1000 at rate 4 gives 250 or 4000. A blank or non-numeric price or rate throws here.
        If CB_Secondary_Currency.Checked = True Then
            If Frm_Main.Currency_Control = "Multiply" Then
                G_P_Selling_Price = CType(G_P_Selling_Price, Double) / CType(T_EXCHANGE_RATE.Text, Double)
                WS_Selling_Price = CType(WS_Selling_Price, Double) / CType(T_EXCHANGE_RATE.Text, Double)
            Else
                G_P_Selling_Price = CType(G_P_Selling_Price, Double) * CType(T_EXCHANGE_RATE.Text, Double)
                WS_Selling_Price = CType(WS_Selling_Price, Double) * CType(T_EXCHANGE_RATE.Text, Double)
            End If
        End If
        ' Resets the shared label fields so that text from an earlier print on this form cannot
        ' reach this print's rows.
        Line1 = ""
        Line2 = ""
        Line3 = ""
        Line4 = ""
        Line5 = ""
        Line6 = ""
        Line7 = ""
        Line8 = ""
        Line9 = ""
        Line10 = ""
        Total_Diamond_Weight = ""
        Try
            ' Line5 first holds the converted retail price doubled, for example 250.4 becomes
            ' 500.8. A non-numeric price leaves it empty. In stone-detail mode the query below
            ' overwrites it, and hiding the price later does not clear it.
            Line5 = CType(G_P_Selling_Price, Double) * 2
        Catch
            Line5 = ""
        End Try
        'Reset Z_Barcode
        Try
            ' Clears earlier rows for this Counter so the print route only sees rows from this
            ' print. Any failure here closes the connection, reports it and stops the print.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            ' The same counter value is written into every row inserted below. That lets this
            ' delete remove exactly the rows an earlier print left for this counter.
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
            con.Close()
            LocalizedMsgBox("Operation Failed.")
            Exit Sub
        End Try

        ' Blank weights are turned into "0" so the rounding below can parse them. Text that is
        ' neither blank nor numeric throws at the conversion.
        If T_Tagged_Weight_Gold.Text = "" Then
            T_Tagged_Weight_Gold.Text = "0"
        End If
        If T_Tagged_Weight_Gold2.Text = "" Then
            T_Tagged_Weight_Gold2.Text = "0"
        End If
        ' Rounds to two decimals and writes the result back to the form, for example 3.456 becomes
        ' 3.46. The label shows this rounded text.
        T_Tagged_Weight_Gold.Text = Math.Round(CType(T_Tagged_Weight_Gold.Text, Double), 2)
        T_Tagged_Weight_Gold2.Text = Math.Round(CType(T_Tagged_Weight_Gold2.Text, Double), 2)
        ' The comparisons against 0 are numeric, made on the already-rounded text. When
        ' neither weight is non-zero, no branch runs and GoldW stays empty.
        GoldW = ""
        ' When both metal weights are non-zero, the result is two parts joined by " - ". With the
        ' first type Silver, the second type anything other than Silver or Platinum, weights 3.46
        ' and 1.2, and the prefix setting "1", GoldW is "S:3.46" plus the display suffix, then " -
        ' G:1.2" plus the suffix.
        If T_Tagged_Weight_Gold.Text <> "" And T_Tagged_Weight_Gold.Text <> 0 And T_Tagged_Weight_Gold2.Text <> "" And T_Tagged_Weight_Gold2.Text <> 0 Then
            If CB_Stock_Type.Text = "Silver" Then
                Part1 = "S:"
            ElseIf CB_Stock_Type.Text = "Platinum" Then
                Part1 = "P:"
            Else
                Part1 = "G:"
            End If
            If CB_Stock_Type2.Text = "Silver" Then
                Part2 = "S:"
            ElseIf CB_Stock_Type2.Text = "Platinum" Then
                Part2 = "P:"
            Else
                Part2 = "G:"
            End If
            ' The S:/P:/G: prefixes are kept only when this setting is exactly "1". Any other
            ' value drops them and leaves just the weights and the suffix.
            If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                Part1 = ""
                Part2 = ""
            End If
            GoldW = Part1 & T_Tagged_Weight_Gold.Text & Frm_Main.Diamond_PO_Gold_Tag_Display & " - " & Part2 & T_Tagged_Weight_Gold2.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
        ElseIf T_Tagged_Weight_Gold.Text <> "" And T_Tagged_Weight_Gold.Text <> 0 Then
            If CB_Stock_Type.Text = "Silver" Then
                Part1 = "S:"
            ElseIf CB_Stock_Type.Text = "Platinum" Then
                Part1 = "P:"
            Else
                Part1 = "G:"
            End If
            If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                Part1 = ""
            End If
            GoldW = Part1 & T_Tagged_Weight_Gold.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
        ElseIf T_Tagged_Weight_Gold2.Text <> "" And T_Tagged_Weight_Gold2.Text <> 0 Then
            If CB_Stock_Type2.Text = "Silver" Then
                Part2 = "S:"
            ElseIf CB_Stock_Type2.Text = "Platinum" Then
                Part2 = "P:"
            Else
                Part2 = "G:"
            End If
            If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                Part2 = ""
            End If
            GoldW = Part2 & T_Tagged_Weight_Gold2.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
        End If

        ' Blank carat fields become "0" so the rounding below can parse them. They are rounded to
        ' two decimals and written back to the form, and the MD value is later stored as
        ' Weight_Diamond.
        If T_MD_Carat.Text = "" Then
            T_MD_Carat.Text = "0"
        End If
        If T_OD_Carat.Text = "" Then
            T_OD_Carat.Text = "0"
        End If
        If T_CS_Carat.Text = "" Then
            T_CS_Carat.Text = "0"
        End If
        T_MD_Carat.Text = Math.Round(CType(T_MD_Carat.Text, Double), 2)
        T_OD_Carat.Text = Math.Round(CType(T_OD_Carat.Text, Double), 2)
        T_CS_Carat.Text = Math.Round(CType(T_CS_Carat.Text, Double), 2)
        ' In form mode (detail flag "0"), Line1 is assembled from the main-stone fields. It is
        ' made of the optional trimmed prefix with the CT prefix, then the carat, then the stones
        ' display text, then the optional stones prefix with the count, then the optional space
        ' and specs. The count is skipped when it is blank or "0".
        If T_MD_Carat.Text <> "" And T_MD_Carat.Text <> 0 And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                Line1 = CB_Prefix1.Text.Trim() & Frm_Main.Diamond_PO_CT_Tag_Prefix
            End If

            Line1 = Line1 & T_MD_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And T_MD_Stone_Count.Text <> "" And T_MD_Stone_Count.Text <> "0" Then
                Line1 = Line1 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_MD_Stone_Count.Text
            End If
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                Line1 = Line1 & " " & T_MD_Specs.Text
            End If
        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
            If Inv_ST_MID <> "" Then

                ' Grouping by name sums carat and stone count per abbreviation (or per stone type
                ' when the prefix is off). Carat and stone values that are not numeric count as 0.
                ' Groups are ordered by total carat descending, so the heaviest group becomes
                ' Line1.
                If Frm_Main.Group_Stones_By_Name.Trim() = "1" Then
                    If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                        ' The abbreviation comes from Setup_Stone_Names through a left join, and
                        ' ISNULL turns a missing name into an empty string. A stone type with no
                        ' setup entry therefore still produces a row.
                        sql = "SELECT Temp.Abbreviation + ' ' + " _
                            & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                        ' This business-specific variant rounds the summed carat up to two
                        ' decimals. For example, 0.123 becomes CEILING(12.3) / 100 = 0.13.
                        If Frm_Main.Business_Name = "Contoso Fine Gems" Then
                            sql = "SELECT Temp.Abbreviation + ' ' + " _
                            & "RTRIM(cast(CASE WHEN isnumeric(Temp.Carat) <> 0 THEN CEILING(CAST(Temp.Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Tag_Display  "
                        End If
                        ' The stone count is appended only when this setting is "1". The display
                        ' and prefix texts are passed as parameters further down.
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            sql = sql & " + ' ' + @Stones_Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If
                        sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                 SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type       
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' 
                        Group by Abbreviation
                             ) as Temp
                                Order by Temp.carat Desc "
                    Else
                        ' Without the prefix, no setup table is joined and rows are grouped by the
                        ' raw Stone_Type.
                        sql = "SELECT " _
                            & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                        If Frm_Main.Business_Name = "Contoso Fine Gems" Then
                            sql = "SELECT " _
                            & "RTRIM(cast(CASE WHEN isnumeric(Temp.Carat) <> 0 THEN CEILING(CAST(Temp.Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Tag_Display  "
                        End If
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            sql = sql & " + ' ' + @Stones_Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If
                        sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
                SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Stone_Type
                		 FROM     Inventory_Stone_Details ID
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' 
                        Group by Stone_Type  
                        ) as Temp
                       Order by Temp.carat Desc "
                    End If
                Else
                    ' When not grouping by name, a type-only setting of "0" allows specs and
                    ' per-certificate detail. Any other value uses the coarser grouping further
                    ' down. Every query in this branch inner-joins Setup_Diamond_Cut on Cut, so a
                    ' detail record whose cut has no match in that table produces no row.
                    If Frm_Main.Group_Stones_Label_Certificate_By_Type_Only.Trim() = "0" Then
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                            ' When the cut prefix setting is "1", each line starts with the cut's
                            ' Prefix from Setup_Diamond_Cut, followed by the abbreviation.
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                                If Frm_Main.Business_Name = "Contoso Fine Gems" Then
                                    sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + " _
                                    & "RTRIM(cast(CASE WHEN isnumeric(Temp.Carat) <> 0 THEN CEILING(CAST(Temp.Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Tag_Display  "
                                End If
                            Else
                                sql = "SELECT Temp.Abbreviation + ' ' + " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                            End If
                            ' With specs on, clarity and colour are appended. A NULL clarity or
                            ' colour makes the whole concatenated value NULL, and that row then
                            ' becomes an empty line when read.
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                                sql = sql & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                            End If
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            ' Group-by-type sums carat and stones per abbreviation, clarity,
                            ' colour, certificate and cut prefix. Otherwise each detail record is
                            ' its own row.
                            If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim() = "1" Then
                                sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                Clarity ,Color, SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type, Setup_Diamond_Cut SDC       
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                        Group by Abbreviation,Clarity,Color,Certificate_Number,sdc.Prefix
                            ) as Temp
                                
                             Order by Temp.carat Desc "
                            Else
                                ' The ungrouped form appends the configured order-by text
                                ' unchanged. It must be a valid ORDER BY over Temp's columns
                                ' (Carat, Clarity, Color, Stones, Certificate_Number,
                                ' Abbreviation, Cut, ID), or the query fails.
                                sql = sql & "   From (Select  CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],"
                                sql = sql & "  Clarity ,Color, CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END as [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID Left join 
                    Setup_Stone_Names SS On SS.Name = Id.Stone_Type  , Setup_Diamond_Cut SDC            
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                                                       ) as Temp
                            Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By
                            End If
                        Else
                            ' Without the abbreviation prefix, rows are grouped or listed by raw
                            ' Stone_Type, and only the cut prefix, when enabled, precedes the
                            ' carat.
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' '  + " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                            Else
                                sql = "SELECT " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                            End If
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                                sql = sql & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                            End If
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim() = "1" Then
                                ' Grouped by stone type, clarity, colour, certificate and cut
                                ' prefix, with the largest summed carat first.
                                sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],Clarity ,Color, SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,Clarity,Color,Certificate_Number,sdc.Prefix 
                                                           ) as Temp
                       Order by Temp.carat Desc "
                            Else
                                ' One row per detail record, ordered by the configured order-by
                                ' text. ID.ID is exposed so that setting can order by record.
                                sql = sql & " 
                        From
                    (Select CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],Clarity ,Color,
                CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END as [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                       ) as Temp
                                Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By
                            End If
                        End If
                    Else
                        ' The type-only grouping ignores clarity, colour and certificate. It sums
                        ' per abbreviation and cut prefix, so specs are never shown in this
                        ' branch.
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                                If Frm_Main.Business_Name = "Contoso Fine Gems" Then
                                    sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + " _
                                    & "RTRIM(cast(CASE WHEN isnumeric(Carat) <> 0 THEN CEILING(CAST(Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Tag_Display  "
                                End If
                            Else
                                sql = "SELECT Temp.Abbreviation + ' ' + " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                            End If
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                 SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type , Setup_Diamond_Cut SDC     
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Abbreviation,sdc.Prefix 
                            ) as Temp
                    Order by Temp.carat Desc "
                        Else
                            ' The same coarse grouping keyed on raw Stone_Type and cut prefix,
                            ' used when the abbreviation prefix is off.
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                                If Frm_Main.Business_Name = "Contoso Fine Gems" Then
                                    sql = "SELECT Temp.Cut + ' ' + " _
                                    & "RTRIM(cast(CASE WHEN isnumeric(Carat) <> 0 THEN CEILING(CAST(Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Tag_Display  "
                                End If
                            Else
                                sql = "SELECT " _
                                    & "RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Tag_Display  "
                            End If
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Stone_Type,sdc.Prefix as [Cut] 
                		 FROM     Inventory_Stone_Details ID , Setup_Diamond_Cut SDC     
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,sdc.Prefix
                           ) as Temp
                Order by Temp.carat Desc "
                        End If
                    End If
                End If
                'Getting Diamond Detail Lines
                cmd = New SqlCommand(sql, con)
                ' Settings are passed with & "" so that a Nothing value is sent as an empty
                ' string. The SQL then concatenates them into each row's text.
                cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
                cmd.Parameters.AddWithValue("@Stones_Tag_Display", Frm_Main.Diamond_PO_Stones_Tag_Display & "")
                cmd.Parameters.AddWithValue("@Stones_Tag_Prefix", Frm_Main.Diamond_PO_Stones_Tag_Prefix & "")
                adp = New SqlDataAdapter(cmd)
                Dim STD As New DataTable
                ' The connection is opened explicitly around the read, and Fill uses it while it
                ' is open.
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(STD)
                con.Close()
                Try
                    ' Takes the first column of the first row. When the query returned fewer rows,
                    ' or the value is NULL, the conversion throws and the line becomes empty.
                    Line1 = CType(STD.Rows(0).ItemArray(0), String)
                Catch
                    Line1 = ""
                End Try
                ' Three passes of replacing double spaces with single spaces collapse runs of up
                ' to eight spaces into one. For example, a run of 8 goes to 4, then 2, then 1,
                ' while a run of 9 ends as 2.
                Line1 = Line1.Replace("  ", " ")
                Line1 = Line1.Replace("  ", " ")
                Line1 = Line1.Replace("  ", " ")
                Try
                    ' Rows 2 to 10 fill Line2 to Line10 in query order in the same way. Any rows
                    ' past the tenth are not read.
                    Line2 = CType(STD.Rows(1).ItemArray(0), String)
                Catch
                    Line2 = ""
                End Try
                Line2 = Line2.Replace("  ", " ")
                Line2 = Line2.Replace("  ", " ")
                Line2 = Line2.Replace("  ", " ")
                Try
                    Line3 = CType(STD.Rows(2).ItemArray(0), String)
                Catch
                    Line3 = ""
                End Try
                Line3 = Line3.Replace("  ", " ")
                Line3 = Line3.Replace("  ", " ")
                Line3 = Line3.Replace("  ", " ")
                Try
                    Line4 = CType(STD.Rows(3).ItemArray(0), String)
                Catch
                    Line4 = ""
                End Try
                Line4 = Line4.Replace("  ", " ")
                Line4 = Line4.Replace("  ", " ")
                Line4 = Line4.Replace("  ", " ")
                Try
                    Line5 = CType(STD.Rows(4).ItemArray(0), String)
                Catch
                    Line5 = ""
                End Try
                Line5 = Line5.Replace("  ", " ")
                Line5 = Line5.Replace("  ", " ")
                Line5 = Line5.Replace("  ", " ")
                Try
                    Line6 = CType(STD.Rows(5).ItemArray(0), String)
                Catch
                    Line6 = ""
                End Try
                Line6 = Line6.Replace("  ", " ")
                Line6 = Line6.Replace("  ", " ")
                Line6 = Line6.Replace("  ", " ")
                Try
                    Line7 = CType(STD.Rows(6).ItemArray(0), String)
                Catch
                    Line7 = ""
                End Try
                Line7 = Line7.Replace("  ", " ")
                Line7 = Line7.Replace("  ", " ")
                Line7 = Line7.Replace("  ", " ")
                Try
                    Line8 = CType(STD.Rows(7).ItemArray(0), String)
                Catch
                    Line8 = ""
                End Try
                Line8 = Line8.Replace("  ", " ")
                Line8 = Line8.Replace("  ", " ")
                Line8 = Line8.Replace("  ", " ")
                Try
                    Line9 = CType(STD.Rows(8).ItemArray(0), String)
                Catch
                    Line9 = ""
                End Try
                Line9 = Line9.Replace("  ", " ")
                Line9 = Line9.Replace("  ", " ")
                Line9 = Line9.Replace("  ", " ")
                Try
                    Line10 = CType(STD.Rows(9).ItemArray(0), String)
                Catch
                    Line10 = ""
                End Try
                Line10 = Line10.Replace("  ", " ")
                Line10 = Line10.Replace("  ", " ")
                Line10 = Line10.Replace("  ", " ")
                ' The total carat is summed over all non-deleted detail records of the item, with
                ' no cut join and no grouping. Non-numeric carat counts as 0.
                sql = " Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END)
                FROM     Inventory_Stone_Details 
                        Where Inv_ST_MID =@Inv_ST_MID and Delete_Flag ='0'
       "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
                adp = New SqlDataAdapter(cmd)
                Dim W As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(W)
                con.Close()
                Try
                    ' When no detail records exist, SUM returns NULL, the conversion throws, and
                    ' the total is left empty.
                    Total_Diamond_Weight = CType(W.Rows(0).ItemArray(0), String)
                Catch
                    Total_Diamond_Weight = ""
                End Try
            End If
        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            ' In form mode with a zero main-stone carat, Line1 stays empty. Flag values other than
            ' "0" and "1" also leave all lines as reset.
            Line1 = ""
        End If
        '
        'Second Stone
        '
        If T_OD_Carat.Text <> "" And T_OD_Carat.Text <> 0 And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                Line2 = CB_Prefix2.Text.Trim() & Frm_Main.Diamond_PO_CT_Tag_Prefix
            End If
            Line2 = Line2 & T_OD_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And T_OD_Stone_Count.Text <> "" And T_OD_Stone_Count.Text <> "0" Then
                Line2 = Line2 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_OD_Stone_Count.Text
            End If
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                Line2 = Line2 & " " & T_OD_Specs.Text
            End If
        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            Line2 = ""
        End If
        '
        'Third Stone
        '
        If T_CS_Carat.Text <> "" And T_CS_Carat.Text <> 0 And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                Line3 = CB_Prefix3.Text.Trim() & Frm_Main.Diamond_PO_CT_Tag_Prefix
            End If
            Line3 = Line3 & T_CS_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And T_CS_Stone_Count.Text <> "" And T_CS_Stone_Count.Text <> "0" Then
                Line3 = Line3 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_CS_Stone_Count.Text
            End If
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                Line3 = Line3 & " " & T_CS_Specs.Text
            End If
        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            Line3 = ""
        End If
        ' The hide options run after everything is built. Hiding weight blanks GoldW for the
        ' inserts and the external print. Hiding price blanks both local prices, but not Line5 or
        ' the audit log's selling price.
        If CB_Hide_Weight.Checked = True Then
            GoldW = ""
        End If
        If CB_Hide_Price_On_Label.Checked = True Then
            G_P_Selling_Price = ""
            WS_Selling_Price = ""
        End If
        ' A quantity that is blank, "0" or "1" takes the single-row path. Any other value goes to
        ' the loop below, which inserts that many rows.
        If T_Qty_Print.Text = "" Or T_Qty_Print.Text = "0" Or T_Qty_Print.Text = "1" Then
            If Frm_Main.Business_Name = "Northwind Gem House" Then
                T_Virtual_Cost_Price.Text = Math.Ceiling(CType(T_P_Total_Cost.Text, Double) * 3)
            End If
            'Set Gold Ounces
            Dim GoldOunceG As String
            ' This value is the gold-ounce field times Gold_OZ times the 18K stock value, divided
            ' by 1,000,000 and rounded to two decimals. For example, 2 × 1500 × 750 / 1,000,000
            ' gives 2.25. It is stored as Price_Per_Gram, and any non-numeric factor throws.
            GoldOunceG = Math.Round((CType(T_Gold_Ounce.Text, Double) * CType(Frm_Main.Gold_OZ, Double) * CType(Frm_Main.Stock_Type_18K_Value, Double) / 1000000), 2)
            ' A blank overall selling value is filled from the overall cost, in the form field
            ' itself.
            If T_P_Overall_Selling.Text = "" Then
                T_P_Overall_Selling.Text = T_P_Overall_Cost.Text
            End If
            ' Detail mode inserts Line1 to Line10 and Total_Diamond_Weight, while form mode
            ' inserts only Line1 to Line5. Add_Z_Barcode_Parameters checks the same flag, so the
            ' parameters it adds match the columns named here.
            If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                sql = "insert into Z_Barcode (Origin,WS_Price ,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection,Virtual_Cost_Price, Counter,External_Ref_Number, External_URL,Type,Description,
               Barcode,Price,Weight_Gold,Line1,Line2,Line3,Line4,Line5,Line6,Line7,Line8,Line9,Line10,Total_Diamond_Weight,
                Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Virtual_Cost_Price,@Counter,@External_Ref_Number,@External_URL,'Diamonds',
                          @Description,@Barcode,@Price,@Weight_Gold,
                          @Line1,@Line2,@Line3,@Line4,@Line5,
                          @Line6,@Line7,@Line8,@Line9,@Line10,@Total_Diamond_Weight
                          ,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"
            Else
                ' In form mode a blank virtual cost is stored as "0". This default is applied only
                ' on the single-row path.
                If T_Virtual_Cost_Price.Text = "" Then
                    T_Virtual_Cost_Price.Text = "0"
                End If
                sql = "insert into Z_Barcode (Origin,WS_PRice,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection,Virtual_Cost_Price,Counter, External_Ref_Number, External_URL,Type,Description,
               Barcode,Price,Weight_Gold,Line1,Line2,Line3,Line4,Line5,Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Virtual_Cost_Price,@Counter,@External_Ref_Number,@External_URL,'Diamonds',
                          @Description,@Barcode,@Price,@Weight_Gold,
                          @Line1,@Line2,@Line3,@Line4,@Line5,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"
            End If
            cmd = New SqlCommand(sql, con)
            ' In detail mode the overall selling text box is stored. Otherwise the class-level
            ' Overall_Selling value is used, and a Nothing value becomes "".
            Add_Z_Barcode_Parameters(Hex, G_P_Selling_Price, WS_Selling_Price, GoldOunceG, If(Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1", T_P_Overall_Selling.Text, Overall_Selling & ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' One audit row is written per print action, whatever the quantity, with Qty fixed at
            ' '0'. The Source text records how many labels were printed.
            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,
                        Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                    @Description,'0',@Entry_Date,@Source,@Weight_Gold,
                    @Weight_Silver,@Weight_Platinum,@Stock_Qty )"
            cmd = New SqlCommand(sql, con)
            Add_Audit_Log_Parameters("Print Barcode")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            ' Do ... Loop Until runs the body before testing, so a quantity of 3 inserts rows with
            ' i at 0, 1 and 2, then stops at 3. A non-integer quantity throws at the test after
            ' the first insert.
            Dim i As Integer
            i = 0
            Dim GoldOunceG As String
            GoldOunceG = Math.Round((CType(T_Gold_Ounce.Text, Double) * CType(Frm_Main.Gold_OZ, Double) * CType(Frm_Main.Stock_Type_18K_Value, Double) / 1000000), 2)
            If T_P_Overall_Selling.Text = "" Then
                T_P_Overall_Selling.Text = T_P_Overall_Cost.Text
            End If
            Do
                ' Inputs do not change between iterations, so every row gets the same virtual
                ' cost.
                If Frm_Main.Business_Name = "Northwind Gem House" Then
                    T_Virtual_Cost_Price.Text = Math.Ceiling(CType(T_P_Total_Cost.Text, Double) * 3)
                End If
                If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                    sql = "insert into Z_Barcode (Origin,WS_Price,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection,Virtual_Cost_Price, Counter,External_Ref_Number, External_URL,Type,Description,
               Barcode,Price,Weight_Gold,Line1,Line2,Line3,Line4,Line5,Line6,Line7,Line8,Line9,Line10,Total_Diamond_Weight,Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Virtual_Cost_Price,@Counter,@External_Ref_Number,@External_URL,'Diamonds',
                          @Description,@Barcode,@Price,@Weight_Gold,
                          @Line1,@Line2,@Line3,@Line4,@Line5,
                          @Line6,@Line7,@Line8,@Line9,@Line10,@Total_Diamond_Weight
                          ,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"
                Else
                    sql = "insert into Z_Barcode (Origin,WS_Price,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection,Virtual_Cost_Price,Counter, External_Ref_Number, External_URL,Type,Description,
               Barcode,Price,Weight_Gold,Line1,Line2,Line3,Line4,Line5,Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Virtual_Cost_Price,@Counter,@External_Ref_Number,@External_URL,'Diamonds',
                          @Description,@Barcode,@Price,@Weight_Gold,
                          @Line1,@Line2,@Line3,@Line4,@Line5,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"
                End If
                cmd = New SqlCommand(sql, con)
                ' Unlike the single-row path, every row here takes OverallSelling from the text
                ' box, in either mode.
                Add_Z_Barcode_Parameters(Hex, G_P_Selling_Price, WS_Selling_Price, GoldOunceG, T_P_Overall_Selling.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop Until i >= CType(T_Qty_Print.Text, Integer)
            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,
                        Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                    @Description,'0',@Entry_Date,@Source,@Weight_Gold,
                    @Weight_Silver,@Weight_Platinum,@Stock_Qty )"

            cmd = New SqlCommand(sql, con)
            ' The source text includes the quantity, for example "Print 3 Barcodes".
            Add_Audit_Log_Parameters("Print " & T_Qty_Print.Text & " Barcodes")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If


        ' Printing is dispatched on the configured route, after the rows and the audit entry are
        ' already written. A route value that matches none of the three leaves the rows in
        ' Z_Barcode and prints nothing.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            Dim Template_Label2_1 As String
            If CB_Label2.Checked = True Then
                Template_Label2_1 = "1"
            Else
                Template_Label2_1 = "0"
            End If
            ' Both settings are stored on the monitor before it is shown. The receiver depends on
            ' the secondary-currency prices box, which is a different control from the one used
            ' for price conversion above.
            PrintJobStatusMonitor.Template_Label2 = Template_Label2_1
            If CB_Prices_Secondary_Currency.Checked = True Then
                PrintJobStatusMonitor.Receiver = "Diamond2"
            Else
                PrintJobStatusMonitor.Receiver = "Diamond"
            End If
            PrintJobStatusMonitor.Show()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                ' Launches the configured external path. A failure is shown.
                Diagnostics.Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' The barcode text is passed twice, along with the converted price (empty if hidden),
            ' the metal weight text, only Line1 to Line3, and the external URL.
            Cls_Print_PRN_File.Print_PRN(T_Barcode.Text, G_P_Selling_Price, GoldW, Line1, Line2, Line3, T_Barcode.Text, T_External_URL.Text)
        End If

    End Sub

    ''' <summary>
    ''' Adds every parameter of the Z_Barcode insert to the shared cmd, so cmd must already hold
    ''' that insert's SQL. Calling it twice on one command would add duplicate names. Most values
    ''' come straight from form controls, and the caller supplies the prices, encoded barcode,
    ''' gold-ounce value and overall selling.
    ''' </summary>
    Private Sub Add_Z_Barcode_Parameters(Encoded_Barcode As String, Price As String, WS_Price As String, Price_Per_Gram As String, Overall_Selling_Value As String)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        cmd.Parameters.AddWithValue("@WS_Price", WS_Price & "")
        cmd.Parameters.AddWithValue("@Overallcost", T_P_Overall_Cost.Text)
        cmd.Parameters.AddWithValue("@OverallSelling", Overall_Selling_Value & "")
        cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
        cmd.Parameters.AddWithValue("@Price_Per_Gram", Price_Per_Gram & "")
        cmd.Parameters.AddWithValue("@Loss", T_Loss.Text)
        cmd.Parameters.AddWithValue("@Encoded_Barcode", Encoded_Barcode & "")
        cmd.Parameters.AddWithValue("@G_Weight", T_Weight_Gold.Text)
        ' Weight_Diamond always stores the main-stone carat field, even in detail mode where the
        ' label lines come from the database.
        cmd.Parameters.AddWithValue("@Weight_Diamond", T_MD_Carat.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Price", Price & "")
        ' GoldW is read at call time, so the hide-weight setting applied earlier is already
        ' reflected here.
        cmd.Parameters.AddWithValue("@Weight_Gold", GoldW & "")
        cmd.Parameters.AddWithValue("@Line1", Line1 & "")
        cmd.Parameters.AddWithValue("@Line2", Line2 & "")
        cmd.Parameters.AddWithValue("@Line3", Line3 & "")
        ' In detail mode the stored lines are passed as they are. Line5 is either the fifth stone
        ' row, empty, or the doubled price when no stone query ran.
        If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
            cmd.Parameters.AddWithValue("@Line4", Line4 & "")
            cmd.Parameters.AddWithValue("@Line5", Line5 & "")
            cmd.Parameters.AddWithValue("@Line6", Line6 & "")
            cmd.Parameters.AddWithValue("@Line7", Line7 & "")
            cmd.Parameters.AddWithValue("@Line8", Line8 & "")
            cmd.Parameters.AddWithValue("@Line9", Line9 & "")
            cmd.Parameters.AddWithValue("@Line10", Line10 & "")
            cmd.Parameters.AddWithValue("@Total_Diamond_Weight", Total_Diamond_Weight & "")
        Else
            ' In non-detail mode, Line4 carries the total cost as a whole number and Line5 the
            ' doubled price. Both are converted with rounding, so 250.8 becomes 251. An empty
            ' Line5 is passed as "". Empty or non-numeric total cost text throws here and the
            ' insert is not run.
            cmd.Parameters.AddWithValue("@Line4", Replace(CType(T_P_Total_Cost.Text, Integer), ".00", ""))
            cmd.Parameters.AddWithValue("@Line5", If(Line5 & "" = "", "", Replace(CType(Line5, Integer), ".00", "")))
        End If
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        cmd.Parameters.AddWithValue("@Size", T_Size.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        ' Set_Pieces receives the text of the default-discount field.
        cmd.Parameters.AddWithValue("@Set_Pieces", T_Default_Discount.Text)
    End Sub

    ''' <summary>
    ''' Adds the audit insert's parameters to the shared cmd, so that command must already hold the
    ''' audit SQL. The selling price is the form's unconverted value, whatever currency conversion
    ''' or hiding the label used.
    ''' </summary>
    Private Sub Add_Audit_Log_Parameters(Source As String)
        cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
        cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        ' The employee is read from the login form's user box.
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        ' The entry date is sent as text in the current culture's format, not as a date value.
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Source", Source & "")
        ' The three weights come from class-level equivalents, not from the tagged weight fields
        ' used on the label.
        cmd.Parameters.AddWithValue("@Weight_Gold", Equivalent_18K & "")
        cmd.Parameters.AddWithValue("@Weight_Silver", Equivalent_Silver & "")
        cmd.Parameters.AddWithValue("@Weight_Platinum", Equivalent_Platinum & "")
        cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
    End Sub
End Class
