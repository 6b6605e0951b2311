''' <summary>
''' Measures elapsed time for two layouts that share one Stopwatch: Timer1 copies the elapsed time
''' into both TimeLabel and TimeLabel2 on each tick, so whichever layout is visible shows the same
''' value. Layout 1 uses StartBut, which starts the watch and then records laps into ListBox1, and
''' StopBut, which stops the watch and then resets it. Layout 2 uses StartStopBut to toggle, LapBut
''' to record laps into ListBox2, and ResetBut. Timer1 and the Stopwatch are always started and
''' stopped together, so the labels freeze while the watch is stopped.
''' </summary>
Public Class Form1

    Dim StopWatch As New Stopwatch
 

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ts As TimeSpan = StopWatch.Elapsed
        ' Hours come from Math.Floor(TotalHours) rather than Hours, so the count keeps growing
        ' past a day; for example, 25 h 3 min 7.042 s shows as "25:03:07:042".
        Me.TimeLabel.Text = String.Format("{0:00}:{1:00}:{2:00}:{3:000}", Math.Floor(ts.TotalHours), ts.Minutes, ts.Seconds, ts.Milliseconds)
        Me.TimeLabel2.Text = String.Format("{0:00}:{1:00}:{2:00}:{3:000}", Math.Floor(ts.TotalHours), ts.Minutes, ts.Seconds, ts.Milliseconds)
    End Sub
    'TimeLabel2 is layout 1, TimeLabel (without number) is layout 2
    Private Sub StartBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartBut.Click
        'Lap Button if Stopwatch is running
        If StopWatch.IsRunning Then
            ' Records the text shown at the last tick, so a lap can lag Elapsed by up to one timer
            ' interval.
            Me.ListBox1.Items.Add(Me.TimeLabel.Text)
        Else
            ' ... otherwise start
            Me.Timer1.Start()
            Me.StopWatch.Start()
           
        End If
    End Sub

    Private Sub StopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBut.Click
        ' If Stopwatch is not runnning, when clicked will reset timeer and erase laps, otherwise execute code below
        If StopWatch.IsRunning = False Then

            ' This is reached only while the watch is stopped, so Timer1 is idle and won't
            ' overwrite the zeroed labels; both layouts are cleared because they share the watch.
            StopWatch.Reset()
            TimeLabel.text = "00:00:00:000"
            ListBox1.Items.Clear()
            TimeLabel2.text = "00:00:00:000"
            ListBox2.Items.Clear()
        Else
            ' ... otherwise stop
            Me.Timer1.Stop()
            Me.StopWatch.Stop()
            
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.StopWatch.Reset()
        Me.TimeLabel.Text = "00:00:00:000"
        Me.ListBox1.Items.Clear()
    End Sub
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ListBox1.Items.Add(Me.TimeLabel.Text)
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Timer1.Stop()
        Me.TimeLabel.Text = "00:00:00:000"
        XtraTabControl1.TabPages(0).Show()
    End Sub
    Private Sub StartStopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartStopBut.Click
        ' If Stopwatch is runnning, stop, otherwise execute code below
        If StopWatch.IsRunning Then
            Me.Timer1.Stop()
            Me.StopWatch.Stop()
           
        Else
            ' ... otherwise start
            Me.Timer1.Start()
            Me.StopWatch.Start()

        End If
    End Sub

    Private Sub LapBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LapBut.Click
        Me.ListBox2.Items.Add(Me.TimeLabel.Text)
    End Sub

    Private Sub ResetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBut.Click
        ' Stops the timer before zeroing the labels so a pending tick can't redraw the old time.
        Me.Timer1.Stop()
        Me.StopWatch.Stop()
        Me.StopWatch.Reset()
        Me.TimeLabel2.Text = "00:00:00:000"
        Me.ListBox2.Items.Clear()
        Me.TimeLabel.Text = "00:00:00:000"
        Me.ListBox1.Items.Clear()

    End Sub
End Class
