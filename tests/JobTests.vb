Imports System.IO
Imports System.Reflection

' Windows Forms under Mono is driven from one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job of the program, driven through its main window as a user would.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' The members these tests reach by reflection are private instance members, so every lookup
    ''' uses this mask, and a public or shared member would not be found with it.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so each test gets its own main
    ''' window, and Dispose removes it afterwards.
    ''' </summary>
    Private ReadOnly form As New WaveViewForm()
    Private ReadOnly generators As GeneratorForm

    Public Sub New()
        form.Show()
        ' The generators window is held in the main window's private field _f, so it is read by
        ' reflection to let tests inspect its panels.
        generators = CType(GetType(WaveViewForm).GetField("_f", Hidden).GetValue(form), GeneratorForm)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both windows are disposed so that no form from one test stays open for the next, since
        ' the tests run one at a time.
        generators.Dispose()
        form.Dispose()
    End Sub

    ''' <summary>Clicks "Add Waveform" and returns the new panel, which stands first.</summary>
    Private Function AddPanel() As WavePanel
        form.btnAddWave.PerformClick()
        ' This relies on the button putting the newest panel at index 0 of the generators window's
        ' controls.
        Return CType(generators.Controls(0), WavePanel)
    End Function

    ''' <summary>Raises what Windows Forms keeps protected, as a user's click or drag would.</summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String)
        ' The protected On method is looked up on the control's runtime type, and EventArgs.Empty
        ' is always passed, so only handlers that take plain EventArgs can be raised this way.
        control.GetType().GetMethod(method, Hidden).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Slide(ByVal bar As TrackBar, ByVal value As Integer)
        bar.Value = value
        ' Setting Value raises ValueChanged but not Scroll, so OnScroll is raised as well, as a
        ' user's drag would, for any handler bound to Scroll.
        Raise(bar, "OnScroll")
    End Sub

    Private Function Render() As Bitmap
        Dim bmp As New Bitmap(form.WaveView1.Width, form.WaveView1.Height)
        form.WaveView1.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
        Return bmp
    End Function

    ''' <summary>Paints the view and counts the columns that hold a pixel of the colour.</summary>
    Private Function Columns(ByVal colour As Color) As Integer
        Using bmp As Bitmap = Render()
            ' ARGB values are compared because Color.Equals also compares names, so an unnamed
            ' pixel colour read by GetPixel would never equal Color.Lime. For example, a trace
            ' that covers half of a 400 px wide view counts about 200 columns.
            Return Enumerable.Range(0, bmp.Width).Count(Function(x) Enumerable.Range(0, bmp.Height).Any(Function(y) bmp.GetPixel(x, y).ToArgb() = colour.ToArgb()))
        End Using
    End Function

    <Fact>
    Public Sub StartOpensTheMainWindowWithAxes()
        Dim app As New BelvaNex.WaveAnalyzer.My.MyApplication()
        ' OnCreateMainForm is protected and sets MainForm without starting a message loop, so the
        ' window can be checked and then disposed.
        GetType(BelvaNex.WaveAnalyzer.My.MyApplication).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim main As Form = CType(app.GetType().GetProperty("MainForm", Hidden).GetValue(app, Nothing), Form)
        Assert.IsType(Of WaveViewForm)(main)
        Assert.Equal("BelvaNex: Wave Analyzer", main.Text)
        main.Dispose()
        ' This checks the test's own form, whose animation timer is running once it has been
        ' shown.
        Assert.True(form.WaveView1.tmrAnimate.Enabled)
        Using bmp As Bitmap = Render()
            ' A pixel near the top-left corner and one at the top of the middle column are
            ' expected to differ in colour.
            Assert.NotEqual(bmp.GetPixel(5, 5), bmp.GetPixel(form.WaveView1.ClientSize.Width \ 2, 5))
        End Using
    End Sub

    <Fact>
    Public Sub AddWaveformOpensGeneratorsAndDrawsTheWave()
        ' Before any panel is added there is no wave, so no Lime pixel is drawn.
        Assert.Equal(0, Columns(Color.Lime))
        Dim first As WavePanel = AddPanel()
        Assert.True(generators.Visible)
        Assert.Equal("Wave: Gen1", first.Label1.Text)
        ' The view holds the panel's generator output itself, the same object, as its only wave.
        Assert.Same(first.fGen.MainOut, form.WaveView1.Waves.Single())
        Assert.True(Columns(Color.Lime) > 0)

        form.AddWaveformToolStripMenuItem.PerformClick()
        Dim second As WavePanel = CType(generators.Controls(0), WavePanel)
        Assert.Equal(2, form.WaveView1.Waves.Count)
        ' The second panel is again at index 0, and it is placed below the first one.
        Assert.True(second.Top > first.Top)
    End Sub

    <Fact>
    Public Sub SlidersSetReadoutsAndWave()
        Dim gen As FunctionGenerator = AddPanel().fGen
        Assert.Equal("0.50 Hz", gen.lblFreq.Text)
        ' The readouts show the scale of each bar: 125 steps give 1.25 Hz, so one step is a
        ' hundredth of a hertz, and 31 steps give 3.1 rad, so one step is a tenth of a radian.
        Slide(gen.tbFreq, 125)
        Slide(gen.tbAmp, 80)
        Slide(gen.tbWaveLen, 200)
        Slide(gen.tbPhase, 31)
        Assert.Equal({"1.25 Hz", "A: 80 px", "λ: 200 px", "Φ: 3.1 rad"}, {gen.lblFreq.Text, gen.lblAmp.Text, gen.lblWaveLen.Text, gen.lblPhase.Text})
        Assert.Equal(1.25, gen.MainOut.Frequency)
        ' Amplitude and wavelength are read in pixels but stored in metres through Converter.
        Assert.Equal(Converter.PixelsToMeters(80), gen.MainOut.Amplitude)
        Assert.Equal(Converter.PixelsToMeters(200), gen.MainOut.WaveLength)
        Assert.Equal(3.1, gen.MainOut.Phase)
    End Sub

    <Fact>
    Public Sub ShapeSwitchesBetweenSquareAndSine()
        Dim gen As FunctionGenerator = AddPanel().fGen
        Dim wave As WaveGenerator = gen.MainOut
        Dim twelfth As Double = wave.WaveLength / 12
        gen.optSquare.Checked = True
        ' At x = λ/12 the sine is sin(π/6) = 0.5, which is positive, so the square gives +A. At
        ' 7λ/12 it is sin(7π/6) = −0.5, so the square gives −A.
        Assert.Equal(wave.Amplitude, wave.GetDisplacement(0, twelfth), 12)
        Assert.Equal(-wave.Amplitude, wave.GetDisplacement(0, 7 * twelfth), 12)
        gen.optSine.Checked = True
        Assert.Equal(wave.Amplitude / 2, wave.GetDisplacement(0, twelfth), 12)
    End Sub

    <Fact>
    Public Sub PositiveOnlyClipsTheNegativeHalf()
        Dim gen As FunctionGenerator = AddPanel().fGen
        Dim wave As WaveGenerator = gen.MainOut
        gen.chkPulse.Checked = True
        ' At 3λ/4 the sine reaches its trough of −A, which chkPulse clips to 0.
        Assert.Equal(0, wave.GetDisplacement(0, wave.WaveLength * 3 / 4))
        ' Changing the shape keeps the limit, and unchecking keeps the square.
        gen.optSquare.Checked = True
        Assert.Equal(0, wave.GetDisplacement(0, wave.WaveLength * 3 / 4))
        gen.chkPulse.Checked = False
        ' Once the limit is off, the square's negative half comes back as −A, and the next line
        ' shows that the square shape is still on.
        Assert.Equal(-wave.Amplitude, wave.GetDisplacement(0, wave.WaveLength * 3 / 4), 12)
        Assert.Equal(wave.Amplitude, wave.GetDisplacement(0, wave.WaveLength / 12), 12)
    End Sub

    <Fact>
    Public Sub VisibleHidesAndShowsTheTrace()
        Dim gen As FunctionGenerator = AddPanel().fGen
        gen.chkEnabled.Checked = False
        Assert.Equal(0, Columns(Color.Lime))
        gen.chkEnabled.Checked = True
        Assert.True(Columns(Color.Lime) > 0)
    End Sub

    <Fact>
    Public Sub RenamingRetitlesThePanel()
        Dim panel As WavePanel = AddPanel()
        ' Setting Text raises TextChanged, which retitles the panel with the "Wave: " prefix.
        panel.fGen.txtName.Text = "Bass"
        Assert.Equal("Wave: Bass", panel.Label1.Text)
    End Sub

    <Fact>
    Public Sub PlusMinusBoxCollapsesAndExpands()
        Dim panel As WavePanel = AddPanel()
        Raise(panel.picPm, "OnClick")
        ' One click collapses the panel to the height of its title bar, and a second click
        ' restores the 180 px height.
        Assert.Equal(panel.lblTitleBg.Height, panel.Height)
        Assert.NotNull(panel.picPm.Image)
        Raise(panel.picPm, "OnClick")
        Assert.Equal(180, panel.Height)
        Assert.NotNull(panel.picPm.Image)
    End Sub

    <Fact>
    Public Sub CloseRemovesPanelAndWave()
        Dim first As WavePanel = AddPanel()
        Dim kept As WavePanel = AddPanel()
        ' Closing through lblClose takes the wave out of the view and the panel out of the
        ' generators window, and disposes the panel.
        Raise(first.lblClose, "OnClick")
        Assert.Same(kept.fGen.MainOut, form.WaveView1.Waves.Single())
        Assert.Same(kept, generators.Controls.OfType(Of WavePanel)().Single())
        Assert.True(first.IsDisposed)
    End Sub

    <Fact>
    Public Sub SumDrawsTheOrangeLine()
        AddPanel()
        AddPanel()
        ' Two panels are added first so that there is a sum for chkAdd to draw in Orange.
        form.chkAdd.Checked = True
        Assert.True(Columns(Color.Orange) > 0)
        form.chkAdd.Checked = False
        Assert.Equal(0, Columns(Color.Orange))
    End Sub

    <Fact>
    Public Sub RenderResolutionSpacesTheSamples()
        AddPanel()
        Dim full As Integer = Columns(Color.Lime)
        Slide(form.tbRes, 10)
        Assert.Equal(10, form.WaveView1.resolution)
        ' At a resolution of 10 the trace must light fewer than a third of the columns lit by
        ' default: for example, 400 columns before means fewer than 134 after.
        Assert.True(Columns(Color.Lime) * 3 < full)
    End Sub

    <Fact>
    Public Sub ClosedGeneratorsComeBackFromTheMenu()
        Dim panel As WavePanel = AddPanel()
        ' Close hides the window but keeps its panels and their waves, and the menu item shows it
        ' again.
        generators.Close()
        Assert.False(generators.Visible)
        form.ViewFunctionGeneratorsToolStripMenuItem.PerformClick()
        Assert.True(generators.Visible)
        Assert.Same(panel, generators.Controls(0))
        Assert.Same(panel.fGen.MainOut, form.WaveView1.Waves.Single())
    End Sub

    <Fact>
    Public Sub LicenseReachesTheOpener()
        Dim bin As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(bin)
        ' The script copies the file it is given to o and then renames o to opened, so the polling
        ' loop never reads a half-written copy.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "cp ""$1"" """ & bin & "/o"" && mv """ & bin & "/o"" """ & bin & "/opened""" & vbLf)
        System.Diagnostics.Process.Start("chmod", "+x " & bin & "/xdg-open").WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim oldDir As String = Environment.CurrentDirectory
        Try
            ' Under Mono on Linux, Process.Start runs xdg-open without shell execute, so putting
            ' bin first on PATH makes it run this script.
            Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
            form.LicenseToolStripMenuItem.PerformClick()
            Dim opened As String = Path.Combine(bin, "opened")
            ' The opener runs in its own process, so the loop polls for up to 10 seconds. If the
            ' file never appears, ReadAllText throws and the test fails.
            For i As Integer = 1 To 100
                If File.Exists(opened) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Contains("BelvaNex Wave Analyzer", File.ReadAllText(opened))
        Finally
            ' PATH and the current directory are restored, and the script folder is deleted, even
            ' when the test fails.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Environment.CurrentDirectory = oldDir
            Directory.Delete(bin, True)
        End Try
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BelvaNexWaveAnalyzer.Tests.exe")
        ' The test executable is run under mono in a process of its own. Exit code 0 means the
        ' Exit menu item ended that process before Main could return 1, and the 60 second wait
        ' bounds a hang.
        Dim child As System.Diagnostics.Process = System.Diagnostics.Process.Start("mono", """" & program & """")
        Assert.True(child.WaitForExit(60000))
        Assert.Equal(0, child.ExitCode)
    End Sub
End Class
