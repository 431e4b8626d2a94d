' Stages barcode label data for one diamond purchase-order item in the Z_Barcode table, then sends
' it to the print route named by Frm_Main.Barcode_Print_From. Print_Barcode first deletes the rows
' for the current Frm_Main.Counter. It then builds the gold weight text and the stone lines,
' either from the carat fields on the form or, when DIAMOND_ITEMS_STONE_DETAILS_FLAG is "1", from
' grouped Inventory_Stone_Details rows for Inv_ST_MID. It inserts one row per requested copy and
' starts printing only after all the inserts, so the delete, build, insert and print steps must
' keep that order. Results pass through class fields shared with the rest of the form, such as
' Line1 to Line10, GoldW, Total_Diamond_Weight and Overall_Selling, and several text boxes are
' defaulted or rounded in place.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports System.Web
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Text.RegularExpressions

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds label data from form fields, settings on Frm_Main and stone detail rows, stages it in
    ''' Z_Barcode, and then triggers printing. Text boxes that it defaults or rounds keep those
    ''' values after it returns. An exception from a numeric conversion, a stone query or an insert
    ''' ends the method early, and any rows already inserted stay staged.
    ''' </summary>
    Sub Print_Barcode()
        Dim Selling_Price As String = T_P_Selling_Price.Text
        Dim WS_Price As String = T_P_Selling_Price_WS.Text

        ' Line5 starts as double the selling price, so "150" gives 300. Non-numeric text such as
        ' "" makes CDbl throw, and Line5 becomes "" instead.
        Try
            Line5 = CDbl(Selling_Price) * 2
        Catch ex As Exception
            Line5 = ""
        End Try

        Dim Barcode_Number As String

        ' The barcode value is the class field Prefix followed by the reference number, so "D" and
        ' "1042" give "D1042". This value is stored, encoded and passed to the PRN route.
        Barcode_Number = Prefix & T_Ref_Number.Text


        Dim GoldW1 = ""
        Dim GoldW2 = ""
        ' Clears rows staged under the current Frm_Main.Counter, so the rows inserted below are
        ' the only ones under that value. Any error here is swallowed and the method carries on,
        ' which leaves the old rows in place.
        Try
            sql = " delete Z_Barcode Where Counter='" & Frm_Main.Counter & "' "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception

        End Try


        ' Empty weights become "0" because the comparisons below convert the text to a number, and
        ' converting an empty string would throw. Other non-numeric text still throws there.
        If T_Weight_Gold_A.Text = "" Then
            T_Weight_Gold_A.Text = "0"
        End If
        If T_Weight_Gold_B.Text = "" Then
            T_Weight_Gold_B.Text = "0"
        End If


        ' Picks the gold text by which weights are non-zero: both, only A, or only B. Each part
        ' shows the tagged weight box, not the gold weight box, followed by
        ' Diamond_PO_Gold_Tag_Display. With letters on and display "g", A Silver tagged 2.1 and B
        ' of another type tagged 1.4 give "S:2.1g - G:1.4g". When both weights are zero, none of
        ' these branches assigns GoldW.
        If T_Weight_Gold_A.Text <> "" And T_Weight_Gold_A.Text <> 0 And (T_Weight_Gold_B.Text <> "" And T_Weight_Gold_B.Text <> 0) Then
            ' Any stock type other than Silver or Platinum gets the "G:" letter.
            If CB_Stock_Type_A.Text = "Silver" Then
                GoldW1 = "S:"
            ElseIf CB_Stock_Type_A.Text = "Platinum" Then
                GoldW1 = "P:"
            Else
                GoldW1 = "G:"
            End If

            ' The metal letter is kept only when Diamond_PO_Gold_Tag_Prefix_Display is exactly
            ' "1"; otherwise the text starts with the weight itself.
            If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                GoldW1 = ""
            End If

            If CB_Stock_Type_B.Text = "Silver" Then
                GoldW2 = "S:"
            ElseIf CB_Stock_Type_B.Text = "Platinum" Then
                GoldW2 = "P:"
            Else
                GoldW2 = "G:"
            End If

            If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                GoldW2 = ""
            End If

            GoldW = GoldW1 & T_Tagged_Weight_A.Text & Frm_Main.Diamond_PO_Gold_Tag_Display & " - " & GoldW2 & T_Tagged_Weight_B.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
        ElseIf T_Weight_Gold_A.Text <> "" And T_Weight_Gold_A.Text <> 0 Then
            If CB_Stock_Type_A.Text = "Silver" Then
                GoldW1 = "S:"
            ElseIf CB_Stock_Type_A.Text = "Platinum" Then
                GoldW1 = "P:"
            Else
                GoldW1 = "G:"
            End If

            If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                GoldW1 = ""
            End If

            GoldW = GoldW1 & T_Tagged_Weight_A.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
        ElseIf T_Weight_Gold_B.Text <> "" And T_Weight_Gold_B.Text <> 0 Then
            If CB_Stock_Type_B.Text = "Silver" Then
                GoldW2 = "S:"
            ElseIf CB_Stock_Type_B.Text = "Platinum" Then
                GoldW2 = "P:"
            Else
                GoldW2 = "G:"
            End If

            If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                GoldW2 = ""
            End If

            GoldW = GoldW2 & T_Tagged_Weight_B.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
        End If

        ' Empty carat boxes become "0", and each is then rounded to three decimals and written
        ' back. The label lines and the Weight_Diamond column therefore use the rounded value, so
        ' 0.12349 becomes 0.123.
        If T_MD_Carat.Text = "" Then
            T_MD_Carat.Text = "0"
        End If
        If T_OD_Carat.Text = "" Then
            T_OD_Carat.Text = "0"
        End If
        If T_CS_Carat.Text = "" Then
            T_CS_Carat.Text = "0"
        End If
        T_MD_Carat.Text = Math.Round(CDbl(T_MD_Carat.Text), 3)
        T_OD_Carat.Text = Math.Round(CDbl(T_OD_Carat.Text), 3)
        T_CS_Carat.Text = Math.Round(CDbl(T_CS_Carat.Text), 3)
        Line1 = ""
        Line2 = ""
        Line3 = ""
        Line1 = ""
        Line2 = ""
        Line3 = ""
        ' In manual mode (flag "0"), Line1 is built from the MD fields: an optional prefix, then
        ' carat plus the display suffix, an optional stone count and optional specs. With prefix
        ' "RD", CT prefix ":", suffix "ct", stones prefix "/", count 12 and specs "VS G", this
        ' gives "RD:0.5ct/12 VS G".
        If T_MD_Carat.Text <> "" And T_MD_Carat.Text <> 0 And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                Line1 = CB_Prefix1.Text.Trim & Frm_Main.Diamond_PO_CT_Tag_Prefix
            End If
            Line1 += T_MD_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And T_MD_Stone_Count.Text <> "" And T_MD_Stone_Count.Text <> "0" Then
                Line1 = Line1 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_MD_Stone_Count.Text
            End If
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                Line1 = Line1 & " " & T_MD_Specs.Text
            End If
        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
            If Inv_ST_MID <> "" Then
                If Frm_Main.Group_Stones_By_Name.Trim() = "1" Then
                    If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                        ' The abbreviation comes from a left join on Setup_Stone_Names, so a stone
                        ' type with no setup row is still counted, under an empty abbreviation.
                        ' Carat and Stones text that is not numeric counts as 0 in the sums.
                        sql = "SELECT Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                        If Frm_Main.Business_Name = "Contoso Gems House" Then
                            ' For this business name the carat is rounded up to two decimals:
                            ' CEILING(x*100)/100 turns 0.123 into 0.13 and 1.001 into 1.01.
                            sql = "SELECT Temp.Abbreviation + ' ' + RTRIM(cast(CASE WHEN isnumeric(Temp.Carat) <> 0 THEN CEILING(CAST(Temp.Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Display  "
                        End If
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            ' The stone count is appended after @Stones_Prefix only when
                            ' Diamond_PO_Stones_Tag_Show_Stones is "1". The pieces are joined with
                            ' single spaces, and the Replace passes later tidy any doubled ones.
                            sql = sql & " + ' ' + @Stones_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If
                        sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                 SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type       
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0' 
                        Group by Abbreviation
                             ) as Temp
                                Order by Temp.carat Desc "
                    Else
                        ' Without name grouping, rows are grouped by Stone_Type, which is not
                        ' shown in the text. Two stone types therefore give two lines that carry
                        ' only carat and count.
                        sql = "SELECT RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                        If Frm_Main.Business_Name = "Contoso Gems House" Then
                            sql = "SELECT RTRIM(cast(CASE WHEN isnumeric(Temp.Carat) <> 0 THEN CEILING(CAST(Temp.Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Display  "
                        End If

                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            sql = sql & " + ' ' + @Stones_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If
                        sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
                SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Stone_Type
                		 FROM     Inventory_Stone_Details ID
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0' 
                        Group by Stone_Type  
                        ) as Temp
                       Order by Temp.carat Desc "
                    End If
                Else
                    ' Every variant in this branch joins Setup_Diamond_Cut on Cut as an inner
                    ' join, so a stone row whose Cut has no match there is left out of the label
                    ' lines.
                    If Frm_Main.Group_Stones_Label_Certificate_By_Type_Only.Trim() = "0" Then
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                            ' When Barcode_Print_Cut_Prefix is "1", each line starts with the
                            ' cut's Prefix from Setup_Diamond_Cut.
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                                If Frm_Main.Business_Name = "Contoso Gems House" Then
                                    sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(CASE WHEN isnumeric(Temp.Carat) <> 0 THEN CEILING(CAST(Temp.Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Display  "
                                End If
                            Else
                                sql = "SELECT Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                            End If


                            ' Specs add clarity and colour after the carat. Joining strings with +
                            ' makes the whole row's text NULL when either value is NULL, and that
                            ' Line then falls to "" through its Catch.
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                                sql = sql & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If

                            ' When Group_Stones_Label_Certificate_By_Type is "1", carats and
                            ' counts are summed per abbreviation, clarity, colour, certificate and
                            ' cut. Otherwise each stone row is its own line.
                            If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim() = "1" Then
                                sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                Clarity ,Color, SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type, Setup_Diamond_Cut SDC       
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                        Group by Abbreviation,Clarity,Color,Certificate_Number,sdc.Prefix
                            ) as Temp
                                
                             Order by Temp.carat Desc "
                            Else
                                ' The ungrouped variant orders by
                                ' Frm_Main.Barcode_Print_Stone_Details_Order_By, appended as SQL
                                ' text, so that setting must name a column of Temp such as Carat
                                ' or ID. Temp includes ID, so ordering by ID is possible.
                                sql = sql & "   From (Select  CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],"

                                sql = sql & "  Clarity ,Color, CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END as [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID Left join 
                    Setup_Stone_Names SS On SS.Name = Id.Stone_Type  , Setup_Diamond_Cut SDC            
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                                                       ) as Temp
                            Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By
                            End If
                        Else
                            ' These variants use Stone_Type in place of the abbreviation, so no
                            ' stone name appears in the line text.
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' '  + RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                            Else
                                sql = "SELECT RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                                sql = sql & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If

                            If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim() = "1" Then
                                sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],Clarity ,Color, SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,Clarity,Color,Certificate_Number,sdc.Prefix 
                                                           ) as Temp
                       Order by Temp.carat Desc "
                            Else
                                sql = sql & " 
                        From
                    (Select CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],Clarity ,Color,
                CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END as [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                       ) as Temp
                                Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By
                            End If

                        End If
                    Else
                        ' When Group_Stones_Label_Certificate_By_Type_Only is not "0", rows are
                        ' grouped only by name (or type) and cut. Clarity, colour and certificate
                        ' are dropped, and specs are never added.
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then

                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "

                                If Frm_Main.Business_Name = "Contoso Gems House" Then
                                    ' Carat here resolves to Temp's summed carat, so two stones of
                                    ' 0.256 give 0.512, which prints as 0.52.
                                    sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(CASE WHEN isnumeric(Carat) <> 0 THEN CEILING(CAST(Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Display  "
                                End If
                            Else
                                sql = "SELECT Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                 SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type , Setup_Diamond_Cut SDC     
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Abbreviation,sdc.Prefix 
                            ) as Temp
                    Order by Temp.carat Desc "
                        Else

                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                                If Frm_Main.Business_Name = "Contoso Gems House" Then
                                    sql = "SELECT Temp.Cut + ' ' + RTRIM(cast(CASE WHEN isnumeric(Carat) <> 0 THEN CEILING(CAST(Carat AS FLOAT) * 100) / 100 ELSE '' END as char)) + ' ' + @Stones_Display  "
                                End If

                            Else
                                sql = "SELECT RTRIM(cast(Temp.Carat as char)) + ' ' + @Stones_Display  "
                            End If


                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Stones_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If

                            sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Stone_Type,sdc.Prefix as [Cut] 
                		 FROM     Inventory_Stone_Details ID , Setup_Diamond_Cut SDC     
                        Where Inv_ST_MID = @Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,sdc.Prefix
                           ) as Temp
                Order by Temp.carat Desc "
                        End If

                    End If

                End If
            End If

            ' All variants share these three parameters. The display and prefix settings pass as
            ' values rather than SQL text, and & "" turns Nothing into an empty string.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID & "")
            cmd.Parameters.AddWithValue("@Stones_Display", Frm_Main.Diamond_PO_Stones_Tag_Display & "")
            cmd.Parameters.AddWithValue("@Stones_Prefix", Frm_Main.Diamond_PO_Stones_Tag_Prefix & "")
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' The filled table holds one text column, and its first ten rows become Line1 to
            ' Line10 in order.
            adp.Fill(dt1)
            con.Close()

            ' Each line takes the first column of its row, or "" when that row is missing or NULL,
            ' since both make the assignment throw. Three groups fill Line1 to Line3 and clear
            ' Line4 to Line10.
            Try
                Line1 = dt1.Rows(0).ItemArray(0)
            Catch ex As Exception
                Line1 = ""
            End Try
            ' Each Replace pass shrinks a run of n spaces to n/2 rounded up. Three passes collapse
            ' runs of up to eight spaces into one (8 → 4 → 2 → 1), while nine spaces end as two.
            Line1 = Line1.Replace("  ", " ")
            Line1 = Line1.Replace("  ", " ")
            Line1 = Line1.Replace("  ", " ")


            Try
                Line2 = dt1.Rows(1).ItemArray(0)
            Catch ex As Exception
                Line2 = ""
            End Try
            Line2 = Line2.Replace("  ", " ")
            Line2 = Line2.Replace("  ", " ")
            Line2 = Line2.Replace("  ", " ")

            Try
                Line3 = dt1.Rows(2).ItemArray(0)
            Catch ex As Exception
                Line3 = ""
            End Try
            Line3 = Line3.Replace("  ", " ")
            Line3 = Line3.Replace("  ", " ")
            Line3 = Line3.Replace("  ", " ")

            Try
                Line4 = dt1.Rows(3).ItemArray(0)
            Catch ex As Exception
                Line4 = ""
            End Try
            Line4 = Line4.Replace("  ", " ")
            Line4 = Line4.Replace("  ", " ")
            Line4 = Line4.Replace("  ", " ")

            ' In detail mode this replaces the doubled selling price set at the start, so Line5
            ' carries the fifth stone line.
            Try
                Line5 = dt1.Rows(4).ItemArray(0)
            Catch ex As Exception
                Line5 = ""
            End Try
            Line5 = Line5.Replace("  ", " ")
            Line5 = Line5.Replace("  ", " ")
            Line5 = Line5.Replace("  ", " ")

            Try
                Line6 = dt1.Rows(5).ItemArray(0)
            Catch ex As Exception
                Line6 = ""
            End Try
            Line6 = Line6.Replace("  ", " ")
            Line6 = Line6.Replace("  ", " ")
            Line6 = Line6.Replace("  ", " ")

            Try
                Line7 = dt1.Rows(6).ItemArray(0)
            Catch ex As Exception
                Line7 = ""
            End Try
            Line7 = Line7.Replace("  ", " ")
            Line7 = Line7.Replace("  ", " ")
            Line7 = Line7.Replace("  ", " ")

            Try
                Line8 = dt1.Rows(7).ItemArray(0)
            Catch ex As Exception
                Line8 = ""
            End Try
            Line8 = Line8.Replace("  ", " ")
            Line8 = Line8.Replace("  ", " ")
            Line8 = Line8.Replace("  ", " ")

            Try
                Line9 = dt1.Rows(8).ItemArray(0)
            Catch ex As Exception
                Line9 = ""
            End Try
            Line9 = Line9.Replace("  ", " ")
            Line9 = Line9.Replace("  ", " ")
            Line9 = Line9.Replace("  ", " ")

            Try
                Line10 = dt1.Rows(9).ItemArray(0)
            Catch ex As Exception
                Line10 = ""
            End Try
            Line10 = Line10.Replace("  ", " ")
            Line10 = Line10.Replace("  ", " ")
            Line10 = Line10.Replace("  ", " ")
            ' Total_Diamond_Weight is the plain sum of all non-deleted stone carats for
            ' Inv_ST_MID, without grouping or the cut join. It can therefore exceed the printed
            ' lines when there are more than ten groups or when stones have no matching cut.
            sql = " Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END)
                FROM     Inventory_Stone_Details 
                        Where Inv_ST_MID = @Inv_ST_MID and Delete_Flag ='0'
       "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID & "")
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' With no stone rows, SUM returns NULL, the assignment throws, and the total becomes
            ' "".
            Try
                Total_Diamond_Weight = dt.Rows(0).ItemArray(0)
            Catch ex As Exception
                Total_Diamond_Weight = ""
            End Try

        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            ' Manual mode reaches this branch only when the MD carat is zero, so Line1 is blank.
            Line1 = ""
        End If

        ' Line2 and Line3 follow the Line1 rules using the OD and CS fields. These blocks run only
        ' in manual mode, so in detail mode the query rows stay in Line2 and Line3.
        If T_OD_Carat.Text <> "" And T_OD_Carat.Text <> 0 And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                Line2 = CB_Prefix2.Text.Trim & Frm_Main.Diamond_PO_CT_Tag_Prefix
            End If

            Line2 += T_OD_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And T_OD_Stone_Count.Text <> "" And T_OD_Stone_Count.Text <> "0" Then
                Line2 = Line2 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_OD_Stone_Count.Text
            End If
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                Line2 = Line2 & " " & T_OD_Specs.Text
            End If
        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            Line2 = ""
        End If

        If T_CS_Carat.Text <> "" And T_CS_Carat.Text <> 0 And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                Line3 = CB_Prefix3.Text.Trim & Frm_Main.Diamond_PO_CT_Tag_Prefix
            End If

            Line3 += T_CS_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And T_CS_Stone_Count.Text <> "" And T_CS_Stone_Count.Text <> "0" Then
                Line3 = Line3 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_CS_Stone_Count.Text
            End If
            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                Line3 = Line3 & " " & T_CS_Specs.Text
            End If
        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
            Line3 = ""
        End If

        ' An empty quantity becomes "1". The insert loop runs at least once, so a quantity of 0
        ' still stages one row.
        If T_Qty.Text = "" Then
            T_Qty.Text = "1"
        End If

        ' Hiding the weight clears only the gold text. Hiding the price clears both prices sent to
        ' the label but leaves Line5's doubled price as it is.
        If CB_Hide_Weight.Checked = True Then
            GoldW = ""
        End If

        If CB_Hide_Price_On_Label.Checked = True Then
            Selling_Price = ""
            WS_Price = ""
        End If

        ' The StringToHex result is stored in Encoded_Barcode next to the plain barcode.
        Dim Hex_String As String = StringToHex(Barcode_Number)


        Dim i00 As Integer = 0

        Dim Price_P_GM As String
        ' Price per gram is the gold ounce times Frm_Main.Gold_OZ times Stock_Type_18K_Value,
        ' divided by 1,000,000 and rounded to two places, so 2000, 1 and 750 give 1.5. Non-numeric
        ' gold ounce text throws here, before any row is inserted.
        Price_P_GM = Math.Round(T_GOLD_OUNCE.Text * Frm_Main.Gold_OZ * Frm_Main.Stock_Type_18K_Value / 1000000, 2)

        ' Overall_Selling keeps a value set elsewhere in the form and is filled from the overall
        ' cost text only when it is empty.
        If Overall_Selling = "" Then
            Overall_Selling = T_P_Overall_Cost.Text
        End If

        ' Each pass inserts one identical row, one per printed copy, so a quantity of "3" gives
        ' three rows under the same Counter.
        Do

            ' Detail mode uses the wider insert with Line1 to Line10 and Total_Diamond_Weight,
            ' while manual mode stores Line1 to Line5. Each SQL text names its own parameter set,
            ' so the parameters added below must match the branch taken.
            If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                ' For this business name the virtual cost is the total cost tripled and rounded
                ' up, so 10.2 gives 31. It is written back into the text box and then stored.
                If Frm_Main.Business_Name = "Fabrikam Fine Goods" Then
                    T_Virtual_Cost_Price.Text = Math.Ceiling(T_P_Total_Cost.Text * 3)
                End If

                sql = "insert into Z_Barcode (Origin,WS_Price,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection,Virtual_Cost_Price,Counter,External_Ref_Number, External_URL,Type, Description,Barcode,Price,Weight_Gold,
                Line1,Line2,Line3,Line4,Line5,Line6,Line7,Line8,Line9,Line10,Total_Diamond_Weight,
                Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Virtual_Cost_Price,@Counter,@External_Ref_Number,@External_URL,'Diamonds',@Description,@Barcode,@Price,@Weight_Gold, 
                          @Line1, @Line2, @Line3, @Line4, @Line5, @Line6, @Line7
                          , @Line8, @Line9, @Line10, @Total_Diamond_Weight
                          ,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"

            Else
                If Frm_Main.Business_Name = "Fabrikam Fine Goods" Then
                    T_Virtual_Cost_Price.Text = Math.Ceiling(T_P_Total_Cost.Text * 3)
                End If


                sql = "insert into Z_Barcode (Origin,WS_Price,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection,Virtual_Cost_Price,Counter,
                External_Ref_Number, External_URL,Type, Description,Barcode,Price,Weight_Gold,Line1,Line2,
            Line3,Line4,Line5,Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Virtual_Cost_Price,@Counter,@External_Ref_Number,@External_URL,'Diamonds',@Description,@Barcode,@Price,@Weight_Gold, 
                          @Line1, @Line2, @Line3, 
                          @Line4,@Line5,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"
            End If
            ' Both statements fix Type to 'Diamonds'. Weight_Diamond takes the rounded MD carat,
            ' and G_Weight takes gold weight A as entered, not the GoldW text.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
            cmd.Parameters.AddWithValue("@WS_Price", WS_Price)
            cmd.Parameters.AddWithValue("@Overallcost", T_P_Overall_Cost.Text)
            cmd.Parameters.AddWithValue("@OverallSelling", Overall_Selling & "")
            cmd.Parameters.AddWithValue("@Gold_Ounce", T_GOLD_OUNCE.Text)
            cmd.Parameters.AddWithValue("@Price_Per_Gram", Price_P_GM)
            cmd.Parameters.AddWithValue("@Loss", T_Loss_Percentage_A.Text)
            cmd.Parameters.AddWithValue("@Encoded_Barcode", Hex_String & "")
            cmd.Parameters.AddWithValue("@G_Weight", T_Weight_Gold_A.Text)
            cmd.Parameters.AddWithValue("@Weight_Diamond", T_MD_Carat.Text)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Barcode", Barcode_Number)
            cmd.Parameters.AddWithValue("@Price", Selling_Price)
            cmd.Parameters.AddWithValue("@Weight_Gold", GoldW & "")
            cmd.Parameters.AddWithValue("@Line1", Line1 & "")
            cmd.Parameters.AddWithValue("@Line2", Line2 & "")
            cmd.Parameters.AddWithValue("@Line3", Line3 & "")
            ' In manual mode, Line4 and Line5 carry whole numbers: the total cost and the doubled
            ' price go through CInt, which rounds halves to even (124.5 → 124, 125.5 → 126). A
            ' blank Line5 stays blank.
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
                cmd.Parameters.AddWithValue("@Line4", Replace(CInt(T_P_Total_Cost.Text), ".00", ""))
                cmd.Parameters.AddWithValue("@Line5", If(Line5 = "", "", Replace(CInt(Line5), ".00", "")))
            End If
            ' Stock_Type is taken from stock type A only, even when gold B is on the label.
            cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type_A.Text)
            cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
            cmd.Parameters.AddWithValue("@Size", CB_SIZE.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Set_Pieces", T_Default_Discount.Text)
            ' The Finally closes the connection after each insert so the next pass can open it
            ' again. A failed insert leaves the loop through the exception, and rows from earlier
            ' passes stay in Z_Barcode.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            i00 = i00 + 1
        Loop Until i00 >= CInt(T_Qty.Text)

        ' Barcode_Print_From picks the print route. For any other value nothing is printed here
        ' and the staged rows remain.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            ' PrintJobStatusMonitor gets its settings through fields rather than arguments, so
            ' Receiver and Template_Label2 are assigned before Show. Show is followed at once by
            ' Hide, so the form does not stay visible.
            If CB_Prices_Secondary_Currency.Checked = True Then
                PrintJobStatusMonitor.Receiver = "Diamond2"
            Else
                PrintJobStatusMonitor.Receiver = "Diamond"
            End If


            If CB_Label2.Checked = True Then
                PrintJobStatusMonitor.Template_Label2 = "1"
            Else
                PrintJobStatusMonitor.Template_Label2 = "0"
            End If

            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()


        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                ' A failure to start the external program is shown, and the staged rows stay in
                ' Z_Barcode.
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try

        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' This route's arguments carry the barcode twice, the gold text, the selling price,
            ' the first three lines and the external URL. Line4 to Line10 and the total carat are
            ' not among them.
            Cls_Print_PRN_File.Print_PRN(Barcode_Number, GoldW, Selling_Price, Line1, Line2, Line3, Barcode_Number, T_External_URL.Text)
        End If

    End Sub


End Class
