''' <summary>
''' Registers .swf files under HKEY_CLASSES_ROOT so they show the icon and open with the player
''' executable in this program's folder, then shows the main form modally. A failed write skips the
''' remaining writes, but the form still opens.
''' </summary>
Module Module1
    <STAThread>
    Public Sub main()
        Try
            Microsoft.Win32.Registry.SetValue("HKEY_CLASSES_ROOT\.swf", "", "swffile")
            Microsoft.Win32.Registry.SetValue("HKEY_CLASSES_ROOT\swffile", "", "Flash媒体文件(.swf)")
            Microsoft.Win32.Registry.SetValue("HKEY_CLASSES_ROOT\swffile\DefaultIcon", "", Application.StartupPath & "\图标.ico")
            ' The default value names the verb key "name" as the default action for a
            ' double-click.
            Microsoft.Win32.Registry.SetValue("HKEY_CLASSES_ROOT\swffile\shell", "", "name")
            Microsoft.Win32.Registry.SetValue("HKEY_CLASSES_ROOT\swffile\shell\name", "", "小米Flash播放器")
            ' Both paths are quoted so spaces in the startup path don't split the command; "%1"
            ' receives the opened file's path.
            Microsoft.Win32.Registry.SetValue("HKEY_CLASSES_ROOT\swffile\shell\name\command", "", """" & Application.StartupPath & "\小米Flash播放器.exe"" ""%1""")
        ' An ordinary user may not write the machine-wide registration; the player starts without it.
        Catch ex As UnauthorizedAccessException
        Catch ex As Security.SecurityException
        End Try
        ' ShowDialog blocks until the form closes, so the program ends then.
        Form1.ShowDialog()
    End Sub

End Module
