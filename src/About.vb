''' <summary>
''' On load, Label1 shows a fixed title followed by the executing assembly's file version as
''' major.minor.
''' </summary>
Public Class About

    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim version As FileVersionInfo = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location)
        Label1.Text = "小米Flash播放器V" & version.FileMajorPart & "." & version.FileMinorPart
    End Sub
End Class
