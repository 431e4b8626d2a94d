' Backs up the SQL Server database files, loads the latest exchange and metal rates into form
' fields, and fills the template combo box. Backup stops the instance's Windows service and copies
' the data and log files into a weekday folder on three destinations. It then restarts the service
' and reports the result in a message box. Load_Gold_Rates reads through the shared con
' connection, while loadTemplatecombo opens its own connection. Both loaders overwrite the shared
' sql and adp fields.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.ServiceProcess
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The copies run while the service is stopped, because a running SQL Server instance keeps its
    ''' data and log files open.
    ''' </summary>
    Sub Backup()

        ' These are reassigned from the configured values on every call because the directory
        ' variables get the weekday appended further down; without this, repeated calls would
        ' stack suffixes.
        Google_Drive_Directory = Google_Drive
        MDF = Config_MDF
        LDF = Config_LDF
        PC_Drive_Directory = PC_Drive
        USB_Drive_Directory = USB_Drive

        Source = Config_Source


        If Not (System.IO.Directory.Exists(PC_Drive_Directory)) Then
            System.IO.Directory.CreateDirectory(PC_Drive_Directory)

        End If


        ' "MSSQL$" followed by the instance name is the service name of a named SQL Server
        ' instance, and Server_NAME selects the machine.
        service = New ServiceController("MSSQL$" & Instance_Name, Server_NAME)
        If service.Status = ServiceControllerStatus.Running Then
            service.Stop()
        End If
        service.Refresh()
        ' The loop has no delay or timeout, so it returns only once Stopped is seen; Stop is sent
        ' again if the service is seen running.
        Do
            If (service.Status = ServiceControllerStatus.Stopped) Then

                Exit Do
            End If
            service.Refresh()
            If service.Status = ServiceControllerStatus.Running Then
                service.Stop()
            End If
        Loop


        ' The stop sequence above sits outside this Try, so an exception while stopping reaches
        ' the caller instead of the Catch below.
        Try


            Dim Day As String
            ' Assigning the DayOfWeek enum to a String gives its number, from 0 for Sunday to 6
            ' for Saturday. For example, a Wednesday gives "3", so a PC_Drive of "D:\Backup\"
            ' becomes "D:\Backup\3\". This keeps seven rotating slots, and the base paths must end
            ' in a backslash.
            Day = Today.DayOfWeek


            PC_Drive_Directory = PC_Drive_Directory & Day & "\"
            USB_Drive_Directory = USB_Drive_Directory & Day & "\"
            Google_Drive_Directory = Google_Drive_Directory & Day & "\"
            If Not (System.IO.Directory.Exists(PC_Drive_Directory)) Then


                System.IO.Directory.CreateDirectory(PC_Drive_Directory)

            End If
            If Not (System.IO.Directory.Exists(USB_Drive_Directory)) Then
                System.IO.Directory.CreateDirectory(USB_Drive_Directory)

            End If
            If Not (System.IO.Directory.Exists(Google_Drive_Directory)) Then
                System.IO.Directory.CreateDirectory(Google_Drive_Directory)

            End If
            ' Waits five seconds after the service reports Stopped before any file is read.
            System.Threading.Thread.Sleep(5000)
            ' If any copy throws, control jumps to the Catch, which starts the service again.
            System.IO.File.Copy(Source & LDF, PC_Drive_Directory & LDF, True)
            ' Overwrite is True, so each run replaces the copy left by the same weekday a week
            ' earlier.
            System.IO.File.Copy(Source & MDF, PC_Drive_Directory & MDF, True)


            System.IO.File.Copy(Source & LDF, Google_Drive_Directory & LDF, True)
            System.IO.File.Copy(Source & MDF, Google_Drive_Directory & MDF, True)

            System.IO.File.Copy(Source & LDF, USB_Drive_Directory & LDF, True)
            System.IO.File.Copy(Source & MDF, USB_Drive_Directory & MDF, True)
            service.Refresh()
            If service.Status = ServiceControllerStatus.Stopped Then
                service.Start()

            End If

            service.Refresh()
            ' StartPending and other states keep polling. Only Running leads to the success
            ' message, and a fall back to Stopped reports failure and leaves.
            Do
                If (service.Status = ServiceControllerStatus.Running) Then

                    Exit Do
                ElseIf service.Status = ServiceControllerStatus.Stopped Then
                    Cls_Other_Functions.LocalizedMsgBox("Database Backup Failed", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                service.Refresh()

            Loop

            Cls_Other_Functions.LocalizedMsgBox("Database Backup succeeded", MsgBoxStyle.Information, "")


        Catch ex As Exception

            ' Restart errors are swallowed here so that the failure message below is still shown.
            Try
                service.Refresh()
                If service.Status = ServiceControllerStatus.Stopped Then
                    service.Start()
                End If
            Catch
            End Try

            Cls_Other_Functions.LocalizedMsgBox("Database Backup Failed", MsgBoxStyle.Information, "")


        End Try

    End Sub


    Sub Load_Gold_Rates()
        ' TOP (1) with id descending picks the most recently inserted rate row. The order of this
        ' select list fixes the column indexes read below.
        sql = " Select   TOP (1)  LBP_Rate_Sell, LBP_Rate_Buy, EUR_Rate_Sell, EUR_Rate_Buy, Gold_Buying_18K_Real, Gold_Buying_21K_Real,Gold_Buying_14K_Real,Gold_Buying_24K_Real,Gold_Buying_22K_Real, Gold_Buying_18K, Gold_Buying_21K,Gold_Buying_14K,Gold_Buying_24K,Gold_Buying_22K, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K,Gold_Selling_24K,Gold_Selling_22K,Ounce,Silver_925_Buying,Silver_925_Selling,
        Silver_Ounce,Gold_Buying_9K_Real,Gold_Buying_9K,Gold_Selling_9K,Platinum_Ounce,Platinum_Buying,Platinum_Selling  from Exchange_Rates order by id desc"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim Data_temp As New DataTable
        ' con is not assigned in this method and must already hold a connection. If the table is
        ' empty, the rates keep their values.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Data_temp)
        Finally
            con.Close()
        End Try
        ' Values are read from grid cells by (column, row), so Item(4, 0) is Gold_Buying_18K_Real.
        ' Reordering the select list would shift every assignment.
        DG_Temp.DataSource = Data_temp
        If Data_temp.Rows.Count = 0 Then Exit Sub
        LBP_RATE_SELL = DG_Temp.Item(0, 0).Value
        LBP_RATE_Buy = DG_Temp.Item(1, 0).Value
        EURO_RATE_SELL = DG_Temp.Item(2, 0).Value
        EURO_RATE_BUY = DG_Temp.Item(3, 0).Value
        Gold_Buying_18K_Real = DG_Temp.Item(4, 0).Value
        Gold_Buying_21K_Real = DG_Temp.Item(5, 0).Value
        Gold_Buying_14K_Real = DG_Temp.Item(6, 0).Value
        Gold_Buying_24K_Real = DG_Temp.Item(7, 0).Value
        Gold_Buying_22K_Real = DG_Temp.Item(8, 0).Value
        Gold_Buying_18K = DG_Temp.Item(9, 0).Value
        Gold_Buying_21K = DG_Temp.Item(10, 0).Value
        Gold_Buying_14K = DG_Temp.Item(11, 0).Value
        Gold_Buying_24K = DG_Temp.Item(12, 0).Value
        Gold_Buying_22K = DG_Temp.Item(13, 0).Value
        Gold_Selling_18K = DG_Temp.Item(14, 0).Value
        Gold_Selling_21K = DG_Temp.Item(15, 0).Value
        Gold_Selling_14K = DG_Temp.Item(16, 0).Value
        Gold_Selling_24K = DG_Temp.Item(17, 0).Value
        Gold_Selling_22K = DG_Temp.Item(18, 0).Value
        Gold_Ounce = DG_Temp.Item(19, 0).Value
        Silver_925_Buying = DG_Temp.Item(20, 0).Value
        Silver_925_Selling = DG_Temp.Item(21, 0).Value
        Silver_Ounce = DG_Temp.Item(22, 0).Value
        Gold_Buying_9K_Real = DG_Temp.Item(23, 0).Value
        Gold_Buying_9K = DG_Temp.Item(24, 0).Value
        Gold_Selling_9K = DG_Temp.Item(25, 0).Value
        Platinum_Ounce = DG_Temp.Item(26, 0).Value
        Platinum_Buying = DG_Temp.Item(27, 0).Value
        Platinum_Selling = DG_Temp.Item(28, 0).Value
    End Sub
    ''' <summary>
    ''' Lists templates whose delete_Flag is '0', in ID order, using a connection built from the
    ''' first appSettings entry instead of con.
    ''' </summary>
    Sub loadTemplatecombo()
        Dim Data_Temp As New DataTable
        Data_Temp.Clear()
        Dim cons As New SqlConnection
        cons.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        sql = "Select Template_Name,ID FROM  VELTENIX_Layout_Config where delete_Flag='0' order by id asc "
        Dim cmds As New SqlCommand(sql, cons)
        adp = New SqlDataAdapter(cmds)
        cons.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Data_Temp)
        Finally
            cons.Close()
        End Try
        CB_Template.DataSource = Data_Temp
        ' The combo shows Template_Name, and its SelectedValue gives the matching ID.
        CB_Template.DisplayMember = Data_Temp.Columns("Template_Name").ToString
        CB_Template.ValueMember = Data_Temp.Columns("ID").ToString
        cmds.Dispose()
        Me.Refresh()


    End Sub
End Class
