' Shows a production-transaction report that joins transactions to supplier names over a date
' range, with optional filters by barcode, employee, description, reference number and supplier
' name. Load fills the employee dropdown and may lock the date pickers. Button1 puts detail rows
' in the grid, then runs a matching aggregate query to fill the In, Out and Diff total boxes.
' Button3 puts a per-supplier summary in the same grid. The handlers share the sql, cmd, adp and
' con fields, and con is only created in Load, so the buttons depend on Load having run first.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Production_Module2
    ''' <summary>
    ''' sql, cmd and adp are overwritten by every query. con is built once in Load and then opened
    ''' and closed around each query.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Production_Module2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")
        ' Only employees whose delete_Flag is '0' are listed, in alphabetical order.
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        ' Do...Loop Until runs its body before testing the count. With zero rows, Rows(0) throws,
        ' the empty Catch absorbs it, and the dropdown stays empty.
        Try
            Dim i As Integer = 0
            Do
                CB_Employee.Items.Add(dt1.Rows(i)("Employee").ToString())
                i = i + 1
            Loop Until i = dt1.Rows.Count
        Catch ex As Exception
        End Try
        ' When the main form reports "OFF", the user cannot change the range, so reports use
        ' whatever values the pickers start with.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then

            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        T_Total_In.Clear()
        T_Total_Out.Clear()
        T_Total_Diff.Clear()

        ' BETWEEN is inclusive at both ends and the times are appended to the pickers' text, so
        ' the range runs from midnight of the From day to the last second of the To day.
        sql = " Select PT.Entry_Date,S.Name,PT.Description,Pt.Barcode,[IN] ,PT.OUT,PT.Qty,
                PT.Stock_Type,PT.Reference_Number,PT.Notes,PT.Modified_By,PT.Out_Date
                      From Production_Transactions PT, Suppliers S
                Where PT.S_ID=S.ID and PT.Delete_Flag='0' and PT.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM ' 
                    and '" & DTP_TO.Text & " 11:59:59 PM'"

        ' A clause is appended only when its box is non-empty. For example, filling only Barcode
        ' and Name adds two AND conditions and leaves the rest unfiltered.
        If T_Barcode.Text <> "" Then
            sql += " and PT.Barcode=@Barcode "
        End If
        If CB_Employee.Text <> "" Then
            sql += " and PT.Employee=@Employee "
        End If
        If T_Description.Text <> "" Then
            sql += " and PT.Description like '%' + @Description + '%' "
        End If
        If T_Ref_Number.Text <> "" Then
            sql += " and PT.Reference_Number=@Reference_Number "
        End If
        If T_NAME.Text <> "" Then
            sql += " and s.name like '%' + @Name + '%' "
        End If
        sql += " Order by PT.ID asc "

        ' All five parameters are always added. Those the query text never mentions are simply
        ' unused by the server.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Reference_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' Finally closes the connection even if the query throws.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Employee_Details.DataSource = dt

        ' In this select list, column 4 is IN and column 5 is OUT (counting from Entry_Date at 0),
        ' so both show two decimals.
        DG_Employee_Details.Columns(5).DefaultCellStyle.Format = "N2"
        DG_Employee_Details.Columns(4).DefaultCellStyle.Format = "N2"
        ' The same filter set as the detail query is applied here, so the totals describe exactly
        ' the rows shown in the grid. The result columns are unnamed and are read by position.
        sql = " Select Sum([IN] ) ,Sum(OUT),Sum([IN] ) - Sum(OUT)  
   From Production_Transactions PT, Suppliers S
                 Where PT.S_ID=S.ID and PT.Delete_Flag='0' and PT.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM ' 
                    and '" & DTP_TO.Text & " 11:59:59 PM' "

        If T_Barcode.Text <> "" Then
            sql += " and PT.Barcode=@Barcode "
        End If
        If T_Description.Text <> "" Then
            sql += " and PT.Description like '%' + @Description + '%' "
        End If
        If T_Ref_Number.Text <> "" Then
            sql += " and PT.Reference_Number=@Reference_Number "
        End If
        If T_NAME.Text <> "" Then
            sql += " and s.name like '%' + @Name + '%' "
        End If
        If CB_Employee.Text <> "" Then
            sql += " and PT.Employee=@Employee "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Reference_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dta As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dta)
        con.Close()
        ' When no rows match, SUM yields a single row of NULLs. CStr on DBNull throws, and the
        ' boxes stay as cleared at the top of the handler.
        Try
            T_Total_In.Text = CStr(dta.Rows(0).ItemArray(0))
            T_Total_Out.Text = CStr(dta.Rows(0).ItemArray(1))
            ' For example, a total IN of 150 and a total OUT of 40 give 110.
            T_Total_Diff.Text = CStr(dta.Rows(0).ItemArray(2))
        Catch ex As Exception
        End Try


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' The summary never fills the total boxes, so they are cleared to avoid showing figures
        ' from a previous detail run.
        T_Total_In.Clear()
        T_Total_Out.Clear()
        T_Total_Diff.Clear()
        ' The join and the WHERE filters drop suppliers with no matching transactions in the
        ' range, so only suppliers with activity get a row.
        sql = " Select S.Name,Sum(PT.[IN]) as [Total IN] ,
Sum(PT.OUT) as [Total Out],
Sum(PT.[In])-Sum(PT.OUT) as [Total Diff],
Count(PT.ID) as [# Transactions],
Sum(PT.Qty) as [Total QTY]
From Production_Transactions PT, Suppliers S
               Where PT.S_ID=S.ID and PT.Delete_Flag='0' and PT.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM ' 
                    and '" & DTP_TO.Text & " 11:59:59 PM'"


        If T_Barcode.Text <> "" Then
            sql += " and PT.Barcode=@Barcode "
        End If
        If CB_Employee.Text <> "" Then
            sql += " and PT.Employee=@Employee "
        End If
        If T_Description.Text <> "" Then
            sql += " and PT.Description like '%' + @Description + '%' "
        End If
        If T_Ref_Number.Text <> "" Then
            sql += " and PT.Reference_Number=@Reference_Number "
        End If
        If T_NAME.Text <> "" Then
            sql += " and s.name like '%' + @Name + '%' "
        End If
        ' Grouping is by name only, so suppliers that share a name are merged into one row.
        sql += " Group By S.Name  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Reference_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG_Employee_Details.DataSource = dt
        ' Here column 4 is the transaction count and column 5 is Total QTY (counting from Name at
        ' 0), so N2 formats those two columns rather than the IN and OUT sums.
        DG_Employee_Details.Columns(5).DefaultCellStyle.Format = "N2"
        DG_Employee_Details.Columns(4).DefaultCellStyle.Format = "N2"

    End Sub
End Class
