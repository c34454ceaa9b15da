<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ZoneCB = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ZoneGroupCB = New System.Windows.Forms.CheckBox
        Me.SourceCB = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.PowerCB = New System.Windows.Forms.CheckBox
        Me.NameTB = New System.Windows.Forms.TextBox
        Me.VolumeUD = New System.Windows.Forms.NumericUpDown
        Me.ExitCmd = New System.Windows.Forms.Button
        CType(Me.VolumeUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ZoneCB
        '
        Me.ZoneCB.FormattingEnabled = True
        Me.ZoneCB.Location = New System.Drawing.Point(86, 22)
        Me.ZoneCB.Name = "ZoneCB"
        Me.ZoneCB.Size = New System.Drawing.Size(275, 21)
        Me.ZoneCB.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select Zone:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Volume:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Power:"
        '
        'ZoneGroupCB
        '
        Me.ZoneGroupCB.AutoSize = True
        Me.ZoneGroupCB.Enabled = False
        Me.ZoneGroupCB.Location = New System.Drawing.Point(261, 55)
        Me.ZoneGroupCB.Name = "ZoneGroupCB"
        Me.ZoneGroupCB.Size = New System.Drawing.Size(100, 17)
        Me.ZoneGroupCB.TabIndex = 5
        Me.ZoneGroupCB.Text = "Is Zone Group?"
        Me.ZoneGroupCB.UseVisualStyleBackColor = True
        '
        'SourceCB
        '
        Me.SourceCB.FormattingEnabled = True
        Me.SourceCB.Location = New System.Drawing.Point(86, 146)
        Me.SourceCB.Name = "SourceCB"
        Me.SourceCB.Size = New System.Drawing.Size(121, 21)
        Me.SourceCB.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Source:"
        '
        'PowerCB
        '
        Me.PowerCB.AutoSize = True
        Me.PowerCB.Location = New System.Drawing.Point(87, 56)
        Me.PowerCB.Name = "PowerCB"
        Me.PowerCB.Size = New System.Drawing.Size(15, 14)
        Me.PowerCB.TabIndex = 8
        Me.PowerCB.UseVisualStyleBackColor = True
        '
        'NameTB
        '
        Me.NameTB.Location = New System.Drawing.Point(87, 84)
        Me.NameTB.Name = "NameTB"
        Me.NameTB.Size = New System.Drawing.Size(274, 20)
        Me.NameTB.TabIndex = 9
        '
        'VolumeUD
        '
        Me.VolumeUD.Location = New System.Drawing.Point(87, 116)
        Me.VolumeUD.Name = "VolumeUD"
        Me.VolumeUD.Size = New System.Drawing.Size(58, 20)
        Me.VolumeUD.TabIndex = 10
        '
        'ExitCmd
        '
        Me.ExitCmd.Location = New System.Drawing.Point(286, 180)
        Me.ExitCmd.Name = "ExitCmd"
        Me.ExitCmd.Size = New System.Drawing.Size(75, 23)
        Me.ExitCmd.TabIndex = 11
        Me.ExitCmd.Text = "Exit"
        Me.ExitCmd.UseVisualStyleBackColor = True
        '
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(381, 219)
        Me.Controls.Add(Me.ExitCmd)
        Me.Controls.Add(Me.VolumeUD)
        Me.Controls.Add(Me.NameTB)
        Me.Controls.Add(Me.PowerCB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SourceCB)
        Me.Controls.Add(Me.ZoneGroupCB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ZoneCB)
        Me.Name = "MainFrm"
        Me.Text = "Web Service Sample: Viewing Zone Info"
        CType(Me.VolumeUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ZoneCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ZoneGroupCB As System.Windows.Forms.CheckBox
    Friend WithEvents SourceCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PowerCB As System.Windows.Forms.CheckBox
    Friend WithEvents NameTB As System.Windows.Forms.TextBox
    Friend WithEvents VolumeUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents ExitCmd As System.Windows.Forms.Button

End Class
