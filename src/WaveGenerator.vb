Option Strict On

''' <summary>
''' Liniowe, regularne falowanie powierzchni wody.
''' </summary>
''' <remarks>
''' Powstającą falę rozchodzącą się na powierzchni wody można aproksymować
''' funkcją sinusoidalną z ograniczoną liczbą punktów. Dodając wiele takich
''' fal z różnymi parametrami można otrzymać aproksymację zapełniającego ją
''' falowania.
''' </remarks>
Public Class WaveGenerator
#Region "Backend"
    Private _waveLength, _amplitude, _phase, _frequency As Double
    Private _enabled As Boolean
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Tworzy nowy obiekt WaveGenerator
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _frequency = 1
        _enabled = True
        ' The wavelength stays 0 and k stays 0 until WaveLength is set. The amplitude is also 0,
        ' so the raw displacement is always 0.
        UpdateW()
    End Sub
    ''' <summary>
    ''' Tworzy nowy obiekt WaveGenerator
    ''' </summary>
    ''' <param name="waveLength">Długość fali falowania (w metrach).</param>
    ''' <param name="amplitude">Amplituda fali (w metrach). Ujemne wartości falowania odwracają fazę.</param>
    ''' <param name="phase">Faza początkowa fali (w radianach).</param>
    ''' <param name="frequency">Liczba pełnych fal falowania w ciągu jednej sekundy.</param>
    Public Sub New(ByVal waveLength As Double, ByVal amplitude As Double, ByVal phase As Double, _
                   ByVal frequency As Double)
        MyBase.New()
        _frequency = 1
        _enabled = True
        Me._waveLength = waveLength
        Me._amplitude = amplitude
        Me._phase = phase
        Me._frequency = frequency
        ' The zero check exists only here, not a throw as in the WaveLength setter. A zero
        ' wavelength leaves k at 0, so the displacement is the same at every position.
        If _waveLength <> 0 Then
            UpdateK()
        End If
        ' This must run after _frequency is assigned, because w is computed from Frequency.
        UpdateW()
    End Sub
#End Region

