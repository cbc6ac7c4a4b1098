<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FunctionGenerator
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPhase = New System.Windows.Forms.Label()
        Me.lblWaveLen = New System.Windows.Forms.Label()
        Me.lblAmp = New System.Windows.Forms.Label()
        Me.lblFreq = New System.Windows.Forms.Label()
        Me.tbFreq = New System.Windows.Forms.TrackBar()
        Me.optSine = New System.Windows.Forms.RadioButton()
        Me.optSquare = New System.Windows.Forms.RadioButton()
        Me.optTriangle = New System.Windows.Forms.RadioButton()
        Me.tbAmp = New System.Windows.Forms.TrackBar()
        Me.tbWaveLen = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbPhase = New System.Windows.Forms.TrackBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.chkEnabled = New System.Windows.Forms.CheckBox()
        Me.chkPulse = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.tbFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbWaveLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPhase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblPhase)
        Me.Panel1.Controls.Add(Me.lblWaveLen)
        Me.Panel1.Controls.Add(Me.lblAmp)
        Me.Panel1.Controls.Add(Me.lblFreq)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(187, 58)
        Me.Panel1.TabIndex = 0
        '
        'lblPhase
        '
        Me.lblPhase.AutoSize = True
        Me.lblPhase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhase.ForeColor = System.Drawing.Color.Red
        Me.lblPhase.Location = New System.Drawing.Point(88, 12)
        Me.lblPhase.Name = "lblPhase"
        Me.lblPhase.Size = New System.Drawing.Size(55, 13)
        Me.lblPhase.TabIndex = 2
        Me.lblPhase.Text = "Φ: 0 rad"
        '
        'lblWaveLen
        '
        Me.lblWaveLen.AutoSize = True
        Me.lblWaveLen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveLen.ForeColor = System.Drawing.Color.Red
        Me.lblWaveLen.Location = New System.Drawing.Point(88, 28)
        Me.lblWaveLen.Name = "lblWaveLen"
        Me.lblWaveLen.Size = New System.Drawing.Size(59, 13)
        Me.lblWaveLen.TabIndex = 2
        Me.lblWaveLen.Text = "λ: 4.5 px"
        '
        'lblAmp
        '
        Me.lblAmp.AutoSize = True
        Me.lblAmp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmp.ForeColor = System.Drawing.Color.Red
        Me.lblAmp.Location = New System.Drawing.Point(4, 28)
        Me.lblAmp.Name = "lblAmp"
        Me.lblAmp.Size = New System.Drawing.Size(60, 13)
        Me.lblAmp.TabIndex = 2
        Me.lblAmp.Text = "A: 4.5 px"
        '
        'lblFreq
        '
        Me.lblFreq.AutoSize = True
        Me.lblFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreq.ForeColor = System.Drawing.Color.Red
        Me.lblFreq.Location = New System.Drawing.Point(3, 4)
        Me.lblFreq.Name = "lblFreq"
        Me.lblFreq.Size = New System.Drawing.Size(78, 24)
        Me.lblFreq.TabIndex = 1
        Me.lblFreq.Text = "1024 Hz"
        '
        'tbFreq
        '
        Me.tbFreq.LargeChange = 100
        Me.tbFreq.Location = New System.Drawing.Point(3, 67)
        Me.tbFreq.Maximum = 1000
        Me.tbFreq.Minimum = 1
        Me.tbFreq.Name = "tbFreq"
        Me.tbFreq.Size = New System.Drawing.Size(252, 45)
        Me.tbFreq.TabIndex = 1
        Me.tbFreq.TickFrequency = 50
        Me.tbFreq.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.tbFreq.Value = 50
        '
        'optSine
        '
        Me.optSine.AutoSize = True
        Me.optSine.Checked = True
        Me.optSine.Location = New System.Drawing.Point(196, 3)
        Me.optSine.Name = "optSine"
        Me.optSine.Size = New System.Drawing.Size(46, 17)
        Me.optSine.TabIndex = 2
        Me.optSine.TabStop = True
        Me.optSine.Text = "Sine"
        Me.optSine.UseVisualStyleBackColor = True
        '
        'optSquare
        '
        Me.optSquare.AutoSize = True
        Me.optSquare.Location = New System.Drawing.Point(196, 26)
        Me.optSquare.Name = "optSquare"
        Me.optSquare.Size = New System.Drawing.Size(59, 17)
        Me.optSquare.TabIndex = 2
        Me.optSquare.Text = "Square"
        Me.optSquare.UseVisualStyleBackColor = True
        '
        'optTriangle
        '
        Me.optTriangle.AutoSize = True
        Me.optTriangle.Enabled = False
        Me.optTriangle.Location = New System.Drawing.Point(196, 49)
        Me.optTriangle.Name = "optTriangle"
        Me.optTriangle.Size = New System.Drawing.Size(63, 17)
        Me.optTriangle.TabIndex = 2
        Me.optTriangle.Text = "Triangle"
        Me.optTriangle.UseVisualStyleBackColor = True
        '
        'tbAmp
        '
        Me.tbAmp.LargeChange = 50
        Me.tbAmp.Location = New System.Drawing.Point(345, 5)
        Me.tbAmp.Maximum = 400
        Me.tbAmp.Name = "tbAmp"
        Me.tbAmp.Size = New System.Drawing.Size(163, 45)
        Me.tbAmp.TabIndex = 3
        Me.tbAmp.TickFrequency = 20
        Me.tbAmp.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.tbAmp.Value = 50
        '
        'tbWaveLen
        '
        Me.tbWaveLen.Location = New System.Drawing.Point(345, 49)
        Me.tbWaveLen.Maximum = 1000
        Me.tbWaveLen.Minimum = 1
        Me.tbWaveLen.Name = "tbWaveLen"
        Me.tbWaveLen.Size = New System.Drawing.Size(163, 45)
        Me.tbWaveLen.TabIndex = 4
        Me.tbWaveLen.TickFrequency = 50
        Me.tbWaveLen.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.tbWaveLen.Value = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(284, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Amplitude:"
        '
        'tbPhase
        '
        Me.tbPhase.Location = New System.Drawing.Point(345, 90)
        Me.tbPhase.Maximum = 100
        Me.tbPhase.Name = "tbPhase"
        Me.tbPhase.Size = New System.Drawing.Size(163, 45)
        Me.tbPhase.TabIndex = 4
        Me.tbPhase.TickFrequency = 10
        Me.tbPhase.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(265, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Wave Length:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(300, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Phase:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(48, 118)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(100, 20)
        Me.txtName.TabIndex = 7
        Me.txtName.Text = "Gen1"
        '
        'chkEnabled
        '
        Me.chkEnabled.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkEnabled.AutoSize = True
        Me.chkEnabled.Checked = True
        Me.chkEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnabled.Location = New System.Drawing.Point(154, 116)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Size = New System.Drawing.Size(47, 23)
        Me.chkEnabled.TabIndex = 8
        Me.chkEnabled.Text = "Visible"
        Me.chkEnabled.UseVisualStyleBackColor = True
        '
        'chkPulse
        '
        Me.chkPulse.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkPulse.AutoSize = True
        Me.chkPulse.Location = New System.Drawing.Point(207, 116)
        Me.chkPulse.Name = "chkPulse"
        Me.chkPulse.Size = New System.Drawing.Size(78, 23)
        Me.chkPulse.TabIndex = 9
        Me.chkPulse.Text = "Positive Only"
        Me.chkPulse.UseVisualStyleBackColor = True
        '
        'FunctionGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkPulse)
        Me.Controls.Add(Me.chkEnabled)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbPhase)
        Me.Controls.Add(Me.tbWaveLen)
        Me.Controls.Add(Me.tbAmp)
        Me.Controls.Add(Me.optTriangle)
        Me.Controls.Add(Me.optSquare)
        Me.Controls.Add(Me.optSine)
        Me.Controls.Add(Me.tbFreq)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FunctionGenerator"
        Me.Size = New System.Drawing.Size(535, 156)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.tbFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbAmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbWaveLen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPhase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblFreq As System.Windows.Forms.Label
    Friend WithEvents tbFreq As System.Windows.Forms.TrackBar
    Friend WithEvents optSine As System.Windows.Forms.RadioButton
    Friend WithEvents optSquare As System.Windows.Forms.RadioButton
    Friend WithEvents optTriangle As System.Windows.Forms.RadioButton
    Friend WithEvents tbAmp As System.Windows.Forms.TrackBar
    Friend WithEvents tbWaveLen As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbPhase As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulse As System.Windows.Forms.CheckBox
    Friend WithEvents lblWaveLen As System.Windows.Forms.Label
    Friend WithEvents lblAmp As System.Windows.Forms.Label
    Friend WithEvents lblPhase As System.Windows.Forms.Label

End Class
