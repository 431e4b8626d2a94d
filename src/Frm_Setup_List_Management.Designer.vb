<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Setup_List_Management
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_List_Management))
        Me.CB_List = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Create = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BP_Add = New System.Windows.Forms.Button()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_List
        '
        Me.CB_List.BackColor = System.Drawing.Color.White
        Me.CB_List.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_List.ForeColor = System.Drawing.Color.Black
        Me.CB_List.FormattingEnabled = True
        Me.CB_List.Items.AddRange(New Object() {"", "GOLD", "DIAMONDS", "STONES"})
        Me.CB_List.Location = New System.Drawing.Point(126, 22)
        Me.CB_List.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_List.Name = "CB_List"
        Me.CB_List.Size = New System.Drawing.Size(437, 24)
        Me.CB_List.TabIndex = 1897
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(25, 25)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 1898
        Me.Label6.Text = "List Name"
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(745, 13)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(116, 40)
        Me.B_Delete.TabIndex = 1896
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        '
        'B_Create
        '
        Me.B_Create.BackColor = System.Drawing.Color.Gray
        Me.B_Create.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Create.FlatAppearance.BorderSize = 0
        Me.B_Create.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create.ForeColor = System.Drawing.Color.White
        Me.B_Create.Location = New System.Drawing.Point(586, 13)
        Me.B_Create.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Create.Name = "B_Create"
        Me.B_Create.Size = New System.Drawing.Size(116, 40)
        Me.B_Create.TabIndex = 1895
        Me.B_Create.Text = "Create"
        Me.B_Create.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.T_External_Ref_Number)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.DG)
        Me.Panel3.Controls.Add(Me.BP_Add)
        Me.Panel3.Controls.Add(Me.T_Barcode)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(17, 123)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(844, 576)
        Me.Panel3.TabIndex = 18788
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(142, 50)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(260, 26)
        Me.T_External_Ref_Number.TabIndex = 18643
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 55)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 20)
        Me.Label3.TabIndex = 18644
        Me.Label3.Text = "EXTERNAL"
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        Me.DG.Location = New System.Drawing.Point(4, 98)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 35
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(619, 434)
        Me.DG.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 55
        '
        'BP_Add
        '
        Me.BP_Add.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add.FlatAppearance.BorderSize = 0
        Me.BP_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add.ForeColor = System.Drawing.Color.Black
        Me.BP_Add.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add.Location = New System.Drawing.Point(490, 21)
        Me.BP_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Add.Name = "BP_Add"
        Me.BP_Add.Size = New System.Drawing.Size(56, 53)
        Me.BP_Add.TabIndex = 18639
        Me.BP_Add.UseVisualStyleBackColor = True
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(142, 16)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(260, 26)
        Me.T_Barcode.TabIndex = 18640
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 21)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 20)
        Me.Label24.TabIndex = 18641
        Me.Label24.Text = "BARCODE"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(908, 13)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 40)
        Me.Button1.TabIndex = 18789
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frm_Setup_List_Management
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1139, 760)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.CB_List)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Create)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_List_Management"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup List Management"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CB_List As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents B_Delete As Button
    Friend WithEvents B_Create As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents T_External_Ref_Number As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DG As DataGridView
    Friend WithEvents BP_Add As Button
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
End Class