#Region "Wave Properties"
    ''' <summary>
    ''' Długość fali falowania (w metrach).
    ''' </summary>
    ''' <remarks>
    ''' Funkcja aproksymująca falę przyjmuje w takich samych odstępach wartości
    ''' jednakowe. Długość fali mówi, jak duży jest to odstęp.
    ''' </remarks>
    Public Property WaveLength() As Double
        Get
            Return _waveLength
        End Get
        Set(ByVal Value As Double)
            If Value = 0 Then
                Throw New ArgumentException("WaveLength cannot be zero")
            End If
            _waveLength = Value
            UpdateK()
        End Set
    End Property
    ''' <summary>
    ''' Amplituda fali.
    ''' </summary>
    ''' <remarks>
    ''' Amplituda przyjmuje wartości dodatnie lub ujemne (lub równe 0, ale wtedy
    ''' nie ma żadnego falowania). Funkcja generująca ją wykorzystuje fakt, że
    ''' funkcja trygonometryczna sinus zmienia się w przedziale [-1; 1].
    ''' </remarks>
    Public Property Amplitude() As Double
        Get
            Return _amplitude
        End Get
        Set(ByVal Value As Double)
            _amplitude = Value
        End Set
    End Property
    ''' <summary>
    ''' Faza początkowa fali (w radianach).
    ''' </summary>
    ''' <remarks>
    ''' Funkcja aproksymująca tworzoną falę zmienia się wraz z upływem czasu.
    ''' Faza tej funkcji określa jej początkowe przesunięcie.
    ''' </remarks>
    Public Property Phase() As Double
        Get
            Return _phase
        End Get
        Set(ByVal Value As Double)
            _phase = Value
        End Set
    End Property
    ''' <summary>
    ''' Częstotliwość fali. Ilość całych fal, pojawiających się w ciągu jednej
    ''' sekundy.
    ''' </summary>
    ''' <remarks>
    ''' Częstotliwość jest także odwrotnością <see cref="Period">okresu fali</see>, 
    ''' wyrażonego w sekundach.
    ''' </remarks>
    Public Property Frequency() As Double
        Get
            Return _frequency
        End Get
        Set(ByVal Value As Double)
            _frequency = Value
            UpdateW()
        End Set
    End Property
    ''' <summary>
    ''' Okres fali (w sekundach).
    ''' </summary>
    ''' <remarks>
    ''' Okres fali jest określony jako odwrotność <see cref="Frequency">częstotliwości</see> 
    ''' fali.
    ''' </remarks>
    Public Property Period() As Double
        Get
            ' A zero frequency is accepted by its setter, so this returns infinity rather than
            ' throwing.
            Return 1 / _frequency
        End Get
        Set(ByVal Value As Double)
            ' A zero period would make the frequency infinite. Negative periods are accepted and
            ' give a negative frequency.
            If Value = 0 Then
                Throw New ArgumentException("Period cannot be zero")
            End If
            _frequency = 1 / Value
            UpdateW()
        End Set
    End Property

    ''' <summary>
    ''' Daje/odbiera możliwość tworzenia falowania (jeśli <c>True</c>, falowanie 
    ''' jest włączone).
    ''' </summary>
    Public Property Enabled() As Boolean
        Get
            Return _enabled
        End Get
        Set(ByVal Value As Boolean)
            _enabled = Value
        End Set
    End Property
#End Region

#Region "Wave Calculation"
    Private w As Double
    ''' <summary>
    ''' Metoda przeliczająca częstotliwość fali na pomocniczą stałą cykliczności.
    ''' </summary>
    Private Sub UpdateW()
        ' For example, 0.5 waves per second gives w = π ≈ 3.14 rad per second. A frequency of 0
        ' gives w = 0, so the wave does not move in time.
        w = 2 * Math.PI * Frequency
    End Sub
    Private k As Double
    ''' <summary>
    ''' Metoda przeliczająca długość fali na pomocniczą stałą falowania.
    ''' </summary>
    Private Sub UpdateK()
        ' For example, a wavelength of 10 m gives k = 2π/10 ≈ 0.628 rad per metre.
        k = 2 * Math.PI / WaveLength
    End Sub
    ''' <summary>
    ''' Delegat definiujący metodę post-przetwarzania.
    ''' </summary>
    Public Delegate Function PostProcMethod(ByVal value As Double) As Double
    ''' <summary>
    ''' Metoda post-przetwarzania <see cref="WaveGenerator.GetDisplacement">danych.</see>
    ''' </summary>
    Public PostProc As PostProcMethod
    ''' <summary>
    ''' Daje wynik funkcji aproksymującej falę, czyli przemieszczenie poziomu wody
    ''' względem niezmienionego poziomu. Jeśli przemieszczenie "górą" wody jest
    ''' dodatnie, "dołem" jest ujemne.
    ''' </summary>
    ''' <param name="time">Liczba sekund, które upłynęły od początku.</param>
    ''' <param name="xInMeters">Położenie (w metrach) wzdłuż kierunku rozchodzenia się fali.</param>
    ''' <returns>Przemieszczenie, w metrach, od zwykłego poziomu spoczynkowego.</returns>
    Public Function GetDisplacement(ByVal time As Double, ByVal xInMeters As Double) As Double
        Dim res As Double
        ' Crests travel toward decreasing x when k and w have the same sign. A negative wavelength
        ' or frequency reverses the direction. The raw value always lies within plus or minus the
        ' absolute amplitude.
        res = Amplitude * Math.Sin(k * xInMeters + w * time + Phase)
        ' PostProc receives the value after amplitude scaling. When it is Nothing, the raw value
        ' is returned.
        If PostProc IsNot Nothing Then
            res = PostProc(res)
        End If
        Return res
    End Function
#End Region

End Class
