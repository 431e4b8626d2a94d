' Startup handler for the logo screen. It sets up the workstation and the database connection,
' tries to start the local SQL Server service on the server machine, refreshes the day's 'round'
' and 'pear' prices when the config asks for it, and adds a missing License column. It then
' matches a License row against this machine's serial number and checks the expiry date held in
' License_Key2. Next it brings the schema up to date by jumping into a chain of numbered
' Execute_HF_n steps, starting with the one after the highest HF_ID in DB_Version; Execute_HF_247
' to Execute_HF_251 are among them. The connection, command, adapter and sql text are class-level
' fields shared by this handler and the steps, so each query replaces the previous one, and con
' must be closed before each Open. Every path finishes by reading this Counter's camera and
' image-download settings.
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports SyriLix.Cls_Other_Functions
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. Each query opens con just before it runs and closes it right
    ''' after. Many Catch blocks close con again, so the next Open still finds a closed connection
    ''' after a failure.
    ''' </summary>
    Private Sub LOGO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The progress bar starts at 29 on this screen.
        pB = 29
        ' Value must lie between ScanProgressBar's Minimum and Maximum. Outside that range the
        ' assignment throws, and the handler stops before any other step.
        ScanProgressBar.Value = pB
        ' Skip_Flag starts at "0". Only the near-expiry licence path below changes it.
        Skip_Flag = "0"

        ' Counter selects this workstation's rows. Every License and Setup_Printers query below
        ' filters on it.
        Counter = Configuration.ConfigurationManager.AppSettings.Get("Counter")
        ' X is the machine serial number that the stored licence key is compared against below.
        Dim X As String = SystemSerialNumber()

        Try
            ' These lines change the short and long date formats for the current Windows user,
            ' which affects every program run by that user. A failure to write them is ignored.
            Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd MMM yyyy")
            Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "slongdate", "dd,MMMM yyyy")
        Catch
        End Try

        ' A new SqlConnection replaces whatever con held. Every later query in this class works
        ' through this instance, including the statements inside the Execute_HF methods.
        con = New SqlClient.SqlConnection()
        ' The connection string is taken from the first appSettings entry by position, so that
        ' entry must stay first in the config file.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        'CHECK MSSQLSERVER SERVICE
        Dim Comp_Name As String = My.Computer.Name
        ' Server and Instance are read by key name. The connection string above is read by
        ' position.
        Server_NAME = Configuration.ConfigurationManager.AppSettings.Get("Server")
        ' If the Instance key is missing, Instance_Name is Nothing and the service name below
        ' becomes just "MSSQL$". With the default Option Compare Binary, the computer-name test
        ' below is case-sensitive, so the Server setting must match the name exactly.
        Instance_Name = Configuration.ConfigurationManager.AppSettings.Get("Instance")
        ' The service is checked only on the machine named as the server. Client machines skip
        ' this step.
        If Comp_Name = Server_NAME Then
            ' Any exception while finding, starting or refreshing the service lands in this Catch.
            ' Only the restart message is kept; the error detail is dropped.
            Try
                ' "MSSQL$" followed by the instance name is the Windows service name of a named
                ' SQL Server instance.
                service = New ServiceController("MSSQL$" & Instance_Name, Server_NAME)
                ' Any state other than Running leads to a Start call, including Stopped and the
                ' transitional states.
                If service.Status <> ServiceControllerStatus.Running Then
                    ' Starting a service normally needs administrator rights. A refusal, like a
                    ' missing service, lands in the Catch below.
                    service.Start()
                    ' The wait gives the service time to come up before Refresh reloads its
                    ' status.
                    System.Threading.Thread.Sleep(6000)
                    ' Nothing below reads service.Status again, so whether the start worked is
                    ' never checked in this handler.
                    service.Refresh()
                    ' The same restart message appears whether or not the start succeeded, because
                    ' the service was not running when this form loaded.
                    Frm_Login.L_Invalid.Text = "Software restart is required. Press Cancel and log in again"
                    ' The text goes to a label on Frm_Login's default instance, not this form, so
                    ' it is set up for the login screen.
                    Frm_Login.L_Invalid.Visible = True
                End If
            Catch
                ' The Catch sets the same text and visibility as a start attempt, so the user sees
                ' one message for both outcomes.
                Frm_Login.L_Invalid.Text = "Software restart is required. Press Cancel and log in again"
                Frm_Login.L_Invalid.Visible = True
            End Try
        End If

        Try
            ' This whole block sits in one Try. A missing config row, a failed query or a failing
            ' download ends it quietly. A failure on "round" also skips "pear".
            sql = " Select Retrieve_Rappaport_Price_Automatically From VELTENIX_APP_CONFIG "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT_S As New DataTable
            ' con must be closed at this point. If it were still open, Open would throw and the
            ' whole price block would be skipped through the Catch below.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_S)
            con.Close()
            ' VELTENIX_APP_CONFIG must have at least one row. Otherwise Rows(0) throws and the download
            ' is skipped.
            If DT_S.Rows(0).Item("Retrieve_Rappaport_Price_Automatically").ToString().Trim() = "1" Then
                ' Today carries no time part, so the text is the short date followed by the time
                ' given here. The range covers the whole current day.
                sql = " Select Count(*) from Gems_Rappaport Where Shape ='round' and Entry_Date between 
                '" & Today & " 00:00:00 AM' and '" & Today & " 11:59:59 PM'"
                ' Today and the appended time are turned into text with the current culture's
                ' short date. SQL Server must read that text for the between test to cover the
                ' whole day.
                cmd = New SqlClient.SqlCommand(sql, con)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                ' Prices are fetched only when no "round" rows exist yet for today, so repeated
                ' starts on the same day do not fetch again.
                If DT.Rows(0).ItemArray(0) = 0 Then Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("round")

                ' The pear count is read only after any round call has returned, because the two
                ' run one after the other on this thread.
                sql = " Select Count(*) from Gems_Rappaport Where Shape ='pear' and Entry_Date between 
                '" & Today & " 00:00:00 AM' and '" & Today & " 11:59:59 PM'"
                cmd = New SqlClient.SqlCommand(sql, con)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT2)
                con.Close()
                ' "pear" is checked and fetched independently of "round". It runs only if the
                ' "round" step did not throw.
                If DT2.Rows(0).ItemArray(0) = 0 Then Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("pear")
            End If
        Catch
            ' The failure may happen between Open and Close, so con is closed here. The inner
            ' empty Catch hides a failure of Close itself.
            Try
                con.Close()
            Catch
            End Try
        End Try

        'INVALIDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDD
        Try
            ' Only success or failure of this query matters here. A failure is taken to mean the
            ' Barcode_Prefix column does not exist yet, and the Catch adds it. Any other error
            ' reaches the same Catch.
            sql = " Select Barcode_Prefix
                     from License where counter=@Counter"
            ' The returned rows are never read. An empty License table therefore counts as
            ' success, and the column is not added.
            cmd = New SqlClient.SqlCommand(sql, con)
            ' If(Counter, "") sends an empty string when the Counter setting is missing. A
            ' parameter with a Nothing value would not be supplied and the query would fail; with
            ' the empty string it matches only rows whose counter is empty.
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT_INVALID As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_INVALID)
            con.Close()
        Catch
            ' The connection is closed first, so the Open below does not throw on a connection
            ' left open when the query failed.
            Try
                con.Close()
            Catch
            End Try
            ' The ALTER has its own Try. If it fails, for example because the probe failed for
            ' another reason and the column already exists, the failure is logged and the load
            ' continues.
            Try
                con.Open()
                Dim CMD1 As New SqlClient.SqlCommand("
     
        Alter Table License
        Add Barcode_Prefix nvarchar(10);
                      ", con)
                ' nvarchar(10) limits each stored barcode prefix to ten characters.
                CMD1.ExecuteNonQuery()
                con.Close()
                ' The attempt to add the column is recorded in HF_LOG under HF_ID 172, sub 1, with
                ' status Ok. This is separate from the DB_Version step chain below.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','1','Ok')"
                ' Setting sql_Statement and then calling Create_DB_Version is the pattern used for
                ' every HF_LOG and DB_Version insert in this class. New inserts should keep that
                ' order.
                Create_DB_Version()
            Catch
                con.Close()
                ' A failed attempt to add the column is recorded under the same HF_ID and sub id,
                ' but with status Failure.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','1','Failure')"
                Create_DB_Version()
            End Try

        End Try

        ' Default_Warehouse is read when the column exists. If this query fails, the Catch repeats
        ' the lookup without that column.
        Try
            ' This result stays bound to DG_TEMP after the prefix and warehouse are read. The key
            ' loop below compares against the rows of this same table.
            sql = "select License_Key,License_Key2,Barcode_Prefix,Default_Warehouse
                     from License where counter=@Counter"
            cmd = New SqlClient.SqlCommand(sql, con)
            ' Counter is passed as a parameter, so its value is never spliced into the SQL text.
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT3)
            con.Close()
            ' Once bound, the grid rows follow DT3's rows in order, so row 0 is the first License
            ' row returned for this Counter.
            DG_TEMP.DataSource = DT3
            ' A License row for Counter is required here. The Catch repeats the same filter, so an
            ' empty result is not recovered there.
            License_Prefix = DG_TEMP.Item("Barcode_Prefix", 0).Value.ToString().Trim
            ' A NULL Default_Warehouse turns into an empty string through ToString, not "X". "X"
            ' comes only from the fallback path below.
            Default_Warehouse = DG_TEMP.Item("Default_Warehouse", 0).Value.ToString().Trim
        Catch
            ' Nothing catches errors inside this Catch, so a failure of the fallback query ends
            ' the load handler.
            Try
                con.Close()
            Catch
            End Try
            ' The fallback drops only Default_Warehouse. Barcode_Prefix is assumed to exist
            ' because the probe above adds it when the select on it fails.
            sql = "select License_Key,License_Key2,Barcode_Prefix
                     from License where counter=@Counter"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT3)
            con.Close()
            DG_TEMP.DataSource = DT3
            ' A NULL prefix also becomes an empty string here.
            License_Prefix = DG_TEMP.Item("Barcode_Prefix", 0).Value.ToString().Trim
            ' "X" is the warehouse used when the Default_Warehouse column cannot be read.
            Default_Warehouse = "X"
        End Try

        ' DG_TEMP serves only as a scratch grid. Each DataSource assignment replaces the previous
        ' table, so the indexes below always refer to the most recent query.
        Dim i As Integer = 0
        ' The test runs at the end of each pass, so row 0 is always compared first. A match leaves
        ' the loop at once through GoTo License_Found.
        Do
            ' The stored License_Key is compared with the encrypted serial number of this machine.
            ' A match depends on encryptString returning the same text for the same input every
            ' time. Column 0 is License_Key because it is the first column in the query above.
            If DG_TEMP(0, i).Value.ToString().Trim = Security1.encryptString(X) Then
                ' The matching key text is saved so the query after License_Found can find the
                ' same row by key.
                License_Before_Decryption = DG_TEMP(0, i).Value.ToString().Trim
                ' This jump bypasses the invalid-licence handling that follows the loop.
                GoTo License_Found
            End If
            i += 1
        Loop Until i = DG_TEMP.RowCount - 1

        ' Reached only when no License row matched the encrypted serial number of this machine.
        LocalizedMsgBox("License is not valid. For More Info Contact us at +15555550100")
        ' Calling Stop and setting Enabled to False both leave Timer1 off. The expired and
        ' near-expiry paths below use the same pair.
        Timer1.Stop()
        Timer1.Enabled = False
        ' Receiver tells the renewal form which case it was opened for: "Not Valid" here, "Expire"
        ' for a licence close to its end.
        Frm_License_Renewal.Receiver = "Not Valid"
        Frm_License_Renewal.B_Proceed.Visible = False
        ' Show opens the renewal form without waiting for it, so this handler goes on to Label254
        ' while that form is open.
        Frm_License_Renewal.Show()
        ' A licence key with no match skips the licence date checks and every database step. The
        ' camera and image settings below are still loaded.
        GoTo Label254

' The row is read again by key and Counter so that License_Key2 belongs to the same licence row
' that matched.
License_Found:
        ' Both the key and Counter must match. The same key stored for another workstation is not
        ' picked up.
        sql = "Select License_Key, License_Key2 from License 
            where License_key=@LicenseKey and Counter =@Counter"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@LicenseKey", If(License_Before_Decryption, ""))
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT2_VALID As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT2_VALID)
        con.Close()
        ' The grid now holds this two-column result and no longer the License table from the loop.
        DG_TEMP.DataSource = DT2_VALID

        ' License_Key2 is kept here in its stored, encrypted form. Each check below decrypts this
        ' same text again.
        Dim Original_key2 As String
        ' Column 1 is License_Key2, the second column in the query above.
        Original_key2 = DG_TEMP(1, 0).Value.ToString().Trim

        Dim Dec_key2 As String
        Dec_key2 = Security1.decryptString(Original_key2)

        ' CDate throws if the text after the first six characters is not a date in the current
        ' culture. In that case the load stops here, before any expiry check.
        Dec_key2 = CDate(Security1.decryptString(Original_key2).Substring(6))

        ' The text from the seventh character on holds the expiry date. Comparing it with Today
        ' converts it to a Date, so an expiry equal to today still passes. Only dates before today
        ' count as expired.
        If Security1.decryptString(Original_key2).Substring(6) < Today Then
            ' An expired licence stops Timer1 and opens the renewal form without the proceed
            ' button. Execution then still continues into the database steps below.
            LocalizedMsgBox("License has expired. For More Info Contact us at +15555550100")
            Timer1.Stop()
            Timer1.Enabled = False
            ' Receiver gets the same value as for an unmatched key, so as far as Receiver goes,
            ' both cases open the renewal form the same way.
            Frm_License_Renewal.Receiver = "Not Valid"
            Frm_License_Renewal.B_Proceed.Visible = False
            Frm_License_Renewal.Show()
        Else
            Dim Lic As String = Security1.decryptString(Original_key2).Substring(6)
            ' Frm_Main.License gets the expiry as text, not as a parsed Date. Its format is
            ' whatever follows the first six characters of the decrypted key.
            Frm_Main.License = Security1.decryptString(Original_key2).Substring(6)
            ' X2 holds the expiry as a Date, so the one-month test below compares dates and not
            ' text.
            Dim X2 As Date = CDate(Security1.decryptString(Original_key2).Substring(6))
            ' A licence is flagged as near expiry when it ends within one calendar month. Example:
            ' on 15 Mar, any expiry before 15 Apr shows this warning.
            If X2 < Today.AddMonths(1) Then
                ' The message shows the decrypted expiry text exactly as stored, without
                ' reformatting it.
                LocalizedMsgBox("Your license will expire on" & Security1.decryptString(Original_key2).Substring(6) & ". 
For More Info Contact us at +15555550100")
                Timer1.Stop()
                Timer1.Enabled = False
                ' Unlike the expired and invalid paths, B_Proceed is left as it is here. This form
                ' is hidden and Skip_Flag is set to "1".
                Frm_License_Renewal.Receiver = "Expire"
                ' Receiver is already "Expire" when Show runs, so the value is in place as the
                ' form opens.
                Frm_License_Renewal.Show()
                ' Hiding this form does not stop the handler. The database steps below run while
                ' only the renewal form is visible.
                Me.Visible = False
                ' Nothing later in this handler reads Skip_Flag.
                Skip_Flag = "1"
            Else
                ' Timer1 runs only when the licence has at least a month left. Every other licence
                ' path stops it.
                Timer1.Enabled = True
                Timer1.Start()
            End If
        End If

        ' Sorting highest HF_ID first puts the last applied step in row 0, and the Select below
        ' relies on that.
        sql = "Select HF_ID, DB_Version from DB_Version order by HF_ID Desc "
        ' There is one DB_Version row per recorded step. Only row 0, the highest HF_ID, is used.
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT3_VALID As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT3_VALID)
        con.Close()
        ' An empty DB_Version table ends the handler here. No step runs, and the camera and image
        ' settings after Label254 are not read.
        If (DT3_VALID.Rows.Count = 0) Then
            Max_Id = "0"
            LocalizedMsgBox("Check with Admin")
            Exit Sub
        End If
        MY_DB_Version = DT3_VALID.Rows(0).Item("DB_Version").ToString().Trim
        ' This value decides where the step chain resumes. It is matched against the text cases
        ' below.
        Max_Id = (DT3_VALID.Rows(0).ItemArray(0))
        ' Each case jumps to the label for the first step not yet applied. Labels run two above
        ' the stored HF_ID: HF_ID 1 goes to Label3, which runs Execute_HF_2. From there every
        ' label falls through to the next, so all later steps run in ascending order up to
        ' Label253. Example: a stored HF_ID of 250 jumps to Label252, which runs steps 251 and 252
        ' and then reaches Label254.
        Select Case Max_Id
            ' HF_ID 0 matches this empty case and falls out of the Select into Label2, so every
            ' step from Execute_HF_1 onward runs.
            Case "0"
            Case "1" : GoTo Label3
            Case "2" : GoTo Label4
            Case "3" : GoTo Label5
            Case "4" : GoTo Label6
            Case "5" : GoTo Label7
            Case "6" : GoTo Label8
            Case "7" : GoTo Label9
            Case "8" : GoTo Label10
            Case "9" : GoTo Label11
            Case "10" : GoTo Label12
            Case "11" : GoTo Label13
            Case "12" : GoTo Label14
            Case "13" : GoTo Label15
            Case "14" : GoTo Label16
            Case "15" : GoTo Label17
            Case "16" : GoTo Label18
            Case "17" : GoTo Label19
            Case "18" : GoTo Label20
            Case "19" : GoTo Label21
            Case "20" : GoTo Label22
            Case "21" : GoTo Label23
            Case "22" : GoTo Label24
            Case "23" : GoTo Label25
            Case "24" : GoTo Label26
            Case "25" : GoTo Label27
            Case "26" : GoTo Label28
            Case "27" : GoTo Label29
            Case "28" : GoTo Label30
            Case "29" : GoTo Label31
            Case "30" : GoTo Label32
            Case "31" : GoTo Label33
            Case "32" : GoTo Label34
            Case "33" : GoTo Label35
            Case "34" : GoTo Label36
            Case "35" : GoTo Label37
            Case "36" : GoTo Label38
            Case "37" : GoTo Label39
            Case "38" : GoTo Label40
            Case "39" : GoTo Label41
            Case "40" : GoTo Label42
            Case "41" : GoTo Label43
            Case "42" : GoTo Label44
            Case "43" : GoTo Label45
            Case "44" : GoTo Label46
            Case "45" : GoTo Label47
            Case "46" : GoTo Label48
            Case "47" : GoTo Label49
            Case "48" : GoTo Label50
            Case "49" : GoTo Label51
            Case "50" : GoTo Label52
            Case "51" : GoTo Label53
            Case "52" : GoTo Label54
            Case "53" : GoTo Label55
            Case "54" : GoTo Label56
            Case "55" : GoTo Label57
            Case "56" : GoTo Label58
            Case "57" : GoTo Label59
            Case "58" : GoTo Label60
            Case "59" : GoTo Label61
            Case "60" : GoTo Label62
            Case "61" : GoTo Label63
            Case "62" : GoTo Label64
            Case "63" : GoTo Label65
            Case "64" : GoTo Label66
            Case "65" : GoTo Label67
            Case "66" : GoTo Label68
            Case "67" : GoTo Label69
            Case "68" : GoTo Label70
            Case "69" : GoTo Label71
            Case "70" : GoTo Label72
            Case "71" : GoTo Label73
            Case "72" : GoTo Label74
            Case "73" : GoTo Label75
            Case "74" : GoTo Label76
            Case "75" : GoTo Label77
            Case "76" : GoTo Label78
            Case "77" : GoTo Label79
            Case "78" : GoTo Label80
            Case "79" : GoTo Label81
            Case "80" : GoTo Label82
            Case "81" : GoTo Label83
            Case "82" : GoTo Label84
            Case "83" : GoTo Label85
            Case "84" : GoTo Label86
            Case "85" : GoTo Label87
            Case "86" : GoTo Label88
            Case "87" : GoTo Label89
            Case "88" : GoTo Label90
            Case "89" : GoTo Label91
            Case "90" : GoTo Label92
            Case "91" : GoTo Label93
            Case "92" : GoTo Label94
            Case "93" : GoTo Label95
            Case "94" : GoTo Label96
            Case "95" : GoTo Label97
            Case "96" : GoTo Label98
            Case "97" : GoTo Label99
            Case "98" : GoTo Label100
            Case "99" : GoTo Label101
            Case "100" : GoTo Label102
            Case "101" : GoTo Label103
            Case "102" : GoTo Label104
            Case "103" : GoTo Label105
            Case "104" : GoTo Label106
            Case "105" : GoTo Label107
            Case "106" : GoTo Label108
            Case "107" : GoTo Label109
            Case "108" : GoTo Label110
            Case "109" : GoTo Label111
            Case "110" : GoTo Label112
            Case "111" : GoTo Label113
            Case "112" : GoTo Label114
            Case "113" : GoTo Label115
            Case "114" : GoTo Label116
            Case "115" : GoTo Label117
            Case "116" : GoTo Label118
            Case "117" : GoTo Label119
            Case "118" : GoTo Label120
            Case "119" : GoTo Label121
            Case "120" : GoTo Label122
            Case "121" : GoTo Label123
            Case "122" : GoTo Label124
            Case "123" : GoTo Label125
            Case "124" : GoTo Label126
            Case "125" : GoTo Label127
            Case "126" : GoTo Label128
            Case "127" : GoTo Label129
            Case "128" : GoTo Label130
            Case "129" : GoTo Label131
            Case "130" : GoTo Label132
            Case "131" : GoTo Label133
            Case "132" : GoTo Label134
            Case "133" : GoTo Label135
            Case "134" : GoTo Label136
            Case "135" : GoTo Label137
            Case "136" : GoTo Label138
            Case "136" : GoTo Label138
            Case "137" : GoTo Label139
            Case "138" : GoTo Label140
            Case "139" : GoTo Label141
            Case "140" : GoTo Label142
            Case "141" : GoTo Label143
            Case "142" : GoTo Label144
            Case "143" : GoTo Label145
            Case "144" : GoTo Label146
            Case "145" : GoTo Label147
            Case "146" : GoTo Label148
            Case "147" : GoTo Label149
            Case "148" : GoTo Label150
            Case "149" : GoTo Label151
            Case "150" : GoTo Label152
            Case "151" : GoTo Label153
            Case "152" : GoTo Label154
            Case "153" : GoTo Label155
            Case "154" : GoTo Label156
            Case "155" : GoTo Label157
            Case "156" : GoTo Label158
            Case "157" : GoTo Label159
            Case "158" : GoTo Label160
            Case "159" : GoTo Label161
            Case "160" : GoTo Label162
            Case "161" : GoTo Label163
            Case "162" : GoTo Label164
            Case "163" : GoTo Label165
            Case "164" : GoTo Label166
            Case "165" : GoTo Label167
            Case "166" : GoTo Label168
            Case "167" : GoTo Label169
            Case "168" : GoTo Label170
            Case "169" : GoTo Label171
            Case "170" : GoTo Label172
            Case "171" : GoTo Label173
            Case "172" : GoTo Label174
            Case "173" : GoTo Label175
            Case "174" : GoTo Label176
            Case "175" : GoTo Label177
            Case "176" : GoTo Label178
            Case "177" : GoTo Label179
            Case "178" : GoTo Label180
            Case "179" : GoTo Label181
            Case "180" : GoTo Label182
            Case "181" : GoTo Label183
            Case "182" : GoTo Label184
            Case "183" : GoTo Label185
            Case "184" : GoTo Label186
            Case "185" : GoTo Label187
            Case "186" : GoTo Label188
            Case "187" : GoTo Label189
            Case "188" : GoTo Label190
            Case "189" : GoTo Label191
            Case "190" : GoTo Label192
            Case "191" : GoTo Label193
            Case "192" : GoTo Label194
            Case "193" : GoTo Label195
            Case "194" : GoTo Label196
            Case "195" : GoTo Label197
            Case "196" : GoTo Label198
            Case "197" : GoTo Label199
            Case "198" : GoTo Label200
            Case "199" : GoTo Label201
            Case "200" : GoTo Label202
            Case "201" : GoTo Label203
            Case "202" : GoTo Label204
            Case "203" : GoTo Label205
            Case "204" : GoTo Label206
            Case "205" : GoTo Label207
            Case "206" : GoTo Label208
            Case "207" : GoTo Label209
            Case "208" : GoTo Label210
            Case "209" : GoTo Label211
            Case "210" : GoTo Label212
            Case "211" : GoTo Label213
            Case "212" : GoTo Label214
            Case "213" : GoTo Label215
            Case "214" : GoTo Label216
            Case "215" : GoTo Label217
            Case "216" : GoTo Label218
            Case "217" : GoTo Label219
            Case "218" : GoTo Label220
            Case "219" : GoTo Label221
            Case "220" : GoTo Label222
            Case "221" : GoTo Label223
            Case "222" : GoTo Label224
            Case "223" : GoTo Label225
            Case "224" : GoTo Label226
            Case "225" : GoTo Label227
            Case "226" : GoTo Label228
            Case "227" : GoTo Label229
            Case "228" : GoTo Label230
            Case "229" : GoTo Label231
            Case "230" : GoTo Label232
            Case "231" : GoTo Label233
            Case "232" : GoTo Label234
            Case "233" : GoTo Label235
            Case "234" : GoTo Label236
            Case "235" : GoTo Label237
            Case "236" : GoTo Label238
            Case "237" : GoTo Label239
            Case "238" : GoTo Label240
            Case "239" : GoTo Label241
            Case "240" : GoTo Label242
            Case "241" : GoTo Label243
            Case "242" : GoTo Label244
            Case "243" : GoTo Label245
            Case "244" : GoTo Label246
            Case "245" : GoTo Label247
            Case "246" : GoTo Label248
            Case "247" : GoTo Label249
            Case "248" : GoTo Label250
            Case "249" : GoTo Label251
            Case "250" : GoTo Label252
            ' A stored HF_ID of 251 resumes at Label253, so only Execute_HF_252 runs before the
            ' shared tail.
            Case "251" : GoTo Label253
            ' Any HF_ID not listed above, including 252 and everything higher, lands here and runs
            ' no step. A new step needs its own label before Label254 and a case that maps the
            ' current highest HF_ID to that label.
            Case Else : GoTo Label254
        End Select

' Each label below runs one step and then inserts that step's number as HF_ID into DB_Version. On
' the next start, that number is read back as Max_Id to pick the entry point. The HF_ID written
' must therefore equal the step's own number, or a step is repeated or skipped.
Label2:
        Execute_HF_1()
        ' The version text is only a label, and several steps share one. Ordering and resume use
        ' HF_ID alone.
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','1')"
        Create_DB_Version()

Label3:
        ' Label3 is the lowest label any Case jumps to. Label2 is reached only by falling out of
        ' the Select after Case "0".
        Execute_HF_2()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2')"
        Create_DB_Version()

Label4:
        Execute_HF_3()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3')"
        Create_DB_Version()

Label5:
        Execute_HF_4()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4')"
        Create_DB_Version()

Label6:
        Execute_HF_5()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5')"
        Create_DB_Version()

Label7:
        Execute_HF_6()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','6')"
        Create_DB_Version()

Label8:
        Execute_HF_7()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7')"
        Create_DB_Version()

Label9:
        Execute_HF_8()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8')"
        Create_DB_Version()

Label10:
        Execute_HF_9()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','9')"
        Create_DB_Version()

Label11:
        Execute_HF_10()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','10')"
        Create_DB_Version()

Label12:
        Execute_HF_11()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11')"
        Create_DB_Version()

Label13:
        Execute_HF_12()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','12')"
        Create_DB_Version()

Label14:
        Execute_HF_13()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13')"
        Create_DB_Version()

Label15:
        Execute_HF_14()
        ' Step 14 is the first labelled 5.4.0.0. A stored HF_ID of 13 enters at Label15 and
        ' records 14 here.
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14')"
        Create_DB_Version()

Label16:
        Execute_HF_15()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15')"
        Create_DB_Version()

Label17:
        Execute_HF_16()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','16')"
        Create_DB_Version()

Label18:
        Execute_HF_17()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.3','17')"
        Create_DB_Version()

Label19:
        Execute_HF_18()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.5.0.0','18')"
        Create_DB_Version()

Label20:
        Execute_HF_19()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.5.0.2','19')"
        Create_DB_Version()

Label21:
        Execute_HF_20()
        ' Steps 20 to 22 all carry 5.6.3.0. Several rows sharing one label does not affect where
        ' the chain resumes, because only HF_ID is matched.
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20')"
        Create_DB_Version()

Label22:
        Execute_HF_21()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21')"
        Create_DB_Version()

Label23:
        Execute_HF_22()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','22')"
        Create_DB_Version()

Label24:
        Execute_HF_23()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.0','23')"
        Create_DB_Version()

Label25:
        Execute_HF_24()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.0','24')"
        Create_DB_Version()

Label26:
        Execute_HF_25()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','25')"
        Create_DB_Version()

Label27:
        Execute_HF_26()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','26')"
        Create_DB_Version()

Label28:
        Execute_HF_27()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','27')"
        Create_DB_Version()

Label29:
        Execute_HF_28()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','28')"
        Create_DB_Version()

Label30:
        Execute_HF_29()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29')"
        Create_DB_Version()

Label31:
        Execute_HF_30()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','30')"
        Create_DB_Version()

Label32:
        Execute_HF_31()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31')"
        Create_DB_Version()

Label33:
        Execute_HF_32()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','32')"
        Create_DB_Version()

Label34:
        Execute_HF_33()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','33')"
        Create_DB_Version()

Label35:
        Execute_HF_34()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','34')"
        Create_DB_Version()

Label36:
        Execute_HF_35()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.5','35')"
        Create_DB_Version()

Label37:
        Execute_HF_36()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36')"
        Create_DB_Version()

Label38:
        Execute_HF_37()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','37')"
        Create_DB_Version()

Label39:
        Execute_HF_38()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','38')"
        Create_DB_Version()

Label40:
        Execute_HF_39()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','39')"
        Create_DB_Version()

Label41:
        Execute_HF_40()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40')"
        Create_DB_Version()

Label42:
        Execute_HF_41()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','41')"
        Create_DB_Version()

Label43:
        Execute_HF_42()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','42')"
        Create_DB_Version()

Label44:
        Execute_HF_43()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.1','43')"
        Create_DB_Version()

Label45:
        Execute_HF_44()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.0','44')"
        Create_DB_Version()

Label46:
        Execute_HF_45()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45')"
        Create_DB_Version()

Label47:
        Execute_HF_46()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.1.0','46')"
        Create_DB_Version()

Label48:
        Execute_HF_47()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47')"
        Create_DB_Version()

Label49:
        Execute_HF_48()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48')"
        Create_DB_Version()

Label50:
        Execute_HF_49()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49')"
        Create_DB_Version()

Label51:
        Execute_HF_50()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50')"
        Create_DB_Version()

Label52:
        Execute_HF_51()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51')"
        Create_DB_Version()

Label53:
        Execute_HF_52()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','52')"
        Create_DB_Version()

Label54:
        Execute_HF_53()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','53')"
        Create_DB_Version()

Label55:
        Execute_HF_54()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54')"
        Create_DB_Version()

Label56:
        Execute_HF_55()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55')"
        Create_DB_Version()

Label57:
        Execute_HF_56()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56')"
        Create_DB_Version()

Label58:
        Execute_HF_57()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57')"
        Create_DB_Version()

Label59:
        Execute_HF_58()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58')"
        Create_DB_Version()

Label60:
        Execute_HF_59()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','59')"
        Create_DB_Version()

Label61:
        Execute_HF_60()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60')"
        Create_DB_Version()

Label62:
        Execute_HF_61()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','61')"
        Create_DB_Version()

Label63:
        Execute_HF_62()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','62')"
        Create_DB_Version()

Label64:
        Execute_HF_63()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63')"
        Create_DB_Version()

Label65:
        Execute_HF_64()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64')"
        Create_DB_Version()

Label66:
        Execute_HF_65()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','65')"
        Create_DB_Version()

Label67:
        Execute_HF_66()
        ' Step 66 starts 5.9.0.0. A stored HF_ID of 65 maps to Label67.
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66')"
        Create_DB_Version()

Label68:
        Execute_HF_67()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67')"
        Create_DB_Version()

Label69:
        Execute_HF_68()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','68')"
        Create_DB_Version()

Label70:
        Execute_HF_69()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69')"
        Create_DB_Version()

Label71:
        Execute_HF_70()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70')"
        Create_DB_Version()

Label72:
        Execute_HF_71()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','71')"
        Create_DB_Version()

Label73:
        Execute_HF_72()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','72')"
        Create_DB_Version()

Label74:
        Execute_HF_73()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73')"
        Create_DB_Version()

Label75:
        Execute_HF_74()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74')"
        Create_DB_Version()

Label76:
        Execute_HF_75()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75')"
        Create_DB_Version()

Label77:
        Execute_HF_76()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','76')"
        Create_DB_Version()

Label78:
        Execute_HF_77()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.3.0','77')"
        Create_DB_Version()

Label79:
        Execute_HF_78()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78')"
        Create_DB_Version()

Label80:
        Execute_HF_79()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79')"
        Create_DB_Version()

Label81:
        Execute_HF_80()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80')"
        Create_DB_Version()

Label82:
        Execute_HF_81()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.6.0','81')"
        Create_DB_Version()

Label83:
        Execute_HF_82()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.6.0','82')"
        Create_DB_Version()

Label84:
        Execute_HF_83()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.6.0','83')"
        Create_DB_Version()

Label85:
        Execute_HF_84()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','84')"
        Create_DB_Version()

Label86:
        Execute_HF_85()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','85')"
        Create_DB_Version()

Label87:
        Execute_HF_86()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','86')"
        Create_DB_Version()

Label88:
        Execute_HF_87()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','87')"
        Create_DB_Version()

Label89:
        Execute_HF_88()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.10.0','88')"
        Create_DB_Version()

Label90:
        Execute_HF_89()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','89')"
        Create_DB_Version()

Label91:
        Execute_HF_90()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90')"
        Create_DB_Version()

Label92:
        Execute_HF_91()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91')"
        Create_DB_Version()

Label93:
        Execute_HF_92()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','92')"
        Create_DB_Version()

Label94:
        Execute_HF_93()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93')"
        Create_DB_Version()

Label95:
        Execute_HF_94()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','94')"
        Create_DB_Version()

Label96:
        Execute_HF_95()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','95')"
        Create_DB_Version()

Label97:
        Execute_HF_96()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','96')"
        Create_DB_Version()

Label98:
        Execute_HF_97()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','97')"
        Create_DB_Version()

Label99:
        Execute_HF_98()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','98')"
        Create_DB_Version()

Label100:
        Execute_HF_99()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','99')"
        Create_DB_Version()

Label101:
        Execute_HF_100()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100')"
        Create_DB_Version()

Label102:
        Execute_HF_101()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101')"
        Create_DB_Version()

Label103:
        Execute_HF_102()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','102')"
        Create_DB_Version()

Label104:
        Execute_HF_103()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','103')"
        Create_DB_Version()

Label105:
        Execute_HF_104()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','104')"
        Create_DB_Version()

Label106:
        Execute_HF_105()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105')"
        Create_DB_Version()

Label107:
        Execute_HF_106()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106')"
        Create_DB_Version()

Label108:
        Execute_HF_107()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','107')"
        Create_DB_Version()

Label109:
        Execute_HF_108()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','108')"
        Create_DB_Version()

Label110:
        Execute_HF_109()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109')"
        Create_DB_Version()

Label111:
        Execute_HF_110()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110')"
        Create_DB_Version()

Label112:
        Execute_HF_111()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111')"
        Create_DB_Version()

Label113:
        Execute_HF_112()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112')"
        Create_DB_Version()

Label114:
        Execute_HF_113()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113')"
        Create_DB_Version()

Label115:
        Execute_HF_114()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','114')"
        Create_DB_Version()

Label116:
        Execute_HF_115()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115')"
        Create_DB_Version()

Label117:
        Execute_HF_116()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116')"
        Create_DB_Version()

Label118:
        Execute_HF_117()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','117')"
        Create_DB_Version()

Label119:
        Execute_HF_118()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118')"
        Create_DB_Version()

Label120:
        Execute_HF_119()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119')"
        Create_DB_Version()

Label121:
        Execute_HF_120()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120')"
        Create_DB_Version()

Label122:
        Execute_HF_121()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','121')"
        Create_DB_Version()

Label123:
        Execute_HF_122()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','122')"
        Create_DB_Version()

Label124:
        Execute_HF_123()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','123')"
        Create_DB_Version()

Label125:
        Execute_HF_124()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','124')"
        Create_DB_Version()

Label126:
        Execute_HF_125()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125')"
        Create_DB_Version()

Label127:
        Execute_HF_126()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','126')"
        Create_DB_Version()

Label128:
        Execute_HF_127()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127')"
        Create_DB_Version()

Label129:
        Execute_HF_128()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','128')"
        Create_DB_Version()

Label130:
        Execute_HF_129()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','129')"
        Create_DB_Version()

Label131:
        Execute_HF_130()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','130')"
        Create_DB_Version()

Label132:
        Execute_HF_131()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','131')"
        Create_DB_Version()

Label133:
        Execute_HF_132()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','132')"
        Create_DB_Version()

Label134:
        Execute_HF_133()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','133')"
        Create_DB_Version()

Label135:
        Execute_HF_134()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','134')"
        Create_DB_Version()

Label136:
        Execute_HF_135()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','135')"
        Create_DB_Version()

Label137:
        Execute_HF_136()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','136')"
        Create_DB_Version()

Label138:
        Execute_HF_137()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','137')"
        Create_DB_Version()

Label139:
        Execute_HF_138()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.2','138')"
        Create_DB_Version()

Label140:
        Execute_HF_139()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.2','139')"
        Create_DB_Version()

Label141:
        Execute_HF_140()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.3','140')"
        Create_DB_Version()

Label142:
        Execute_HF_141()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.3','141')"
        Create_DB_Version()

Label143:
        Execute_HF_142()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','142')"
        Create_DB_Version()

Label144:
        Execute_HF_143()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','143')"
        Create_DB_Version()

Label145:
        Execute_HF_144()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','144')"
        Create_DB_Version()

Label146:
        Execute_HF_145()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','145')"
        Create_DB_Version()

Label147:
        Execute_HF_146()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','146')"
        Create_DB_Version()

Label148:
        Execute_HF_147()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147')"
        Create_DB_Version()

Label149:
        Execute_HF_148()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','148')"
        Create_DB_Version()

Label150:
        Execute_HF_149()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','149')"
        Create_DB_Version()

Label151:
        Execute_HF_150()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150')"
        Create_DB_Version()

Label152:
        Execute_HF_151()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151')"
        Create_DB_Version()

Label153:
        Execute_HF_152()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','152')"
        Create_DB_Version()

Label154:
        Execute_HF_153()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','153')"
        Create_DB_Version()

Label155:
        Execute_HF_154()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','154')"
        Create_DB_Version()

Label156:
        Execute_HF_155()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.3','155')"
        Create_DB_Version()

Label157:
        Execute_HF_156()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.3','156')"
        Create_DB_Version()

Label158:
        Execute_HF_157()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.3','157')"
        Create_DB_Version()

Label159:
        Execute_HF_158()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','158')"
        Create_DB_Version()

Label160:
        Execute_HF_159()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','159')"
        Create_DB_Version()

Label161:
        Execute_HF_160()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','160')"
        Create_DB_Version()

Label162:
        Execute_HF_161()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','161')"
        Create_DB_Version()

Label163:
        Execute_HF_162()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','162')"
        Create_DB_Version()

Label164:
        Execute_HF_163()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','163')"
        Create_DB_Version()

Label165:
        Execute_HF_164()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','164')"
        Create_DB_Version()

Label166:
        Execute_HF_165()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','165')"
        Create_DB_Version()

Label167:
        Execute_HF_166()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166')"
        Create_DB_Version()

Label168:
        Execute_HF_167()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','167')"
        Create_DB_Version()

Label169:
        Execute_HF_168()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','168')"
        Create_DB_Version()

Label170:
        Execute_HF_169()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169')"
        Create_DB_Version()

Label171:
        Execute_HF_170()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','170')"
        Create_DB_Version()

Label172:
        Execute_HF_171()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','171')"
        Create_DB_Version()

Label173:
        Execute_HF_172()
        ' This DB_Version row for step 172 is separate from the HF_LOG row with HF_ID 172 that the
        ' Barcode_Prefix block writes near the top of the handler.
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.0','172')"
        Create_DB_Version()

Label174:
        Execute_HF_173()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.0','173')"
        Create_DB_Version()

Label175:
        Execute_HF_174()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.0','174')"
        Create_DB_Version()

Label176:
        Execute_HF_175()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.0','175')"
        Create_DB_Version()

Label177:
        Execute_HF_176()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.0','176')"
        Create_DB_Version()

Label178:
        Execute_HF_177()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.0','177')"
        Create_DB_Version()

Label179:
        Execute_HF_178()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.2','178')"
        Create_DB_Version()

Label180:
        Execute_HF_179()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.2','179')"
        Create_DB_Version()

Label181:
        Execute_HF_180()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.2','180')"
        Create_DB_Version()

Label182:
        Execute_HF_181()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','181')"
        Create_DB_Version()

Label183:
        Execute_HF_182()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182')"
        Create_DB_Version()

Label184:
        Execute_HF_183()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','183')"
        Create_DB_Version()

Label185:
        Execute_HF_184()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.6','184')"
        Create_DB_Version()

Label186:
        Execute_HF_185()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.6','185')"
        Create_DB_Version()

Label187:
        Execute_HF_186()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.7','186')"
        Create_DB_Version()

Label188:
        Execute_HF_187()
        ' Step 187 is the first labelled 6.1.0.0. A stored HF_ID of 186 enters at Label188.
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','187')"
        Create_DB_Version()

Label189:
        Execute_HF_188()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188')"
        Create_DB_Version()

Label190:
        Execute_HF_189()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189')"
        Create_DB_Version()

Label191:
        Execute_HF_190()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190')"
        Create_DB_Version()

Label192:
        Execute_HF_191()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','191')"
        Create_DB_Version()

Label193:
        Execute_HF_192()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192')"
        Create_DB_Version()

Label194:
        Execute_HF_193()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193')"
        Create_DB_Version()

Label195:
        Execute_HF_194()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','194')"
        Create_DB_Version()

Label196:
        Execute_HF_195()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','195')"
        Create_DB_Version()

Label197:
        Execute_HF_196()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196')"
        Create_DB_Version()

Label198:
        Execute_HF_197()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','197')"
        Create_DB_Version()

Label199:
        Execute_HF_198()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','198')"
        Create_DB_Version()

Label200:
        Execute_HF_199()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','199')"
        Create_DB_Version()

Label201:
        Execute_HF_200()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','200')"
        Create_DB_Version()

Label202:
        Execute_HF_201()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201')"
        Create_DB_Version()

Label203:
        Execute_HF_202()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','202')"
        Create_DB_Version()

Label204:
        Execute_HF_203()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203')"
        Create_DB_Version()

Label205:
        Execute_HF_204()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.1','204')"
        Create_DB_Version()

Label206:
        Execute_HF_205()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.1','205')"
        Create_DB_Version()

Label207:
        Execute_HF_206()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206')"
        Create_DB_Version()

Label208:
        Execute_HF_207()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','207')"
        Create_DB_Version()

Label209:
        Execute_HF_208()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','208')"
        Create_DB_Version()

Label210:
        Execute_HF_209()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','209')"
        Create_DB_Version()

Label211:
        Execute_HF_210()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','210')"
        Create_DB_Version()

Label212:
        Execute_HF_211()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','211')"
        Create_DB_Version()

Label213:
        Execute_HF_212()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','212')"
        Create_DB_Version()

Label214:
        Execute_HF_213()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213')"
        Create_DB_Version()

Label215:
        Execute_HF_214()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','214')"
        Create_DB_Version()

Label216:
        Execute_HF_215()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','215')"
        Create_DB_Version()

Label217:
        Execute_HF_216()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','216')"
        Create_DB_Version()

Label218:
        Execute_HF_217()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.5.0','217')"
        Create_DB_Version()

Label219:
        Execute_HF_218()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.5.0','218')"
        Create_DB_Version()

Label220:
        Execute_HF_219()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219')"
        Create_DB_Version()

Label221:
        Execute_HF_220()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','220')"
        Create_DB_Version()

Label222:
        Execute_HF_221()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','221')"
        Create_DB_Version()

Label223:
        Execute_HF_222()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','222')"
        Create_DB_Version()

Label224:
        Execute_HF_223()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','223')"
        Create_DB_Version()

Label225:
        Execute_HF_224()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','224')"
        Create_DB_Version()

Label226:
        Execute_HF_225()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','225')"
        Create_DB_Version()

Label227:
        Execute_HF_226()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','226')"
        Create_DB_Version()

Label228:
        Execute_HF_227()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227')"
        Create_DB_Version()

Label229:
        Execute_HF_228()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','228')"
        Create_DB_Version()

Label230:
        Execute_HF_229()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','229')"
        Create_DB_Version()

Label231:
        Execute_HF_230()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','230')"
        Create_DB_Version()

Label232:
        Execute_HF_231()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231')"
        Create_DB_Version()

Label233:
        Execute_HF_232()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','232')"
        Create_DB_Version()

Label234:
        Execute_HF_233()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233')"
        Create_DB_Version()

Label235:
        Execute_HF_234()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234')"
        Create_DB_Version()

Label236:
        Execute_HF_235()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','235')"
        Create_DB_Version()

Label237:
        Execute_HF_236()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236')"
        Create_DB_Version()

Label238:
        Execute_HF_237()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237')"
        Create_DB_Version()

Label239:
        Execute_HF_238()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','238')"
        Create_DB_Version()

Label240:
        Execute_HF_239()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','239')"
        Create_DB_Version()

Label241:
        Execute_HF_240()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','240')"
        Create_DB_Version()

Label242:
        Execute_HF_241()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','241')"
        Create_DB_Version()

Label243:
        Execute_HF_242()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','242')"
        Create_DB_Version()

Label244:
        Execute_HF_243()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','243')"
        Create_DB_Version()

Label245:
        Execute_HF_244()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','244')"
        Create_DB_Version()

Label246:
        Execute_HF_245()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','245')"
        Create_DB_Version()

Label247:
        Execute_HF_246()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','246')"
        Create_DB_Version()

Label248:
        ' The count query inside Execute_HF_247 has no Try. If it throws, the exception leaves
        ' this handler before HF_ID 247 is recorded, and the next start runs step 247 again from
        ' its first statement.
        Execute_HF_247()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247')"
        ' Outside that count query, Execute_HF_247 to Execute_HF_251 catch every statement failure
        ' and log it to HF_LOG, so they return normally and this insert follows. A recorded step
        ' is not retried on later starts, and HF_LOG is where to see which of its statements
        ' failed.
        Create_DB_Version()

Label249:
        ' Execute_HF_248 writes HF_SUB_ID values in the order 1, 2, 5, 3, 4, so its HF_LOG sub ids
        ' do not follow the order the statements run in.
        Execute_HF_248()
        ' From step 248 on, the version label reads 6.1.7.3.
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248')"
        Create_DB_Version()

Label250:
        ' Entry at this label means the highest HF_ID is 248. Steps 249 to 252 then run in order.
        Execute_HF_249()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','249')"
        Create_DB_Version()

Label251:
        ' Execute_HF_250 writes six HF_LOG rows, sub ids 1 to 6, one per statement, whether each
        ' one succeeds or fails.
        Execute_HF_250()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250')"
        Create_DB_Version()

Label252:
        ' Execute_HF_251 writes a single HF_LOG row, sub id 1.
        Execute_HF_251()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','251')"
        Create_DB_Version()

Label253:
        Execute_HF_252()
        sql_Statement = " Insert into DB_Version (Entry_Date,DB_Version,HF_ID) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','252')"
        Create_DB_Version()

' Every path joins here: a finished step chain, a database already past the last step, and a
' licence with no matching key. Everything from here down runs in all of those cases.
Label254:
        ' Inventory_SnapShot_Trigger runs on every path that reaches Label254, including the
        ' unmatched-key path. It sits outside any Try, so an exception from it ends the handler
        ' before the camera setting is read.
        Inventory_SnapShot_Trigger()


        Try
            ' Only the Camera column of this workstation's Setup_Printers row is read.
            sql = " select Camera FROM Setup_Printers where counter=@Counter "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT_Camera As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Camera)
            con.Close()
            DG_TEMP.DataSource = DT_Camera
            ' If no Setup_Printers row exists for Counter, Default_Camera keeps its previous
            ' value.
            Try
                ' Column 0 is Camera, the only column selected. A NULL Camera becomes an empty
                ' string.
                Default_Camera = DG_TEMP.Item(0, 0).Value.ToString()
            Catch
            End Try
        Catch
            ' The connection is closed in case the query threw while it was open, so the Open
            ' calls below do not fail.
            Try
                con.Close()
            Catch
            End Try
        End Try

        ' Unlike the blocks above, this query has no Catch. A failure here ends the load handler.
        sql = " select Auto_Download_Images,Download_Images_Grouped_By_Category FROM License where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT_Auto As New DataTable
        ' The Finally closes con even when Open or Fill throws. The exception still propagates
        ' after the Close.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Auto)
        Finally
            con.Close()
        End Try
        DG_TEMP.DataSource = DT_Auto

        ' If no License row exists for Counter, both settings keep their previous values.
        Try
            ' A NULL value becomes an empty string, which is not "1", so the download below stays
            ' off.
            Auto_Download_Images = DG_TEMP.Item("Auto_Download_Images", 0).Value.ToString().Trim
            ' This handler only stores the grouping setting and does not read it again.
            Download_Images_Grouped_By_Category = DG_TEMP.Item("Download_Images_Grouped_By_Category", 0).Value.ToString().Trim
        Catch
        End Try

        ' Only the exact text "1", after trimming, starts the image download.
        If Auto_Download_Images.Trim = "1" Then StartImageDownload()

    End Sub

End Class
