''' <summary>
''' Run by JobTests.ExitEndsTheProgram in a process of its own, since File > Exit ends the process
''' it runs in. Returns 1 when the menu item lets the program run on.
''' </summary>
Module ExitProgram
    Function Main() As Integer
        Dim form As New WaveViewForm()
        form.Show()
        form.ExitToolStripMenuItem.PerformClick()
        Return 1
    End Function
End Module
