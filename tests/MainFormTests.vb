Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file here, and the constructor then overwrites it.
    ''' </summary>
    Private ReadOnly stationPath As String = IO.Path.GetTempFileName()
    ''' <summary>
    ''' Field initializers run before the constructor body, so this form exists before
    ''' VANTAGEPRO_STATION is set.
    ''' </summary>
    Private ReadOnly form As New VantageProDllDemo.MainForm()

    Public Sub New()
        WriteStation("SerialNumber=4321", "InsideTemp=70.5", "OutsideTemp=-3.25", "InsideHumidity=41", "OutsideHumidity=88")
        ' The variable is process-wide, and xUnit builds a new instance per test, so each test
        ' starts from this freshly written file.
        Environment.SetEnvironmentVariable("VANTAGEPRO_STATION", stationPath)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' File.Delete does not throw when the Nothing case has already removed the file.
        IO.File.Delete(stationPath)
    End Sub

    Private Sub WriteStation(ParamArray lines() As String)
        IO.File.WriteAllLines(stationPath, lines)
    End Sub

    Private Function Shown(ByVal name As String) As String
        ' Controls looks only at the form's direct children by name, and an unknown name gives
        ' Nothing, which then throws here.
        Return form.Controls(name).Text
    End Function

    ' Pumps the form's messages, so its timer ticks, until done is true or five seconds pass.
    Private Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim deadline As DateTime = DateTime.Now.AddSeconds(5)
        ' Once the deadline passes the loop just returns, so a missed update shows up as a failed
        ' assertion.
        While Not done() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub ProgramStartsAndKeepsItsMainFormOpen()
        Dim programPath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VantageProDllDemo.exe")
        ' The path is quoted so spaces survive, and mono must be on the PATH.
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & programPath & """") With {.UseShellExecute = False})
            ' WaitForExit gives True only if the program ended within 3000 ms, and a program still
            ' running is killed.
            Dim exitedEarly As Boolean = program.WaitForExit(3000)
            If Not exitedEarly Then program.Kill()

            Assert.False(exitedEarly)
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsDllVersionAndStationSerialNumber()
        form.Show()

        Assert.Equal(VantageProDllDemo.VantageProDll.GetDllVersion_V().ToString(), Shown("dllVersionTextBox"))
        Assert.Equal("4321", Shown("usbSerialNumberTextBox"))
    End Sub

    <Fact>
    Public Sub TimerTickShowsReadingsAndDateTime()
        form.Show()
        PumpUntil(Function() Shown("insideTempTextBox") <> "")

        Assert.Equal(70.5!.ToString(), Shown("insideTempTextBox"))
        Assert.Equal((-3.25!).ToString(), Shown("outsideTempTextBox"))
        Assert.Equal("41", Shown("insideHumTextBox"))
        Assert.Equal("88", Shown("outsideHumTextBox"))
        ' The time box must hold text that DateTime.Parse accepts in the current culture.
        Dim shownTime As DateTime = DateTime.Parse(Shown("todayTextBox"))
        Assert.InRange(shownTime, DateTime.Now.AddSeconds(-10), DateTime.Now)
    End Sub

    <Theory>
    <InlineData(Nothing, "0")>
    <InlineData("SerialNumber=7", "7")>
    Public Sub StationThatDoesNotAnswerShowsMessageAndNoReadings(ByVal station As String, ByVal serialNumber As String)
        If station Is Nothing Then IO.File.Delete(stationPath) Else WriteStation(station)
        Dim messagesShown As Integer = 0
        ' While Show runs, this timer closes and counts every open form other than the main one.
        Dim dismiss As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler dismiss.Tick, Sub()
                                     ' ToList copies the forms first, so closing one does not
                                     ' change the collection being walked.
                                     For Each message As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                         messagesShown += 1
                                         message.Close()
                                     Next
                                 End Sub
        form.Show()
        ' Disposing stops the dismisser once Show has returned.
        dismiss.Dispose()
        ' The form's timer may tick while the message is up; wait for a tick after the load.
        Dim timeShownAfterLoad As String = Shown("todayTextBox")
        PumpUntil(Function() Shown("todayTextBox") <> timeShownAfterLoad)

        Assert.Equal(1, messagesShown)
        Assert.Equal(serialNumber, Shown("usbSerialNumberTextBox"))
        Assert.Equal("", Shown("insideTempTextBox"))
        Assert.Equal("", Shown("outsideHumTextBox"))
    End Sub

    <Fact>
    Public Sub FileExitClosesForm()
        form.Show()
        ' This relies on the first menu item being File and its first drop-down item being Exit.
        Dim fileMenu As ToolStripMenuItem = CType(form.Controls("MenuStrip1"), MenuStrip).Items(0)
        fileMenu.DropDownItems(0).PerformClick()

        Assert.True(form.IsDisposed)
    End Sub
End Class
