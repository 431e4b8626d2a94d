' Builds an inventory query, binds its result to a Crystal report and shows it in the viewer, with
' buttons that export the loaded report to PDF or Word. Everything happens in Load: `receiver`
' picks the SQL shape and the report template, and settings read from Frm_Main decide how each
' item's stone summary is worded. The caller must set `receiver` before the form loads, because
' Load reads it once and never again. `objXrpFilter` is the state the handlers share: Load fills
' it, both export handlers write it to disk, and FormClosing closes and disposes it.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Runtime.InteropServices.Marshal

Public Class Frm_Print_Inventory_Dyanmic

    ''' <summary>
    ''' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection itself
    ''' and closes it again when done.
    ''' </summary>
    Dim con As SqlConnection
    ''' <summary>
    ''' Compared against exact string literals in Load, so any other value, including Nothing, gets
    ''' the plain Z_Inventory query and the default Inventory_Catalog template.
    ''' </summary>
    Public receiver As String
    Dim objDataView As DataView
    ''' <summary>
    ''' Created with the form, loaded with a template and data in Load, and released in FormClosing.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument

    ''' <summary>
    ''' Holds the full path of the latest export and is overwritten by each export button.
    ''' </summary>
    Public file_name_dir As String
    ''' <summary>
    ''' Rebuilt from scratch on every Load, so any text assigned from outside before the form loads
    ''' is replaced.
    ''' </summary>
    Public SQLQUERY As String

    Private Sub Frm_Print_Inventory_Dyanmic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection

        ' Get(0) takes the first appSettings entry by position, so the connection string must stay
        ' first in the config file.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim da, daSerials As New SqlDataAdapter
        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        ' Null settings become empty strings so both parameters always carry a value for the
        ' stone-summary text in the grid query.
        da.SelectCommand.Parameters.AddWithValue("@Tag_Display", If(Frm_Main.Diamond_PO_Stones_Tag_Display, ""))
        da.SelectCommand.Parameters.AddWithValue("@Tag_Prefix", If(Frm_Main.Diamond_PO_Stones_Tag_Prefix, ""))
        If receiver = "Catalog Images4" Or receiver = "Catalog Images4 Remarks" Then
            ' Lays the inventory out four items per row. The inner query numbers items with
            ' ROW_NUMBER, and the outer query groups them by FLOOR((row_num - 1) / 4) and places
            ' each in slot row_num % 4. For example, row 5 goes to group 1, slot 1, and row 8 goes
            ' to group 1, slot 4 (because 8 % 4 = 0). With 6 items, group 1 has no rows for slots
            ' 3 and 4, so MAX leaves those columns NULL.
            SQLQUERY = "Select 
  MAX(CASE WHEN row_num % 4 = 1 THEN [Barcode] END) AS Barcode1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Barcode] END) AS Barcode2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Barcode] END) AS Barcode3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Barcode] END) AS Barcode4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [Description] END) AS Description1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Description] END) AS Description2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Description] END) AS Description3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Description] END) AS Description4,
  MAX(CASE WHEN row_num % 4 = 1 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image1,
  MAX(CASE WHEN row_num % 4 = 2 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image2,
  MAX(CASE WHEN row_num % 4 = 3 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image3,
  MAX(CASE WHEN row_num % 4 = 0 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [External_Ref_Number] END) AS External_Ref_Number1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [External_Ref_Number] END) AS External_Ref_Number2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [External_Ref_Number] END) AS External_Ref_Number3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [External_Ref_Number] END) AS External_Ref_Number4,
 MAX(CASE WHEN row_num % 4 = 1 THEN [Tag_Details] END) AS Tag_Details1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Tag_Details] END) AS Tag_Details2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Tag_Details] END) AS Tag_Details3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Tag_Details] END) AS Tag_Details4,
 MAX(CASE WHEN row_num % 4 = 1 THEN [Selling_Price] END) AS Selling_Price1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Selling_Price] END) AS Selling_Price2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Selling_Price] END) AS Selling_Price3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Selling_Price] END) AS Selling_Price4,
 MAX(CASE WHEN row_num % 4 = 1 THEN [Equivalent_18K] END) AS Equivalent_18K_1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Equivalent_18K] END) AS Equivalent_18K_2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Equivalent_18K] END) AS Equivalent_18K_3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Equivalent_18K] END) AS Equivalent_18K_4
FROM (
  SELECT 
    [Barcode],
    [Description],
    [Image_DB],
     [External_Ref_Number],
[Selling_Price],
[Equivalent_18K],
     (SELECT STUFF( ("
            ' Tag_Details is a correlated subquery run once per Z_Inventory barcode. Each detail
            ' line starts with CR LF and its lines are joined by FOR XML PATH. In this branch
            ' lines are grouped by stone name only, without joining the cut table.
            If Frm_Main.Group_Stones_By_Name.Trim() = "1" Then
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                    ' Builds one line per abbreviation. For example, abbreviation RD, summed carat
                    ' 1.25 and @Tag_Display "ct" give CR LF + "RD 1.25 ct".
                    SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) +  Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                    If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                        ' This continues the same string expression with +, so it must be appended
                        ' before the FROM text that follows.
                        SQLQUERY = SQLQUERY & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                    End If
                    ' TRY_CAST turns non-numeric Carat or Stones text into NULL, which SUM skips,
                    ' so bad detail rows add nothing to the total.
                    SQLQUERY = SQLQUERY & " 
                         From
                    (Select   SUM(TRY_CAST(Carat AS FLOAT)) AS [Carat],
                 SUM(TRY_CAST(Stones AS FLOAT)) AS [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type       
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0' 
                        Group by Abbreviation
                             ) as Temp
                                Order by Temp.carat Desc"
                Else
                    SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                    If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                        SQLQUERY = SQLQUERY & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                    End If
                    SQLQUERY = SQLQUERY & " 
                        From
                    (Select  SUM(TRY_CAST(Carat AS FLOAT)) AS [Carat], 
                SUM(TRY_CAST(Stones AS FLOAT)) AS [Stones],
                        Stone_Type
                		 FROM     Inventory_Stone_Details ID
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0' 
                        Group by Stone_Type  
                        ) as Temp
                       Order by Temp.carat Desc "
                End If
            Else
                ' "0" groups detail lines by cut, with optional clarity, colour and certificate;
                ' any other value takes the stone-type branch below.
                If Frm_Main.Group_Stones_Label_Certificate_By_Type_Only.Trim() = "0" Then
                    'Grouping By Cut 
                    If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                        ' When set to "1", the Setup_Diamond_Cut prefix for the stone's cut starts
                        ' the line.
                        If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) + Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        Else
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) +  Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        End If

                        ' Clarity and colour are added only in the cut-grouping branches; the
                        ' other branches never select them.
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                            SQLQUERY = SQLQUERY & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                        End If

                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            SQLQUERY = SQLQUERY & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If

                        ' "1" sums carats and stones per abbreviation, clarity, colour,
                        ' certificate and cut prefix; otherwise each detail row becomes its own
                        ' line.
                        If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim() = "1" Then
                            ' Matching on ID.Cut = SDC.Cut in WHERE works as an inner join, so
                            ' detail rows whose cut has no Setup_Diamond_Cut entry are left out of
                            ' the summary.
                            SQLQUERY = SQLQUERY & " 
                        From
                    (Select   SUM(TRY_CAST(Carat AS FLOAT)) AS [Carat],
                Clarity ,Color, SUM(TRY_CAST(Stones AS FLOAT)) AS [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type, Setup_Diamond_Cut SDC       
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                        Group by Abbreviation,Clarity,Color,Certificate_Number,sdc.Prefix
                            ) as Temp
                                
                             Order by Temp.carat Desc "
                        Else
                            ' Per-row lines: ISNUMERIC gates the cast so non-numeric text becomes
                            ' 0 instead of NULL. The ORDER BY text comes from a Frm_Main setting
                            ' and must name columns of Temp, such as Carat, Clarity, Color,
                            ' Stones, Certificate_Number, Abbreviation, Cut or ID.
                            SQLQUERY = SQLQUERY & " 
                        From
                    (Select  CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],
                Clarity ,Color, CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END as [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID Left join 
                    Setup_Stone_Names SS On SS.Name = Id.Stone_Type  , Setup_Diamond_Cut SDC            
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                                                       ) as Temp
                            Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By

                        End If
                    Else
                        ' Same cut grouping, but the stone name is never shown, and detail rows
                        ' are grouped by Stone_Type.
                        If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) + Temp.Cut + ' '  + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        Else
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        End If

                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                            SQLQUERY = SQLQUERY & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                        End If

                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            SQLQUERY = SQLQUERY & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If

                        If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim() = "1" Then
                            SQLQUERY = SQLQUERY & " 
                        From
                    (Select  SUM(TRY_CAST(Carat AS FLOAT)) AS [Carat],Clarity ,Color, SUM(TRY_CAST(Stones AS FLOAT)) AS [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,Clarity,Color,Certificate_Number,sdc.Prefix 
                                                           ) as Temp
                       Order by Temp.carat Desc "
                        Else
                            ' Per-row variant without the stone-name join; the configured order
                            ' must use Temp's columns here as well, where Stone_Type takes the
                            ' place of Abbreviation.
                            SQLQUERY = SQLQUERY & " 
                        From
                    (Select CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],Clarity ,Color,
                CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END as [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                       ) as Temp
                                Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By

                        End If

                    End If
                Else
                    ' Grouping By Stone Type
                    If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                        ' Stone-type grouping sums per abbreviation and cut prefix only, so
                        ' clarity, colour and certificate never appear.
                        If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) +  Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        Else
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) + Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        End If

                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            SQLQUERY = SQLQUERY & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If
                        SQLQUERY = SQLQUERY & " 
                        From
                    (Select   SUM(TRY_CAST(Carat AS FLOAT)) AS [Carat],
                 SUM(TRY_CAST(Stones AS FLOAT)) AS [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type , Setup_Diamond_Cut SDC     
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Abbreviation,sdc.Prefix 
                            ) as Temp
                    Order by Temp.carat Desc "
                    Else
                        ' Sums per Stone_Type and cut prefix; the line shows only the optional cut
                        ' prefix, carat, tag text and stone count.
                        If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) + Temp.Cut + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        Else
                            SQLQUERY = SQLQUERY & "SELECT CHAR(13) + CHAR(10) + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                        End If

                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                            SQLQUERY = SQLQUERY & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                        End If
                        SQLQUERY = SQLQUERY & " 
                        From
                    (Select  SUM(TRY_CAST(Carat AS FLOAT)) AS [Carat], SUM(TRY_CAST(Stones AS FLOAT)) AS [Stones],
                        Stone_Type,sdc.Prefix as [Cut] 
                		 FROM     Inventory_Stone_Details ID , Setup_Diamond_Cut SDC     
                        Where ID.Barcode = Z.Barcode and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,sdc.Prefix
                           ) as Temp
                Order by Temp.carat Desc "
                    End If
                End If
            End If

            ' TYPE with value('.') returns the joined lines as plain text, so characters such as &
            ' are not entity-encoded. STUFF(..., 1, 1, '') removes only the first character, the
            ' CR of the first line.
            SQLQUERY = SQLQUERY & "
      FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)')
    , 1, 1, '')) AS [Tag_Details],
    ROW_NUMBER() OVER ( "
            ' The numbering order decides which items share a printed row, so the user's chosen
            ' sort in the catalog form also fixes the four-across layout.
            If ListedOrderBy() <> "" Then
                SQLQUERY = SQLQUERY & " Order by " & ListedOrderBy()
            Else
                SQLQUERY = SQLQUERY & " ORDER BY Barcode "
            End If
            SQLQUERY = SQLQUERY & " ) AS row_num
FROM 
    Z_Inventory Z "

            ' Integer division of row_num puts every four consecutive numbers into one group.
            SQLQUERY = SQLQUERY & ") AS subquery
GROUP BY 
  FLOOR((row_num - 1) / 4)

                    "
            da.SelectCommand.CommandText = SQLQUERY
        Else
            ' Every other receiver gets all Z_Inventory columns, one item per row, ordered the
            ' same way as the grid query.
            SQLQUERY = "Select * from Z_Inventory 
                   "
            If ListedOrderBy() <> "" Then
                SQLQUERY = SQLQUERY & "Order by " & ListedOrderBy()
            Else
                SQLQUERY = SQLQUERY & "  order by barcode asc "
            End If
            da.SelectCommand.CommandText = SQLQUERY
        End If

        ' Timeout in seconds; the per-barcode subqueries in the grid query can run long on large
        ' inventories.
        da.SelectCommand.CommandTimeout = 360

        Dim ds As New DataSet3

        ' The table name given to Fill must match the one read on the next line, or Tables returns
        ' Nothing.
        da.Fill(ds, "Z_Inventory")
        objDataView = New DataView(ds.Tables("Z_Inventory"))
        ' The template path is the Location column plus a file-name column, both from the first
        ' row of ds_CrystalReports, so that table must have at least one row. "Catalog", "Catalog
        ' PO", "Catalog ROW2" and any unmatched receiver all use Inventory_Catalog.
        If receiver = "Catalog" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog"))
        ElseIf receiver = "Gold Report" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory"))
        ElseIf receiver = "Catalog PO" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog"))
        ElseIf receiver = "Catalog Images4" Or receiver = "Catalog Images4 Remarks" Then
            ' The grid template expects the pivoted columns such as Barcode1 to Barcode4 and
            ' Image1 to Image4 rather than raw Z_Inventory columns.
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog_Images"))
        ElseIf receiver = "Catalog ROW2" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog"))
        ElseIf receiver = "Catalog WS" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog_WS"))
        ElseIf receiver = "Catalog Customs" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog_Customs"))
        ElseIf receiver = "Catalog Lite" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog_Lite"))
        ElseIf receiver = "Catalog No Price" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog_NO_Price"))

        Else
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Inventory_Catalog"))
        End If


        ' The data is attached only after Load picks the template, because loading a template
        ' replaces the report definition.
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Returns the catalog form's combo text only when it exactly matches one of the combo's items;
    ''' FindStringExact ignores case, so "barcode" matches an item "Barcode" and returns "barcode".
    ''' Free text and an empty box return "", which makes callers sort by Barcode. The combo is read
    ''' each time this is called.
    ''' </summary>
    Private Function ListedOrderBy() As String
        Dim cb = Frm_Reports_Inventory_Catalog.CB_Order_By
        If cb.Text <> "" AndAlso cb.FindStringExact(cb.Text) >= 0 Then
            Return cb.Text
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The file name is appended directly to Invoice_Directory, so that setting must end with a
    ''' path separator. The name follows the pattern Catalog_yyyyMMddHHmmss.pdf, so two exports
    ''' within the same second target the same file. Afterwards the folder is opened in the shell.
    ''' </summary>
    Sub Export_Report()

        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        file_name_dir += "Catalog_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Report()
    End Sub
    ''' <summary>
    ''' Same naming and folder handling as Export_Report, but writes a .doc file in the
    ''' WordForWindows format.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        file_name_dir += "Catalog_" & Now.ToString("yyyyMMddHHmmss") & ".doc"
        objXrpFilter.ExportToDisk(ExportFormatType.WordForWindows, file_name_dir)
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    ''' <summary>
    ''' Close and Dispose release the report document and the resources it holds once the viewer is
    ''' no longer needed.
    ''' </summary>
    Private Sub Frm_Print_Inventory_Dyanmic_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not (objXrpFilter Is Nothing) Then
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End If
    End Sub
End Class
