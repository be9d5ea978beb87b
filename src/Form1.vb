' Plays a Flash movie in a hosted ActiveX control, loaded either from the first command-line
' argument at startup or from a file dialog. Both load paths set the same state: the movie, the
' window title, the status-bar location and the progress bar's range. They then start playback and
' Timer1. Each timer tick copies the control's current frame into the progress bar, so play and
' pause turn the timer on and off along with the movie. Menu handlers map directly onto control
' calls for stepping, looping and pausing.
Imports System.Reflection

Public Class Form1
    Dim i As Integer
    Dim n As String '本软件的默认名称


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The suffix is built from the executable's file version major and minor parts; a file
        ' version of 2.3 gives a title ending in "V2.3".
        n = "小米Flash播放器V" & FileVersionInfo.GetVersionInfo([Assembly].GetExecutingAssembly.Location).FileMajorPart & "." & FileVersionInfo.GetVersionInfo([Assembly].GetExecutingAssembly.Location).FileMinorPart '本软件的默认名称
        Text = n


        Dim mypath As String = "" '命令行参数
        Dim paths As String() = Environment.GetCommandLineArgs() '获取命令行参数
        ' Element 0 is the executable itself, so an upper bound above 0 means at least one extra
        ' argument was passed; only the first one is used as the movie path.
        Dim pathsup As Integer = paths.GetUpperBound(0) '获取命令参数的上界
        If pathsup > 0 Then
            mypath = paths(1)
            AxShockwaveFlash1.Movie = mypath
            Text = n & " - " & My.Computer.FileSystem.GetName(mypath)
            ToolStripStatusLabel4.Text = "　 文件位置：" & mypath
            ' This is read after Movie is assigned, so the bar's range follows the frame count of
            ' the movie just loaded.
            ToolStripProgressBar1.Maximum = AxShockwaveFlash1.TotalFrames
            ToolStripProgressBar1.Minimum = 0
            AxShockwaveFlash1.Play()
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub 打开OToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 打开OToolStripMenuItem.Click
        OpenFileDialog1.Title = "打开Flash动画文件"
        OpenFileDialog1.Filter = "Flash动画文件(*.swf)|*.swf"
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        ' FileName was cleared before the dialog opened, so it is still empty if the user cancels.
        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        Else
            AxShockwaveFlash1.Movie = OpenFileDialog1.FileName
            Text = n & " - " & OpenFileDialog1.SafeFileName
            ToolStripStatusLabel4.Text = "　 文件位置：" & OpenFileDialog1.FileName
            ToolStripProgressBar1.Maximum = AxShockwaveFlash1.TotalFrames
            ToolStripProgressBar1.Minimum = 0
            AxShockwaveFlash1.Play()
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub 退出XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 退出XToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub 播放PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 播放PToolStripMenuItem.Click
        If AxShockwaveFlash1.Movie <> "" Then
            暂停PToolStripMenuItem.Checked = False
            AxShockwaveFlash1.Play()
            ' A bar already at its maximum means the movie finished, so it restarts from 0 before
            ' the timer resumes updating it.
            If ToolStripProgressBar1.Value >= ToolStripProgressBar1.Maximum Then
                ToolStripProgressBar1.Value = 0
            End If
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub 暂停PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 暂停PToolStripMenuItem.Click
        暂停PToolStripMenuItem.Checked = True
        AxShockwaveFlash1.Stop()
        ' Stopping the timer too keeps the bar frozen on the paused frame.
        Timer1.Enabled = False
    End Sub

    Private Sub 后退BToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 后退BToolStripMenuItem.Click
        AxShockwaveFlash1.Back()
    End Sub

    Private Sub 前进FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 前进FToolStripMenuItem.Click
        AxShockwaveFlash1.Forward()
    End Sub

    Private Sub 循环RToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 循环RToolStripMenuItem.Click
        ' The menu check mark and the control's Loop property are flipped together so they always
        ' match.
        If 循环RToolStripMenuItem.Checked = False Then
            循环RToolStripMenuItem.Checked = True
            AxShockwaveFlash1.Loop = True
        Else
            循环RToolStripMenuItem.Checked = False
            AxShockwaveFlash1.Loop = False
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If ToolStripProgressBar1.Value <= ToolStripProgressBar1.Maximum Then
            ' The bar shows frame progress only while the timer runs, and it tracks whatever frame
            ' the control reports.
            ToolStripProgressBar1.Value = AxShockwaveFlash1.CurrentFrame()
        Else
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub 主页FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 主页FToolStripMenuItem.Click
        Process.Start("http://www.syvera.cn")
    End Sub

    Private Sub 关于AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 关于AToolStripMenuItem.Click
        ' Opened modally with this form as owner, so the main window is blocked until About
        ' closes.
        About.ShowDialog(Me)
    End Sub
End Class
