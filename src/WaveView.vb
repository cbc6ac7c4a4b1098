' Draws animated waves on a control. A timer keeps invalidating it, and each paint clears the
' background, draws faint axes with tick marks, and plots every generator in Waves at the time
' elapsed since load. Displacements are computed in meters and mapped to pixels around the
' vertical center. When AddChannels is set, their sum is also drawn in orange.
Imports System.Collections.Generic

Public Class WaveView

    Private t As Double = 0.0

    Public start As DateTime

    ''' <summary>
    ''' Pixel step between plotted samples; each sample draws a segment one pixel wide.
    ''' </summary>
    Public resolution As Integer = 1

    ''' <summary>
    ''' When true, the displacements of all waves at each x are summed and drawn as an orange trace,
    ''' including waves whose Enabled is false.
    ''' </summary>
    Public AddChannels As Boolean = False

    Public Wave As WaveGenerator = New WaveGenerator()

    Public Waves As List(Of WaveGenerator) = New List(Of WaveGenerator)

    Private Sub WaveView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        t = 0.0
        start = Now
        If (Me.DesignMode = True) Then
            tmrAnimate.Enabled = False
        End If

        Wave.Amplitude = Converter.PixelsToMeters(50)
        Wave.Frequency = 0.5
        Wave.WaveLength = Converter.PixelsToMeters(50)

    End Sub

    Private Sub tmrAnimate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAnimate.Tick
        ' Paint overwrites t from the clock, so this tick's real effect is to schedule a repaint.
        t += 0.01
        Me.Invalidate()
    End Sub

    Private Sub WaveView_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If (Me.DesignMode = True) Then
            Exit Sub
        End If

        Dim g As Graphics = e.Graphics

        Dim centerY As Double = Me.ClientRectangle.Height / 2

        Dim centerX As Double = Me.ClientRectangle.Width / 2

        Dim centerD As Double = Converter.PixelsToMeters(centerY)

        Dim pen2 As New Pen(Me.ForeColor)

        Dim pen As New Pen(Color.FromArgb(20, Me.ForeColor))

        Dim backBrush As New SolidBrush(Me.BackColor)


        ' Time comes from the clock since load rather than from tick counts, so the animation
        ' speed does not depend on the timer interval.
        t = Now.Subtract(start).TotalSeconds

        Using backBrush
            g.FillRectangle(backBrush, e.ClipRectangle)
        End Using

        Using pen2

            g.DrawLine(pen, 0, CInt(centerY), Me.ClientRectangle.Width, CInt(centerY))
            Dim j As Integer = -1
            ' Places ticks every 10 pixels outward from the center in both directions. Every fifth
            ' tick, starting at the center (r = 0, 50, 100...), has a half-length of 10 instead of
            ' 5.
            For r As Integer = 0 To centerX Step 10
                j += 1
                Dim i As Integer = 5
                If (j Mod 5 = 0) Then
                    i += 5
                End If
                g.DrawLine(pen, CInt(centerX) + r, CInt(centerY) - i, CInt(centerX) + r, CInt(centerY) + i)
                g.DrawLine(pen, CInt(centerX) - r, CInt(centerY) - i, CInt(centerX) - r, CInt(centerY) + i)
            Next
            j = -1
            g.DrawLine(pen, CInt(centerX), 0, CInt(centerX), Me.ClientRectangle.Height)
            For r As Integer = 0 To centerY Step 10
                j += 1
                Dim i As Integer = 5
                If (j Mod 5 = 0) Then
                    i += 5
                End If
                g.DrawLine(pen, CInt(centerX) - i, CInt(centerY) + r, CInt(centerX) + i, CInt(centerY) + r)
                g.DrawLine(pen, CInt(centerX) - i, CInt(centerY) - r, CInt(centerX) + i, CInt(centerY) - r)
            Next
            pen.Dispose()

            For x As Integer = 0 To Me.ClientRectangle.Width Step resolution
                Dim x2Meters As Double = Converter.PixelsToMeters(x)
                Dim combinedDisplacement As Double = 0.0
                For Each Wave As WaveGenerator In Waves

                    ' Negated because screen y grows downward, so a positive displacement plots
                    ' above the center line.
                    Dim displacement As Double = -Wave.GetDisplacement(t, x2Meters)
                    If (AddChannels) Then
                        combinedDisplacement += displacement
                    End If

                    If (Wave.Enabled = True) Then
                        ' Converts the center plus the displacement back to pixels. For example, a
                        ' height of 200 gives centerD = 100/325000 m, and a displacement of
                        ' -50/325000 m then lands at y = 50.
                        Dim point1y As Integer = Converter.MetersToPixels(centerD + displacement)
                        g.DrawLine(pen2, x, point1y, x + 1, point1y)
                    End If
                Next
                If (AddChannels) Then
                    Dim point1y As Integer = Converter.MetersToPixels(centerD + combinedDisplacement)
                    g.DrawLine(Pens.Orange, x, point1y, x + 1, point1y)
                End If
            Next

        End Using

    End Sub
End Class
