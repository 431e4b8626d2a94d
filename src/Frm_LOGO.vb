' Shows a borderless, centered splash window with a stretched logo and a 30-step progress bar, and
' opens Frm_Login when Timer1 first ticks. The timers are only configured here, not enabled, so
' whichever code enables Timer1 decides when that handoff happens. The form also holds public
' string fields for other code to set or read. Two private helpers query WMI, one for motherboard
' serial numbers and one for processor IDs, and each returns a comma-separated list.
Imports System.Data.SqlClient
Imports System.ServiceProcess

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Both timers are set to 3000 ms but start disabled, so the first tick comes 3000 ms after a
    ''' timer is enabled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Maximum 30 with Step 1 means thirty PerformStep calls fill the bar.
    ''' </summary>
    Friend WithEvents ScanProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents DG_TEMP As System.Windows.Forms.DataGridView
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox

    Private pB As Integer
    Private service As ServiceController
    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    Public Type As String
    Public Default_Warehouse As String
    Public MY_DB_Version As String
    Public Tenant As String
    Public Server_NAME As String
    Public Instance_Name As String
    Public License_Before_Decryption As String
    Public Skip_Flag As String
    Public sql_Statement As String
    Public Default_Camera As String
    Public Auto_Download_Images As String
    Public Download_Images_Grouped_By_Category As String
    Private Max_Id As String
    Public License_Prefix As String
    Private Counter As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this call is in Finally, the base form is still disposed if disposing the
            ' component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_LOGO))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ScanProgressBar = New System.Windows.Forms.ProgressBar()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(669, 203)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ScanProgressBar
        '
        Me.ScanProgressBar.Location = New System.Drawing.Point(-19, 215)
        Me.ScanProgressBar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ScanProgressBar.Maximum = 30
        Me.ScanProgressBar.Name = "ScanProgressBar"
        Me.ScanProgressBar.Size = New System.Drawing.Size(710, 25)
        Me.ScanProgressBar.Step = 1
        Me.ScanProgressBar.TabIndex = 15
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(567, 201)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(80, 33)
        Me.DG_TEMP.TabIndex = 16
        Me.DG_TEMP.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 3000
        '
        'PictureBox
        '
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox.Location = New System.Drawing.Point(601, 183)
        Me.PictureBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(46, 51)
        Me.PictureBox.TabIndex = 18824
        Me.PictureBox.TabStop = False
        Me.PictureBox.Visible = False
        '
        'Frm_LOGO
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 240)
        Me.Controls.Add(Me.PictureBox)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.ScanProgressBar)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_LOGO"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Show returns without waiting for the login form, and nothing here hides or closes this
        ' form, so the splash stays open.
        Frm_Login.Show()
        ' The timer repeats every 3000 ms, so without disabling it the login form would be shown
        ' again on each tick.
        Timer1.Enabled = False
    End Sub

    Public Function getMacAddress()


    End Function

    Private Function SystemSerialNumber() As String
        ' Late-bound WMI calls need Option Strict Off in this file.
        Dim MOS As Object = GetObject("WinMgmts:")
        Dim MOC As Object, MO As Object
        ' The result is built in the function-name variable, so it is set to empty first. The &
        ' appends then start from a known value, and the function returns empty when there are no
        ' boards.
        SystemSerialNumber = ""
        MOC = MOS.InstancesOf("Win32_BaseBoard")
        For Each MO In MOC
            SystemSerialNumber &= ", " & MO.SerialNumber
        Next
        ' Each serial is prefixed with ", ", so cutting the first two characters removes the
        ' leading separator; two boards "A" and "B" give ", A, B" then "A, B". No boards leaves an
        ' empty string.
        If SystemSerialNumber.Length > 0 Then SystemSerialNumber = SystemSerialNumber.Substring(2)
    End Function

    Private Function CpuId() As String
        ' "." means the local machine.
        Dim computerName As String = "."
        ' The moniker binds late, so a bad namespace or a query failure surfaces only at run time.
        Dim wmi As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & computerName & "\root\cimv2")
        Dim processors As Object = wmi.ExecQuery("Select * from Win32_Processor")
        Dim cpuInfo As String = ""
        For Each cpu As Object In processors
            cpuInfo = cpuInfo & ", " & cpu.ProcessorId

        Next
        ' Same separator trim as the board serial; with one processor the result is just its ID,
        ' with none it stays empty.
        If cpuInfo.Length > 0 Then cpuInfo = cpuInfo.Substring(2)
        Return cpuInfo
    End Function

End Class
