''' <summary>
''' Hosts a stack of wave panels. Each AddWaveform call docks a new panel at the top and returns its
''' generator's main output. A panel's close request is forwarded through this form's own CloseWave
''' event, and then the panel is removed and disposed.
''' </summary>
Public Class GeneratorForm
    Public Event CloseWave(ByVal sender As Object, ByVal w As WaveGenerator)


    Public Function AddWaveform() As WaveGenerator

        Dim wvp As WavePanel = New WavePanel()
        AddHandler wvp.CloseWave, AddressOf WavePanel1_CloseWave
        Me.Controls.Add(wvp)
        wvp.Dock = DockStyle.Top
        wvp.BringToFront()
        wvp.Focus()
        Return wvp.fGen.MainOut
    End Function

    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim text As Label = CType(sender, Label)
        ' The panel counts as expanded when it is taller than its label, so a click collapses it
        ' to the label height or else restores it to 180 pixels.
        If text.Parent.Height > text.Height Then
            text.Parent.Height = text.Height
        Else
            text.Parent.Height = 180
        End If
    End Sub

    Private Sub GeneratorForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user only hides the form, so it and its panels can be shown again; other
        ' close reasons go ahead.
        If (e.CloseReason = System.Windows.Forms.CloseReason.UserClosing) Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub GeneratorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub WavePanel1_CloseWave(ByVal sender As Object, ByVal w As WaveGenerator)
        ' The event is raised before removal, so listeners receive the generator while its panel
        ' is still on the form.
        RaiseEvent CloseWave(Me, w)

        Me.Controls.Remove(CType(sender, WavePanel))
        CType(sender, WavePanel).Dispose()
    End Sub
End Class
