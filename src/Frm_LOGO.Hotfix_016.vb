Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' HF_SUB_ID values do not follow run order: the Purchase_Order_Details fill runs eighth but is
    ''' logged as 12, ahead of 8 to 11. An exception thrown inside a Catch, such as from
    ''' Create_DB_Version, ends the method early.
    ''' </summary>
    Public Sub Execute_HF_16()

        ' Each step has its own Try, so an error such as an existing column on a second run is
        ' only logged as Failure.
        Try

            con.Open()
            ' Each Try declares its own cmd3, and the name can repeat because a Dim inside a Try
            ' block is scoped to that block.
            Dim cmd3 As New SqlCommand("
        Alter Table Purchase_Order_Details
        Add T_Other3 numeric (18,2)

", con)

            cmd3.ExecuteNonQuery()

            ' Close comes before the log text is set, so con is already closed when
            ' Create_DB_Version runs.
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            ' Closing here leaves con closed, so the next step's Open does not throw.
            con.Close()

            ' A sub-step run twice can leave both an Ok and a Failure row with the same HF_ID and
            ' HF_SUB_ID.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','1','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' numeric(18,2) keeps two decimals, so 1234.567 is stored as 1234.57.
            Dim cmd3 As New SqlCommand("
        Alter Table Purchase_Order_Details
        Add T_Other4 numeric (18,2)

", con)

            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','2','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim cmd3 As New SqlCommand("
        Alter Table Purchase_Order_Details
        Add T_Other5 numeric (18,2)

", con)

            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','3','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' Inventory gets the same three columns with the same type in separate steps 4 to 6,
            ' so one failing ALTER does not stop the others.
            Dim cmd3 As New SqlCommand("
        Alter Table Inventory
        Add T_Other3 numeric (18,2)

", con)

            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','4','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim cmd3 As New SqlCommand("
        Alter Table Inventory
        Add T_Other4 numeric (18,2)

", con)

            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','5','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim cmd3 As New SqlCommand("
        Alter Table Inventory
        Add T_Other5 numeric (18,2)

", con)

            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','6','Failure')"
            Create_DB_Version()
        End Try

        ' This step must follow steps 4 to 6, because the columns must exist. If those failed,
        ' this one fails and is logged as well.
        Try

            con.Open()
            ' All three columns are added in the same run, so a NULL T_Other3 marks a row that has
            ' not been filled yet. Rows that already hold values keep them. SQL Server converts
            ' '0' to 0.00.
            Dim cmd3 As New SqlCommand("
       Update Inventory set T_Other3='0',T_Other4='0',T_Other5='0' where T_Other3 is null

", con)

            ' Worked cases: a row with T_Other3 = 5.00 and T_Other4 NULL is skipped, so its
            ' T_Other4 stays NULL. A row with T_Other3 NULL has all three set to 0.00, even if
            ' T_Other4 or T_Other5 already held a value. If steps 4 to 6 failed only because the
            ' columns already existed, this still succeeds.
            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','7','Failure')"
            Create_DB_Version()
        End Try

        ' This step depends on steps 1 to 3 having added the Purchase_Order_Details columns.
        Try

            con.Open()
            Dim cmd3 As New SqlCommand("
               Update Purchase_Order_Details set T_Other3='0',T_Other4='0',T_Other5='0' where T_Other3 is null

", con)

            ' Uses the same filter as the Inventory update. ExecuteNonQuery's row count is
            ' ignored, so updating no rows still logs sub-step 12 as Ok.
            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','12','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','12','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' The ID column numbers rows from 1 upward on its own, so inserts supply only Source.
            Dim cmd3 As New SqlCommand("
                 CREATE TABLE [dbo].[Setup_Source](
	[Source] [nvarchar](50) NULL,
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL
) ON [PRIMARY]
", con)

            ' A rerun fails here because Setup_Source exists, and the existing table and its rows
            ' are left as they are.
            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','8','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' The 50-character length matches Setup_Source.Source.
            Dim cmd3 As New SqlCommand("
                 Alter table Order_Main
                 Add Source nvarchar(50)
", con)

            ' This ALTER declares no foreign key to Setup_Source, so Order_Main.Source accepts any
            ' text up to 50 characters.
            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','9','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','9','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' Every size and position is stored as nvarchar(50), so readers of this table must
            ' convert the values to numbers themselves.
            Dim cmd3 As New SqlCommand("
                CREATE TABLE [dbo].[Barcode_Template](
	[Tag_Width] [nvarchar](50) NULL,
    [Tag_Height] [nvarchar](50) NULL,
    [Tag_Gap] [nvarchar](50) NULL,
    [Line1_X] [nvarchar](50) NULL,
    [Line1_Y] [nvarchar](50) NULL,
    [Line1_Size] [nvarchar](50) NULL,

    [Line2_X] [nvarchar](50) NULL,
    [Line2_Y] [nvarchar](50) NULL,
    [Line2_Size] [nvarchar](50) NULL,

    [Line3_X] [nvarchar](50) NULL,
    [Line3_Y] [nvarchar](50) NULL,
    [Line3_Size] [nvarchar](50) NULL,

    [Line4_X] [nvarchar](50) NULL,
    [Line4_Y] [nvarchar](50) NULL,
    [Line4_Size] [nvarchar](50) NULL,

    [Line5_X] [nvarchar](50) NULL,
    [Line5_Y] [nvarchar](50) NULL,
    [Line5_Size] [nvarchar](50) NULL,

    [Line6_X] [nvarchar](50) NULL,
    [Line6_Y] [nvarchar](50) NULL,
    [Line6_Size] [nvarchar](50) NULL,

    [Barcode_X] [nvarchar](50) NULL,
    [Barcode_Y] [nvarchar](50) NULL,
    
    [QRCode_X] [nvarchar](50) NULL,
    [QRCode_Y] [nvarchar](50) NULL

) ON [PRIMARY]
", con)

            ' Barcode and QRCode have only X and Y columns, while each of the six text lines also
            ' has a Size column.
            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','10','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','10','Failure')"
            Create_DB_Version()
        End Try

        ' This step must run after the table is created. It inserts one row with only Tag_Width
        ' set, so all the other layout columns start as NULL.
        Try

            con.Open()
            Dim cmd3 As New SqlCommand("
               insert into Barcode_Template (Tag_Width) values ('1')
	
", con)

            ' The insert has no existence check. It runs even when the CREATE above failed because
            ' the table already existed, so each run adds another row with Tag_Width '1'.
            cmd3.ExecuteNonQuery()

            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','11','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16','11','Failure')"
            Create_DB_Version()
        End Try

    End Sub

End Class
