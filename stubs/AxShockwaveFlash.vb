' Stand-in for the Flash Player's ActiveX control (AxShockwaveFlashObjects.AxShockwaveFlash),
' which cannot be had without COM and the Flash Player. It renders nothing: it reads the movie's
' SWF header for its frame count and frame rate, and steps through the frames on a timer.

Namespace AxShockwaveFlashObjects

    Public Class AxShockwaveFlash
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents clock As New Timer()
        Private path As String = ""
        Private frames As Integer
        Private frame As Integer

        Public Property OcxState As AxHost.State

        Public Property [Loop] As Boolean

        Public Property Movie As String
            Get
                Return path
            End Get
            Set(value As String)
                clock.Stop()
                path = value
                frame = 0
                frames = 0
                Try
                    Using header As BinaryReader = OpenHeader(value)
                        If header IsNot Nothing Then
                            Dim nbits As Integer = header.ReadByte() >> 3
                            header.ReadBytes((5 + 4 * nbits + 7) \ 8 - 1)
                            Dim rate As Double = header.ReadUInt16() / 256
                            frames = header.ReadUInt16()
                            clock.Interval = CInt(1000 / Math.Max(rate, 1))
                        End If
                    End Using
                Catch ex As IOException
                    ' A truncated movie loads as an empty one, as does a broken CWS body below.
                Catch ex As InvalidDataException
                End Try
            End Set
        End Property

        Public ReadOnly Property TotalFrames As Integer
            Get
                Return frames
            End Get
        End Property

        Public Function CurrentFrame() As Integer
            Return frame
        End Function

        Public Sub Play()
            If frames = 0 Then Return
            If frame >= frames - 1 Then frame = 0
            clock.Start()
        End Sub

        Public Sub [Stop]()
            clock.Stop()
        End Sub

        Public Sub Back()
            clock.Stop()
            If frame > 0 Then frame -= 1
        End Sub

        Public Sub Forward()
            clock.Stop()
            If frame < frames - 1 Then frame += 1
        End Sub

        Private Sub clock_Tick(sender As Object, e As EventArgs) Handles clock.Tick
            If frame < frames - 1 Then
                frame += 1
            ElseIf [Loop] Then
                frame = 0
            Else
                clock.Stop()
            End If
        End Sub

        ' Returns a reader placed at the frame RECT, or Nothing when the file is no SWF movie.
        Private Shared Function OpenHeader(file As String) As BinaryReader
            If Not IO.File.Exists(file) Then Return Nothing
            Dim input As Stream = IO.File.OpenRead(file)
            Dim head(7) As Byte
            input.Read(head, 0, head.Length)
            Dim signature As String = System.Text.Encoding.ASCII.GetString(head, 0, 3)
            If signature = "CWS" Then
                input.ReadByte()
                input.ReadByte()
                Return New BinaryReader(New DeflateStream(input, CompressionMode.Decompress))
            ElseIf signature = "FWS" Then
                Return New BinaryReader(input)
            End If
            input.Dispose()
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then clock.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
