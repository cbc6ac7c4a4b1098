''' <summary>
''' Displays waveforms in WaveView1 that come from one GeneratorForm instance, f, created with this
''' form and kept for its lifetime. The Add Waveform button and menu item both show f and append the
''' waveform returned by f.AddWaveform to WaveView1.Waves. f's CloseWave event removes that same
''' waveform object again. The slider and checkbox pass their values straight to WaveView1.
''' </summary>
Public Class WaveViewForm

    Private Enum LengthUnits
        Pixels
        Meters
    End Enum

    Private WithEvents f As New GeneratorForm
    Private UnitMode As LengthUnits = LengthUnits.Pixels

    Public Sub AddNewWave()
        If Not f Is Nothing Then
            f.Show()
        End If


        ' The object added here is the one CloseWave later hands back to f_CloseWave for removal.
        WaveView1.Waves.Add(f.AddWaveform())
    End Sub

    Private Sub WaveViewForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler f.FormClosing, AddressOf GenForm_FormClosing
    End Sub

    Private Sub tbRes_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRes.Scroll
        WaveView1.resolution = tbRes.Value
    End Sub


    ''' <summary>
    ''' End stops the whole application at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AddWaveformToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWaveformToolStripMenuItem.Click
        AddNewWave()
    End Sub

    Private Sub GenForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub chkAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdd.CheckedChanged
        WaveView1.AddChannels = chkAdd.Checked
    End Sub

    Private Sub f_CloseWave(ByVal sender As System.Object, ByVal w As WaveGenerator) Handles f.CloseWave
        WaveView1.Waves.Remove(w)
    End Sub

    Private Sub btnAddWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddWave.Click
        AddNewWave()
    End Sub

    Private Sub ViewFunctionGeneratorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewFunctionGeneratorsToolStripMenuItem.Click
        f.Show()
    End Sub

    Private Sub LicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseToolStripMenuItem.Click
        ' The shell opens license.txt with its associated program, relative to the current working
        ' directory.
        Process.Start("license.txt")
    End Sub
End Class
