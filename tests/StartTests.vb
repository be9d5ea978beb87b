Imports Microsoft.Win32

' Module1.main registers .swf, shows Form1, and 退出 ends it.
Public Class StartTests
    ''' <summary>
    ''' Sets the process's effective user id through libc; 0 puts root back.
    ''' </summary>
    Private Declare Function seteuid Lib "libc" (uid As Integer) As Integer

    <Fact>
    Public Sub MainRegistersSwfFilesAndShowsForm1()
        ' Deleting without throwing on missing keys makes main write every registration key
        ' afresh.
        Registry.ClassesRoot.DeleteSubKeyTree(".swf", False)
        Registry.ClassesRoot.DeleteSubKeyTree("swffile", False)
        Dim shownTitle As String = Nothing
        ' main does not return while Form1 is open, so the queued timer records its title and
        ' closes it.
        WhileShown(Sub()
                       Dim form As Form1 = Application.OpenForms.OfType(Of Form1).Single()
                       shownTitle = form.Text
                       form.Close()
                   End Sub)
        Module1.main()
        ' StartsWith, as Load may add the runner's argument 1 after the title.
        Assert.StartsWith(Title, shownTitle)
        Assert.Equal("swffile", Registry.GetValue("HKEY_CLASSES_ROOT\.swf", "", Nothing))
        Assert.Equal("Flash媒体文件(.swf)", Registry.GetValue("HKEY_CLASSES_ROOT\swffile", "", Nothing))
        Assert.Equal(Application.StartupPath & "\图标.ico", Registry.GetValue("HKEY_CLASSES_ROOT\swffile\DefaultIcon", "", Nothing))
        Assert.Equal("name", Registry.GetValue("HKEY_CLASSES_ROOT\swffile\shell", "", Nothing))
        Assert.Equal("小米Flash播放器", Registry.GetValue("HKEY_CLASSES_ROOT\swffile\shell\name", "", Nothing))
        ' The open command quotes both the program path and %1, so paths with spaces reach
        ' argument 1 whole.
        Assert.Equal("""" & Application.StartupPath & "\小米Flash播放器.exe"" ""%1""", Registry.GetValue("HKEY_CLASSES_ROOT\swffile\shell\name\command", "", Nothing))
    End Sub

    <Fact>
    Public Sub MainShowsForm1ToAUserWhoMayNotRegister()
        Registry.ClassesRoot.DeleteSubKeyTree(".swf", False)
        Registry.ClassesRoot.DeleteSubKeyTree("swffile", False)
        Dim shown As Boolean = False
        WhileShown(Sub()
                       shown = True
                       Application.OpenForms.OfType(Of Form1).Single().Close()
                   End Sub)
        Call New Form1().Dispose() ' loads Form1's assemblies while still root, as nobody may not read their copies
        seteuid(65534) ' nobody, who may not write Mono's machine-wide registry
        Try
            Module1.main()
        Finally
            ' Restored in Finally so later tests run as root even if main throws.
            seteuid(0)
        End Try
        ' Only the showing is asserted: a refused registry write must not keep main from showing
        ' Form1.
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim shown As Form1 = Nothing
        WhileShown(Sub()
                       shown = Application.OpenForms.OfType(Of Form1).Single()
                       shown.退出XToolStripMenuItem.PerformClick()
                   End Sub)
        ' The 退出 click inside the timer must end main's run, leaving the form disposed.
        Module1.main()
        Assert.True(shown.IsDisposed)
    End Sub
End Class
