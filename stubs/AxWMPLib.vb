' Stand-in for Windows Media Player's ActiveX control, a host program that needs Windows and COM.
' It decodes no video: it keeps the URL and a position in seconds that moves on with the clock
' while playing, and paints the open file's name as text.
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control

        Private mURL As String = ""

        Public Sub New()
            BackColor = Color.Black
        End Sub

        Public ReadOnly Property Ctlcontrols As New PlayerControls

        ''' <summary>Setting it opens the file and plays it from the start.</summary>
        Public Property URL As String
            Get
                Return mURL
            End Get
            Set(ByVal value As String)
                mURL = value
                Ctlcontrols.currentPosition = 0
                Ctlcontrols.play()
                Invalidate()
            End Set
        End Property

        ''' <summary>The open file's name without extension; Nothing when no file is open.</summary>
        Public ReadOnly Property currentMedia As Media
            Get
                If mURL = "" Then Return Nothing
                Return New Media With {.name = IO.Path.GetFileNameWithoutExtension(mURL)}
            End Get
        End Property

        Public Sub close()
            mURL = ""
            Ctlcontrols.pause()
            Ctlcontrols.currentPosition = 0
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If currentMedia IsNot Nothing Then
                e.Graphics.DrawString(currentMedia.name, Font, Brushes.White, 4, 4)
            End If
        End Sub
    End Class

    Public Class PlayerControls
        Private ReadOnly mClock As New Diagnostics.Stopwatch
        Private mFrom As Double

        ''' <summary>Seconds from the start of the file.</summary>
        Public Property currentPosition As Double
            Get
                Return mFrom + mClock.Elapsed.TotalSeconds
            End Get
            Set(ByVal value As Double)
                mFrom = value
                If mClock.IsRunning Then mClock.Restart() Else mClock.Reset()
            End Set
        End Property

        ''' <summary>"mm:ss", or "hh:mm:ss" from an hour on.</summary>
        Public ReadOnly Property currentPositionString As String
            Get
                Dim position As TimeSpan = TimeSpan.FromSeconds(Math.Floor(currentPosition))
                Return position.ToString(If(position.TotalHours >= 1, "hh\:mm\:ss", "mm\:ss"))
            End Get
        End Property

        Friend Sub play()
            mClock.Start()
        End Sub

        Public Sub pause()
            mFrom = currentPosition
            mClock.Reset()
        End Sub
    End Class

    Public Class Media
        Public Property name As String
    End Class

End Namespace
