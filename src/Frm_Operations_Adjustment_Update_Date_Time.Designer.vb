<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Operations_Adjustment_Update_Date_Time
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Adjustment_Update_Date_Time))
        Me.B_Reset_Date = New System.Windows.Forms.Button()
        Me.B_Change_Date = New System.Windows.Forms.Button()
        Me.T_Change_Date = New System.Windows.Forms.TextBox()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'B_Reset_Date
        '
        Me.B_Reset_Date.Location = New System.Drawing.Point(411, 77)
        Me.B_Reset_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Reset_Date.Name = "B_Reset_Date"
        Me.B_Reset_Date.Size = New System.Drawing.Size(176, 48)
        Me.B_Reset_Date.TabIndex = 18819
        Me.B_Reset_Date.Text = "Reset Date"
        Me.B_Reset_Date.UseVisualStyleBackColor = True
        '
        'B_Change_Date
        '
        Me.B_Change_Date.Location = New System.Drawing.Point(411, 11)
        Me.B_Change_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Change_Date.Name = "B_Change_Date"
        Me.B_Change_Date.Size = New System.Drawing.Size(176, 48)
        Me.B_Change_Date.TabIndex = 18818
        Me.B_Change_Date.Text = "Change Date"
        Me.B_Change_Date.UseVisualStyleBackColor = True
        '
        'T_Change_Date
        '
        Me.T_Change_Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Change_Date.Location = New System.Drawing.Point(36, 64)
        Me.T_Change_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Change_Date.Name = "T_Change_Date"
        Me.T_Change_Date.Size = New System.Drawing.Size(300, 22)
        Me.T_Change_Date.TabIndex = 18817
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.YellowGreen
        Me.B_Cancel.Location = New System.Drawing.Point(411, 148)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(176, 48)
        Me.B_Cancel.TabIndex = 18820
        Me.B_Cancel.Text = "Cancel"
        Me.B_Cancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(32, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 18821
        Me.Label1.Text = "Date Time"
        '
        'Frm_Operations_Adjustment_Update_Date_Time
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(645, 226)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.B_Reset_Date)
        Me.Controls.Add(Me.B_Change_Date)
        Me.Controls.Add(Me.T_Change_Date)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Adjustment_Update_Date_Time"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Date Time"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents B_Reset_Date As Button
    Friend WithEvents B_Change_Date As Button
    Friend WithEvents T_Change_Date As TextBox
    Friend WithEvents B_Cancel As Button
    Friend WithEvents Label1 As Label
End Class
