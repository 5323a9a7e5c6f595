' Stand-in for Windows Media Player's ActiveX control, which can't run here. It plays no sound:
' setting URL to a file that exists prints "playing <file>" and playState reads 3 (playing) for as long
' as the file would play at 128 kbit/s (its length in bytes / 16,000 seconds), and 1 (stopped) otherwise.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private urlValue As String = ""
        Private playEnd As DateTime = DateTime.MinValue

        Public Property OcxState As AxHost.State

        Public Property URL As String
            Get
                Return urlValue
            End Get
            Set(ByVal value As String)
                urlValue = value
                playEnd = DateTime.MinValue
                If File.Exists(value) Then
                    playEnd = DateTime.Now.AddSeconds(New FileInfo(value).Length / 16000)
                    Console.WriteLine("playing " & value)
                End If
            End Set
        End Property

        Public ReadOnly Property playState As Integer
            Get
                Return If(DateTime.Now < playEnd, 3, 1)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
