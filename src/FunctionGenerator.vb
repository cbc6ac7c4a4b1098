''' <summary>
''' Lets the user tune a WaveGenerator's frequency, amplitude, wavelength, phase and enabled state
''' with track bars and check boxes, and shows each value in a label. Pixel values from the sliders
''' are turned into meters through Converter before they are stored on the generator. The wave shape
''' is set by putting a delegate on MainOut.PostProc: SquareWave for square, PosLimiter for
''' positive-only, or Nothing. The name is sent through NameChanged once at load and again on each
''' text edit.
''' </summary>
Public Class FunctionGenerator

    Public Event NameChanged(ByVal sender As Object, ByVal name As String)

    Private Sub FunctionGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are 0.5 Hz, a 100 px wavelength and a 50 px amplitude, turned into meters for
        ' the generator; the labels show the same values in pixels.
        MainOut.Frequency = 0.5
        MainOut.WaveLength = Converter.PixelsToMeters(100)
        MainOut.Amplitude = Converter.PixelsToMeters(50)
        Me.lblFreq.Text = "0.50 Hz"
        Me.lblAmp.Text = "A: 50 px"
        Me.lblWaveLen.Text = "λ: 100 px"
        Me.lblPhase.Text = "Φ: 0 rad"
        ' Raised at load so listeners get the first name before any edit.
        RaiseEvent NameChanged(Me, Me.txtName.Text)
    End Sub


    ''' <summary>
    ''' Created with the form; the MainOut setter can replace it, and the handlers write to
    ''' whichever instance is current.
    ''' </summary>
    Private _mainOut As New WaveGenerator

    Public Property MainOut() As WaveGenerator
        Get
            Return _mainOut
        End Get
        Set(ByVal Value As WaveGenerator)
            _mainOut = Value
        End Set
    End Property

    ''' <summary>
    ''' Squares first when Square is selected, then clamps negatives to zero: a sine sample of -0.2
    ''' becomes 0, and with Square a sample of 0.3 becomes Amplitude.
    ''' </summary>
    Private Function PosLimiter(ByVal value As Double) As Double
        If Me.optSquare.Checked Then value = SquareWave(value)
        Return Math.Max(value, 0)
    End Function
    Private Function SquareWave(ByVal value As Double) As Double
        ' Zero counts as positive, so a sample of exactly 0 maps to +Amplitude.
        If value >= 0 Then Return MainOut.Amplitude Else Return -MainOut.Amplitude
    End Function

    Private Sub tbFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFreq.Scroll
        ' The slider holds hundredths of a hertz, so a value of 50 gives 0.50 Hz.
        Me.lblFreq.Text = FormatNumber(Me.tbFreq.Value / 100, 2) & " Hz"
        MainOut.Frequency = Me.tbFreq.Value / 100
    End Sub

    Private Sub tbAmp_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAmp.Scroll
        Me.lblAmp.Text = "A: " & Me.tbAmp.Value & " px"
        MainOut.Amplitude = Converter.PixelsToMeters(Me.tbAmp.Value)
    End Sub

    Private Sub tbWaveLen_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbWaveLen.Scroll
        Me.lblWaveLen.Text = "λ: " & Me.tbWaveLen.Value & " px"
        MainOut.WaveLength = Converter.PixelsToMeters(Me.tbWaveLen.Value)
    End Sub

    Private Sub tbPhase_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPhase.Scroll
        ' The slider holds tenths of a radian, so a value of 15 gives 1.5 rad.
        Me.lblPhase.Text = "Φ: " & Me.tbPhase.Value / 10 & " rad"
        MainOut.Phase = Me.tbPhase.Value / 10
    End Sub

    Private Sub chkEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnabled.CheckedChanged
        Me.MainOut.Enabled = Me.chkEnabled.Checked
    End Sub


    ''' <summary>
    ''' PostProc holds one delegate, so PosLimiter squares first when Square is selected, and
    ''' unchecking goes back to the selected shape.
    ''' </summary>
    Private Sub chkPulse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPulse.CheckedChanged
        If Me.chkPulse.Checked Then
            Me.MainOut.PostProc = AddressOf PosLimiter
        Else
            optSquare_CheckedChanged(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so selecting Sine clears PostProc through
    ''' the Else branch, unless Positive Only is on.
    ''' </summary>
    Private Sub optSquare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSquare.CheckedChanged
        If Me.chkPulse.Checked Then
            Me.MainOut.PostProc = AddressOf PosLimiter
        ElseIf Me.optSquare.Checked Then
            Me.MainOut.PostProc = AddressOf SquareWave
        Else
            Me.MainOut.PostProc = Nothing
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        RaiseEvent NameChanged(Me, Me.txtName.Text)
    End Sub
End Class
