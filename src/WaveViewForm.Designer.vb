<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaveViewForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WaveViewForm))
        Me.tbRes = New System.Windows.Forms.TrackBar
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WavesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddWaveformToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.chkAdd = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAddWave = New System.Windows.Forms.Button
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewFunctionGeneratorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WaveView1 = New BelvaNex.WaveAnalyzer.WaveView
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.tbRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbRes
        '
        Me.tbRes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRes.LargeChange = 50
        Me.tbRes.Location = New System.Drawing.Point(116, 282)
        Me.tbRes.Maximum = 500
        Me.tbRes.Minimum = 1
        Me.tbRes.Name = "tbRes"
        Me.tbRes.Size = New System.Drawing.Size(273, 45)
        Me.tbRes.TabIndex = 8
        Me.tbRes.TickFrequency = 25
        Me.tbRes.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.tbRes.Value = 1
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.WavesToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(614, 24)
        Me.MainMenu.TabIndex = 9
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'WavesToolStripMenuItem
        '
        Me.WavesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewFunctionGeneratorsToolStripMenuItem, Me.ToolStripMenuItem1, Me.AddWaveformToolStripMenuItem})
        Me.WavesToolStripMenuItem.Name = "WavesToolStripMenuItem"
        Me.WavesToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.WavesToolStripMenuItem.Text = "Waves"
        '
        'AddWaveformToolStripMenuItem
        '
        Me.AddWaveformToolStripMenuItem.Name = "AddWaveformToolStripMenuItem"
        Me.AddWaveformToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddWaveformToolStripMenuItem.Text = "Add Waveform"
        '
        'chkAdd
        '
        Me.chkAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAdd.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkAdd.AutoSize = True
        Me.chkAdd.Location = New System.Drawing.Point(503, 287)
        Me.chkAdd.Name = "chkAdd"
        Me.chkAdd.Size = New System.Drawing.Size(99, 23)
        Me.chkAdd.TabIndex = 10
        Me.chkAdd.Text = "Sum All Channels"
        Me.chkAdd.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 292)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Render Resolution:"
        '
        'btnAddWave
        '
        Me.btnAddWave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddWave.Location = New System.Drawing.Point(395, 287)
        Me.btnAddWave.Name = "btnAddWave"
        Me.btnAddWave.Size = New System.Drawing.Size(102, 23)
        Me.btnAddWave.TabIndex = 12
        Me.btnAddWave.Text = "&Add Waveform"
        Me.btnAddWave.UseVisualStyleBackColor = True
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(156, 6)
        '
        'ViewFunctionGeneratorsToolStripMenuItem
        '
        Me.ViewFunctionGeneratorsToolStripMenuItem.Name = "ViewFunctionGeneratorsToolStripMenuItem"
        Me.ViewFunctionGeneratorsToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ViewFunctionGeneratorsToolStripMenuItem.Text = "View Generators"
        '
        'WaveView1
        '
        Me.WaveView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaveView1.BackColor = System.Drawing.Color.DarkGreen
        Me.WaveView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WaveView1.ForeColor = System.Drawing.Color.Lime
        Me.WaveView1.Location = New System.Drawing.Point(0, 27)
        Me.WaveView1.Name = "WaveView1"
        Me.WaveView1.Size = New System.Drawing.Size(614, 249)
        Me.WaveView1.TabIndex = 0
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LicenseToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        Me.LicenseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LicenseToolStripMenuItem.Text = "License"
        '
        'WaveViewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 328)
        Me.Controls.Add(Me.btnAddWave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkAdd)
        Me.Controls.Add(Me.tbRes)
        Me.Controls.Add(Me.WaveView1)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "WaveViewForm"
        Me.Text = "BelvaNex: Wave Analyzer"
        CType(Me.tbRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WaveView1 As WaveView
    Friend WithEvents tbRes As System.Windows.Forms.TrackBar
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WavesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddWaveformToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkAdd As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAddWave As System.Windows.Forms.Button
    Friend WithEvents ViewFunctionGeneratorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
