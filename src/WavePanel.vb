''' <summary>
''' Wraps one generator control under a header. The close label raises CloseWave with the
''' generator's main output. The plus/minus picture collapses the panel to its title height or
''' expands it to 180 pixels, and swaps the icon to match. Name changes from the generator update
''' the header caption.
''' </summary>
Public Class WavePanel

    Public Event CloseWave(ByVal sender As Object, ByVal w As WaveGenerator)

    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        RaiseEvent CloseWave(Me, Me.fGen.MainOut)
    End Sub

    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitleBg.Click

    End Sub

    Private Sub picPm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPm.Click
        Dim text As Label = Me.lblTitleBg
        ' A panel taller than its title label is expanded, so this branch collapses it and shows
        ' the plus icon.
        If text.Parent.Height > text.Height Then
            text.Parent.Height = text.Height
            Me.picPm.Image = My.Resources.Plus
            Me.picPm.Refresh()
        Else
            text.Parent.Height = 180
            Me.picPm.Image = My.Resources.Minus1
            Me.picPm.Refresh()
        End If
    End Sub

    Private Sub fGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGen.Load

    End Sub

    Private Sub fGen_NameChanged(ByVal sender As Object, ByVal name As String) Handles fGen.NameChanged
        Me.Label1.Text = "Wave: " + name
    End Sub
End Class
