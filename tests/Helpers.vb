Imports System.IO.Compression

Friend Module Helpers
    Friend Const Title As String = "小米Flash播放器V1.0"

    ' Writes a movie with a 550 x 400 stage in its frame RECT, as Flash saves it; CWS compresses the body.
    Friend Function WriteMovie(signature As String, rate As Byte, frames As UShort) As String
        Dim body As Byte() = {&H78, 0, 5, &H5F, 0, 0, &HF, &HA0, 0, 0, rate, CByte(frames And &HFF), CByte(frames >> 8)}
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), signature & rate & "_" & frames & ".swf")
        Using output As FileStream = File.Create(path)
            output.Write(Text.Encoding.ASCII.GetBytes(signature), 0, 3)
            output.Write({10, CByte(8 + body.Length), 0, 0, 0}, 0, 5)
            If signature = "CWS" Then
                output.Write({&H78, &H9C}, 0, 2)
                Using zip As New DeflateStream(output, CompressionMode.Compress, True)
                    zip.Write(body, 0, body.Length)
                End Using
            Else
                output.Write(body, 0, body.Length)
            End If
        End Using
        Return path
    End Function

    ' Runs action once from a WinForms timer, so that it can answer a modal dialog opened after this call.
    Friend Sub WhileShown(action As Action)
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   action()
                               End Sub
        timer.Start()
    End Sub

    ' Answers Mono's file dialog with path, or cancels it when path is Nothing.
    Friend Sub AnswerFileDialog(path As String)
        WhileShown(Sub()
                       Dim dialog As Form = Application.OpenForms.OfType(Of Form).Last()
                       If path IsNot Nothing Then
                           dialog.Controls.OfType(Of ComboBox).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                       End If
                       dialog.Controls.OfType(Of Button).First(Function(button) button.Text = If(path Is Nothing, "Cancel", "Open")).PerformClick()
                   End Sub)
    End Sub

    ' Shows Form1 (its Load runs as at start), then opens the movie through 文件 > 打开.
    Friend Function ShowWithMovie(path As String) As Form1
        Dim form As New Form1()
        form.Show()
        AnswerFileDialog(path)
        form.打开OToolStripMenuItem.PerformClick()
        Return form
    End Function

    ' Lets the form's and the player's timers tick for the given time.
    Friend Sub Pump(milliseconds As Integer)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub
End Module
