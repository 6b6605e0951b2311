Imports DevExpress.LookAndFeel
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub MainOpensRichStopwatchOnLayout1()
        Dim title = "", tab = "", times = "", skin = ""
        Dim onIdle As EventHandler = Nothing
        ' The handler unhooks itself first so that it runs only once: the first idle moment after
        ' Main has shown the form. It reads the form's state, then closes the form so that Main's
        ' message loop can end.
        onIdle = Sub(sender, e)
                     RemoveHandler Application.Idle, onIdle
                     Dim form = Application.OpenForms.OfType(Of Form1)().Single()
                     title = form.Text
                     tab = CType(form.Controls.Find("XtraTabControl1", True)(0), TabControl).SelectedTab.Text
                     times = form.Controls.Find("TimeLabel2", True)(0).Text & " " & form.Controls.Find("TimeLabel", True)(0).Text
                     skin = UserLookAndFeel.Default.SkinName
                     form.Close()
                 End Sub
        AddHandler Application.Idle, onIdle
        ' Invoke runs Main on this thread and returns only once the form is closed, so the asserts
        ' below see the values that the idle handler captured.
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Assert.Equal("Rich Stopwatch", title)
        Assert.Equal("Layout 1", tab)
        Assert.Equal("00:00:00:000 00:00:00:000", times)
        Assert.Equal("Visual Studio 2013 Dark", skin)
    End Sub
End Class

''' <summary>Each test clicks the buttons of a new Form1; Layout 1 holds TimeLabel2 and ListBox2, Layout 2 TimeLabel and ListBox1.</summary>
Public Class StopwatchTests
    Implements IDisposable

    Private Const Zero = "00:00:00:000"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own fresh Form1 and
    ''' stopwatch.
    ''' </summary>
    Private ReadOnly form As New Form1

    Public Sub New()
        ' Show creates the form's handles. Timer1 ticks only reach the form while messages are
        ' pumped, as Wait does.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(ByVal name As String) As Control
        ' The search also goes into nested pages. Indexing with (0) throws if no control has that
        ' name.
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Shows the button's tab, as a user would, and clicks it.</summary>
    Private Sub Click(ByVal name As String)
        Dim button = CType(Find(name), Button)
        ' A button on a page that isn't shown can't be selected, and PerformClick does nothing in
        ' that case. So the button's page is selected first.
        CType(Find("XtraTabControl1"), TabControl).SelectedTab = CType(button.Parent, TabPage)
        button.PerformClick()
    End Sub

    Private Function Laps(ByVal name As String) As String()
        Return CType(Find(name), ListBox).Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>Lets Timer1 tick.</summary>
    Private Sub Wait(ByVal milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        ' Messages are pumped every 10 ms so that timer ticks run on this thread. The loop lasts
        ' at least the given time.
        Do While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Asserts that the count has stopped, and returns the time that holds.</summary>
    Private Function AssertHolds() As String
        ' The Layout 2 label is read before and after 300 ms, which is longer than the gap between
        ' ticks the other tests rely on. An unchanged text shows the count has stopped.
        Dim held = Find("TimeLabel").Text
        Wait(300)
        Assert.Equal(held, Find("TimeLabel").Text)
        Return held
    End Function

    <Fact>
    Public Sub Layout1StartStopStartsAndStopsTheCount()
        Click("StartStopBut")
        Wait(300)
        Dim shown = Find("TimeLabel2").Text
        ' The time shows two digits each for hours, minutes and seconds, then three digits for
        ' milliseconds.
        Assert.Matches("^\d\d:\d\d:\d\d:\d\d\d$", shown)
        Assert.NotEqual(Zero, shown)
        Assert.Equal(shown, Find("TimeLabel").Text)
        Click("StartStopBut")
        AssertHolds()
        Assert.NotEqual(Zero, Find("TimeLabel").Text)
    End Sub

    <Fact>
    Public Sub Layout1LapAddsTheShownTimesInOrder()
        Click("StartStopBut")
        Wait(300)
        Click("LapBut")
        Dim first = Find("TimeLabel2").Text
        Wait(300)
        Click("LapBut")
        Assert.Equal({first, Find("TimeLabel2").Text}, Laps("ListBox2"))
        Assert.NotEqual(first, Find("TimeLabel2").Text)
    End Sub

    <Fact>
    Public Sub Layout1ResetStopsAndClearsBothLayouts()
        Click("StartStopBut")
        Wait(300)
        Click("LapBut")
        ' While the count runs, StartBut records a lap in ListBox1, so ResetBut must then clear
        ' both lists.
        Click("StartBut")
        Click("ResetBut")
        Wait(300)
        Assert.Equal(Zero, Find("TimeLabel2").Text)
        Assert.Equal(Zero, Find("TimeLabel").Text)
        Assert.Empty(Laps("ListBox2"))
        Assert.Empty(Laps("ListBox1"))
    End Sub

    <Fact>
    Public Sub Layout2StartLapStartsThenAddsLaps()
        Click("StartBut")
        Wait(300)
        Assert.NotEqual(Zero, Find("TimeLabel").Text)
        ' A second press while the count runs records the shown time as a lap instead of
        ' restarting.
        Click("StartBut")
        Assert.Equal({Find("TimeLabel").Text}, Laps("ListBox1"))
        Assert.Empty(Laps("ListBox2"))
    End Sub

    <Fact>
    Public Sub Layout2StopResetStopsThenResets()
        ' StopBut on a stopwatch that has never started leaves the count at zero.
        Click("StopBut")
        Assert.Equal(Zero, Find("TimeLabel").Text)
        Click("StartBut")
        Wait(600)
        Click("StartBut")
        Click("LapBut")
        Click("StopBut")
        Dim held = AssertHolds()
        Assert.Single(Laps("ListBox1"))
        ' A second StopBut after the stop resets both layouts.
        Click("StopBut")
        Assert.Equal(Zero, Find("TimeLabel").Text)
        Assert.Equal(Zero, Find("TimeLabel2").Text)
        Assert.Empty(Laps("ListBox1"))
        Assert.Empty(Laps("ListBox2"))
        ' The count starts again from zero.
        Click("StartBut")
        Wait(300)
        ' The strings have a fixed width, so they sort like times. After 300 ms the count is about
        ' "00:00:00:3xx", which is below a held value of at least "00:00:00:600".
        Assert.InRange(Find("TimeLabel").Text, "00:00:00:001", held)
    End Sub

    <Fact>
    Public Sub OneStopwatchDrivesBothLayouts()
        ' The count is started on Layout 2 and stopped on Layout 1, then started on Layout 1 and
        ' stopped on Layout 2. This shows that both layouts control the same stopwatch.
        Click("StartBut")
        Wait(300)
        Click("StartStopBut")
        AssertHolds()
        Click("StartStopBut")
        Wait(300)
        Click("StopBut")
        AssertHolds()
    End Sub
End Class
