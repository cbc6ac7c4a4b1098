<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WavePanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim WaveGenerator1 As BelvaNex.WaveAnalyzer.WaveGenerator = New BelvaNex.WaveAnalyzer.WaveGenerator
        Me.lblTitleBg = New System.Windows.Forms.Label
        Me.lblClose = New System.Windows.Forms.Label
        Me.picPm = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.fGen = New BelvaNex.WaveAnalyzer.FunctionGenerator
        CType(Me.picPm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitleBg
        '
        Me.lblTitleBg.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblTitleBg.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitleBg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleBg.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblTitleBg.Location = New System.Drawing.Point(0, 0)
        Me.lblTitleBg.Name = "lblTitleBg"
        Me.lblTitleBg.Size = New System.Drawing.Size(510, 23)
        Me.lblTitleBg.TabIndex = 3
        Me.lblTitleBg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClose
        '
        Me.lblClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblClose.Location = New System.Drawing.Point(492, 5)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(15, 13)
        Me.lblClose.TabIndex = 4
        Me.lblClose.Text = "X"
        '
        'picPm
        '
        Me.picPm.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.picPm.Image = My.Resources.Resources.Minus1
        Me.picPm.Location = New System.Drawing.Point(3, 4)
        Me.picPm.Name = "picPm"
        Me.picPm.Size = New System.Drawing.Size(16, 16)
        Me.picPm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPm.TabIndex = 5
        Me.picPm.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(21, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Generator: Gen1"
        '
        'fGen
        '
        Me.fGen.Location = New System.Drawing.Point(3, 26)
        WaveGenerator1.Amplitude = 0.00015384615384615385
        WaveGenerator1.Enabled = True
        WaveGenerator1.Frequency = 0.5
        WaveGenerator1.Period = 2.0R
        WaveGenerator1.Phase = 0.0R
        WaveGenerator1.WaveLength = 0.0003076923076923077
        Me.fGen.MainOut = WaveGenerator1
        Me.fGen.Name = "fGen"
        Me.fGen.Size = New System.Drawing.Size(508, 152)
        Me.fGen.TabIndex = 0
        '
        'WavePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picPm)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.lblTitleBg)
        Me.Controls.Add(Me.fGen)
        Me.Name = "WavePanel"
        Me.Size = New System.Drawing.Size(510, 175)
        CType(Me.picPm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitleBg As System.Windows.Forms.Label
    Public WithEvents fGen As Global.BelvaNex.WaveAnalyzer.FunctionGenerator
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents picPm As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
