Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds text size columns to Purchase_Order_Details, Inventory and Stones_Inventory. Each ALTER
    ''' sits in its own Try, so one failed column never stops the ones after it. On a database that
    ''' already has a column, that step fails, writes a Failure row and the run carries on, so the
    ''' method can be run again.
    ''' </summary>
    Sub Execute_HF_43()
        ' Every step in this method follows the same order: open, execute, close, set
        ' sql_Statement, call Create_DB_Version. sql_Statement must be set before the call because
        ' Create_DB_Version takes the row to log from that field.
        Try
            ' Each step opens and closes its own connection, so no step depends on the previous
            ' one leaving it open.
            con.Open()
            ' Across the method Purchase_Order_Details gets seven columns, Inventory three and
            ' Stones_Inventory three, thirteen steps in all. Sub IDs 1 to 13 are each used by
            ' exactly one of them, though not in code order.
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Purchase_Order_Details
      Add Dimensions Nvarchar(50)
                ", con)
            ' ExecuteNonQuery returns -1 for an ALTER and the value is not read; only an exception
            ' sends the step to Catch.
            cmd.ExecuteNonQuery()
            con.Close()
            ' Dimensions and Dimensions1 to Dimensions3 log sub IDs 1, 2, 3 and 5.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','1','Ok')"
            ' This call is inside the Try, so if it throws, the Catch runs and writes a Failure
            ' row for the same sub ID after the Ok attempt.
            Create_DB_Version()
        Catch ex As Exception
            ' Closing here matters because calling Open on a connection that is still open throws.
            ' Without it, every later step would also log Failure.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','1','Failure')"
            ' A throw from this Create_DB_Version call is not caught, so it ends Execute_HF_43 and
            ' skips every later column.
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Purchase_Order_Details
      Add Dimensions1 Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Purchase_Order_Details
      Add Dimensions2 Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Purchase_Order_Details
      Add Dimensions3 Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','5','Failure')"
            Create_DB_Version()
        End Try
        ' Inventory gets Dimensions1 to Dimensions3 but no plain Dimensions column. These three
        ' steps log sub IDs 4, 6 and 10.
        Try
            ' Column names are checked per table, so Inventory can get Dimensions1 even when
            ' Purchase_Order_Details already has it, and the reverse. A Failure on one table's
            ' column says nothing about the other's.
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Inventory
      Add Dimensions1 Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Inventory
      Add Dimensions2 Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','6','Failure')"
            Create_DB_Version()
        End Try
        ' Sub ID 10 is used here, between 6 and the Stones_Inventory steps 7 to 9. Sorting HF_LOG
        ' rows by sub ID therefore does not give the order in which the columns were added.
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Inventory
      Add Dimensions3 Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','10','Failure')"
            Create_DB_Version()
        End Try
        ' Length, width and depth log sub IDs 7, 8 and 9. The Purchase_Order_Details steps below
        ' log 11, 12 and 13.
        Try
            ' Stones_Inventory gets Dimension_Length, Dimension_Width and Dimension_Depth, the
            ' same three names later added to Purchase_Order_Details, so each size has a column on
            ' both tables.
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Stones_Inventory
      Add Dimension_Length Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','7','Failure')"
            Create_DB_Version()
        End Try
        ' Each Stones_Inventory column is added on its own. On a database where only
        ' Dimension_Length exists, sub ID 7 logs Failure while 8 and 9 still add width and depth.
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Stones_Inventory
      Add Dimension_Width Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','8','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Stones_Inventory
      Add Dimension_Depth Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','9','Failure')"
            Create_DB_Version()
        End Try
        ' The new columns are nullable Nvarchar(50), so existing rows get NULL and the sizes are
        ' stored as text, not numbers.
        Try
            ' Nvarchar(50) holds up to 50 characters per size, so a value such as '12.5 mm' (7
            ' characters) fits. SQL Server rejects longer text when it is written.
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Purchase_Order_Details
      Add Dimension_Length Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','11','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Purchase_Order_Details
      Add Dimension_Width Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','12','Failure')"
            Create_DB_Version()
        End Try
        ' Sub ID 13 is the last step of hotfix 43. A run that adds every column writes thirteen Ok
        ' rows, one per sub ID. A rerun on a database that already has them all sends all thirteen
        ' steps to Catch.
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Purchase_Order_Details
      Add Dimension_Depth Nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43','13','Failure')"
            Create_DB_Version()
        End Try


    End Sub
    ''' <summary>
    ''' Creates the Image_Data table, adds a Camera column to Setup_Printers, then adds
    ''' Attendance_Type to VELTENIX_Config and fills it with 'Face Recognition' where it is NULL.
    ''' Its four steps log sub IDs 1 to 4 in code order under hotfix 44, each in its own Try, so one
    ''' failure does not stop the rest.
    ''' </summary>
    Sub Execute_HF_44()
        ' CREATE TABLE fails if Image_Data already exists. That step is then logged as Failure and
        ' the rest still run.
        Try
            con.Open()
            ' The table starts empty. ID is an identity that begins at 1 and steps by 1, and every
            ' other column is nullable. Template, FaceImage and Image use the image type for
            ' binary data, and TEXTIMAGE_ON [PRIMARY] keeps that data in the PRIMARY filegroup.
            ' Delete_Flag is nchar(10), so a stored '0' comes back padded to ten characters. No
            ' key or index is declared here.
            Dim cmd As SqlCommand = New SqlCommand("
      CREATE TABLE [dbo].[Image_Data](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Reference] [nvarchar](50) NULL,
	[R_ID] [int] NULL,
	[Entry_Date] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL,
	[FacePositionXC] [int] NULL,
	[FacePositionYc] [int] NULL,
	[FacePositionW] [int] NULL,
	[FacePositionAngle] [int] NULL,
	[Eye1X] [int] NULL,
	[Eye1Y] [int] NULL,
	[Eye2X] [int] NULL,
	[Eye2Y] [int] NULL,
	[Template] [image] NULL,
	[FaceImage] [image] NULL,
	[Image] [image] NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Camera is added as nullable nvarchar(50) with no default, and nothing in this method
            ' fills it, so every existing printer row holds NULL until other code writes a value.
            Dim cmd As SqlCommand = New SqlCommand("
     Alter Table Setup_Printers
      Add Camera nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','2','Failure')"
            Create_DB_Version()
        End Try
        ' This must come before the Update below. If the column is missing, the Update fails and
        ' is logged as sub ID 4 Failure.
        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
     Alter Table VELTENIX_Config
      Add Attendance_Type nvarchar(50)
                ", con)
            ' Attendance_Type arrives as nullable nvarchar(50) with no default. Without the Update
            ' that follows, every existing config row would stay NULL.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','3','Failure')"
            Create_DB_Version()
        End Try
        ' Only NULLs are filled, so rows that already hold a value keep it, even when this step
        ' runs again. Every row still empty after the column add gets Face Recognition.
        Try
            con.Open()
            ' 'Face Recognition' is 16 characters, well within the nvarchar(50) column. With no
            ' NULL rows, as on a second run, the Update changes nothing and still logs Ok.
            Dim cmd As SqlCommand = New SqlCommand("
    Update VELTENIX_Config
      Set Attendance_Type ='Face Recognition' where Attendance_Type is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44','4','Failure')"
            ' This last log call is not caught here, so an exception from it leaves Execute_HF_44
            ' and goes to its caller.
            Create_DB_Version()
        End Try
    End Sub

End Class
