' Form1's menus and timer driving the player, on movies that the tests write.
Public Class PlayerTests

    ''' <summary>
    ''' The asserts pin that Form1's Load takes argument 1 as the movie, naming it in the title and
    ''' status bar.
    ''' </summary>
    <Fact>
    Public Sub LoadOpensTheCommandLinePath()
        ' In the runner's process the first argument is the test assembly: no movie, so 0 frames.
        Dim path As String = Environment.GetCommandLineArgs()(1)
        Using form As New Form1()
            form.Show()
            Assert.Equal(Title & " - " & IO.Path.GetFileName(path), form.Text)
            Assert.Equal("　 文件位置：" & path, form.ToolStripStatusLabel4.Text)
            ' Argument 1 exists but starts with neither CWS nor FWS, so OpenHeader returns Nothing
            ' and the movie has 0 frames.
            Assert.Equal(0, form.ToolStripProgressBar1.Maximum)
            Assert.True(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OpenLoadsTheChosenCompressedMovie()
        ' In the Movie setter, body byte &H78 gives nbits 15, so 8 bytes are skipped; the next
        ' UInt16 is rate*256, giving 1000 ms ticks, and the last two bytes give 40 frames.
        Dim path As String = WriteMovie("CWS", 1, 40)
        Using form As Form1 = ShowWithMovie(path)
            Assert.Equal(Title & " - CWS1_40.swf", form.Text)
            Assert.Equal("　 文件位置：" & path, form.ToolStripStatusLabel4.Text)
            Assert.Equal(40, form.ToolStripProgressBar1.Maximum)
            Assert.Equal(0, form.AxShockwaveFlash1.CurrentFrame())
            Assert.True(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OpenCancelledChangesNothing()
        Using form As New Form1()
            form.Show()
            Dim movie As String = form.AxShockwaveFlash1.Movie
            Dim text As String = form.Text
            ' Queued before the click, which returns only once the modal dialog is cancelled.
            AnswerFileDialog(Nothing)
            form.打开OToolStripMenuItem.PerformClick()
            Assert.Equal(movie, form.AxShockwaveFlash1.Movie)
            Assert.Equal(text, form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PlayReplaysFromTheStartAfterTheLastFrame()
        Using form As Form1 = ShowWithMovie(WriteMovie("FWS", 100, 5))
            ' At 100 fps ticks come every 10 ms, so frame 4, the last, is reached in about 40 ms,
            ' and with Loop off the clock stops there.
            Pump(300)
            Assert.Equal(4, form.AxShockwaveFlash1.CurrentFrame())
            form.暂停PToolStripMenuItem.PerformClick()
            ' Play finds frame 4 >= frames - 1 and rewinds to 0 before restarting.
            form.播放PToolStripMenuItem.PerformClick()
            Assert.False(form.暂停PToolStripMenuItem.Checked)
            Assert.Equal(0, form.AxShockwaveFlash1.CurrentFrame())
            Assert.True(form.Timer1.Enabled)
            Pump(300)
            Assert.Equal(4, form.AxShockwaveFlash1.CurrentFrame())
        End Using
    End Sub

    <Fact>
    Public Sub PauseStopsOnTheCurrentFrame()
        Using form As Form1 = ShowWithMovie(WriteMovie("FWS", 20, 100))
            ' At 20 fps, 200 ms moves only a few of 100 frames, so the movie is still running when
            ' paused.
            Pump(200)
            form.暂停PToolStripMenuItem.PerformClick()
            Dim frame As Integer = form.AxShockwaveFlash1.CurrentFrame()
            Assert.True(frame > 0)
            Pump(200)
            Assert.Equal(frame, form.AxShockwaveFlash1.CurrentFrame())
            Assert.True(form.暂停PToolStripMenuItem.Checked)
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BackStepsOneFrameAndStopsAtTheFirst()
        Using form As Form1 = ShowWithMovie(WriteMovie("FWS", 1, 40))
            ' At 1 fps no tick lands during the clicks; Forward moves 0 to 1, Back returns to 0,
            ' and both stop the clock.
            form.前进FToolStripMenuItem.PerformClick()
            form.后退BToolStripMenuItem.PerformClick()
            Assert.Equal(0, form.AxShockwaveFlash1.CurrentFrame())
            form.后退BToolStripMenuItem.PerformClick()
            Assert.Equal(0, form.AxShockwaveFlash1.CurrentFrame())
        End Using
    End Sub

    <Fact>
    Public Sub ForwardStepsOneFrameAndStopsAtTheLast()
        Using form As Form1 = ShowWithMovie(WriteMovie("FWS", 1, 2))
            form.前进FToolStripMenuItem.PerformClick()
            Assert.Equal(1, form.AxShockwaveFlash1.CurrentFrame())
            form.前进FToolStripMenuItem.PerformClick()
            Assert.Equal(1, form.AxShockwaveFlash1.CurrentFrame())
            ' 1200 ms spans a 1000 ms interval; Forward stopped the clock, and a tick at the last
            ' frame without Loop only stops it.
            Pump(1200)
            Assert.Equal(1, form.AxShockwaveFlash1.CurrentFrame())
        End Using
    End Sub

    <Fact>
    Public Sub LoopTogglesTheMarkAndReplay()
        Using form As Form1 = ShowWithMovie(WriteMovie("FWS", 100, 5))
            ' No message is pumped since opening, so Loop is on before the 10 ms clock first
            ' ticks.
            form.循环RToolStripMenuItem.PerformClick()
            Assert.True(form.循环RToolStripMenuItem.Checked)
            Assert.True(form.AxShockwaveFlash1.Loop)
            Dim wrapped As Boolean = False
            Dim last As Integer = 0
            ' Fifty samples of 10 ms or more span several 50 ms passes; a frame below the previous
            ' sample means clock_Tick wrapped to 0.
            For sample As Integer = 1 To 50
                Pump(10)
                wrapped = wrapped OrElse form.AxShockwaveFlash1.CurrentFrame() < last
                last = form.AxShockwaveFlash1.CurrentFrame()
            Next
            Assert.True(wrapped)
            form.循环RToolStripMenuItem.PerformClick()
            Assert.False(form.循环RToolStripMenuItem.Checked)
            Assert.False(form.AxShockwaveFlash1.Loop)
        End Using
    End Sub

    <Fact>
    Public Sub Timer1MovesTheProgressBarToTheCurrentFrame()
        Using form As Form1 = ShowWithMovie(WriteMovie("FWS", 1, 40))
            ' Two Forward clicks leave frame 2 with the clock stopped, so the bar reaches 2 only
            ' through Timer1.
            form.前进FToolStripMenuItem.PerformClick()
            form.前进FToolStripMenuItem.PerformClick()
            Pump(1500)
            Assert.Equal(2, form.ToolStripProgressBar1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameOverForm1UntilOk()
        Using form As New Form1()
            form.Show()
            Dim shown As About = Nothing
            ' The asserts need shown set, so the click must block on About as a modal dialog until
            ' the timer presses 确定.
            WhileShown(Sub()
                           shown = Application.OpenForms.OfType(Of About).Single()
                           shown.确定Button.PerformClick()
                       End Sub)
            form.关于AToolStripMenuItem.PerformClick()
            Assert.Same(form, shown.Owner)
            Assert.Equal("关于", shown.Text)
            ' Label1 adds the file version's major.minor to its prefix, so this needs file version
            ' 1.0.
            Assert.Equal(Title, shown.Label1.Text)
            Assert.Equal("开发：天水无忧软件工作室", shown.Label2.Text)
            Assert.Equal("网址：www.syvera.cn", shown.Label3.Text)
            Assert.False(shown.Visible)
        End Using
    End Sub
End Class
