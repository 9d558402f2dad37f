' Part of the Mitov VideoLab stand-in: the video logger and player, which write and read AVI files
' (RIFF, one video stream, each frame a JPEG or PNG image, with an idx1 index).
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports OpenWire.Proxy

Namespace Mitov.VideoLab

    ''' <summary>Writes the frames it receives to FileName while enabled.</summary>
    Public Class DSVideoLogger
        Inherits FrameSink

        Private mEnabled As Boolean
        Private mFile As BinaryWriter
        Private mIndex As New List(Of Integer())
        Private mMoviStart As Long
        Private mFirst, mLast As DateTime
        Private mWidth, mHeight As Integer

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property FileName As String = ""
        ''' <summary>
        ''' The audio, text and graph members are held but never used, so only a video stream is
        ''' written, whereas the real logger can also record an audio stream through DirectShow.
        ''' </summary>
        Public Property AudioCompression As AudioLab.DSAudioCompression
        Public Property AudioInputPin As SinkPin
        Public Property FileNamePin As SinkPin
        Public Property Graph As AudioLab.DSGraph
        Public Property TextInputPin As SinkPin
        Public Property VideoCompression As New DSVideoCompression

        Public Overrides Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                If Not value Then Finish()
            End Set
        End Property

        Public Sub Close()
            mEnabled = False
            Finish()
        End Sub

        Private ReadOnly Property UsesPng As Boolean
            Get
                ' Only the PNG case is told apart: every other compressor choice gives Motion-JPEG
                ' frames in this stub, while the real logger encodes with whichever DirectShow
                ' compressor is chosen.
                Return VideoCompression.Enabled AndAlso VideoCompression.Compressions.Count > 0 AndAlso
                    VideoCompression.Compressions(VideoCompression.Compressions.Count - 1).Compressor.Contains("PNG")
            End Get
        End Property

        Private Sub Chunk(id As String, size As Integer)
            mFile.Write(Encoding.ASCII.GetBytes(id))
            mFile.Write(size)
        End Sub

        Protected Overrides Sub Receive(frame As Bitmap)
            If Not mEnabled OrElse String.IsNullOrEmpty(FileName) Then Return
            If mFile Is Nothing Then Start(frame)
            Dim data As Byte()
            Using ms As New MemoryStream()
                frame.Save(ms, If(UsesPng, ImageFormat.Png, ImageFormat.Jpeg))
                data = ms.ToArray()
            End Using
            mIndex.Add({CInt(mFile.BaseStream.Position - mMoviStart), data.Length})
            Chunk("00dc", data.Length)
            mFile.Write(data)
            If data.Length Mod 2 = 1 Then mFile.Write(CByte(0))
            mLast = Now
        End Sub

        ''' <summary>Writes the headers; the counts and sizes are filled in by Finish.</summary>
        Private Sub Start(frame As Bitmap)
            mFile = New BinaryWriter(New FileStream(FileName, FileMode.Create))
            mIndex.Clear()
            mWidth = frame.Width
            mHeight = frame.Height
            mFirst = Now
            mLast = mFirst
            Dim fourcc As String = If(UsesPng, "MPNG", "MJPG")
            Chunk("RIFF", 0) : mFile.Write(Encoding.ASCII.GetBytes("AVI "))
            Chunk("LIST", 4 + 8 + 56 + 12 + 8 + 56 + 8 + 40) : mFile.Write(Encoding.ASCII.GetBytes("hdrl"))
            Chunk("avih", 56)
            For Each v As Integer In {33333, 0, 0, &H10, 0, 0, 1, 0, mWidth, mHeight, 0, 0, 0, 0}
                mFile.Write(v)
            Next
            Chunk("LIST", 4 + 8 + 56 + 8 + 40) : mFile.Write(Encoding.ASCII.GetBytes("strl"))
            Chunk("strh", 56)
            mFile.Write(Encoding.ASCII.GetBytes("vids")) : mFile.Write(Encoding.ASCII.GetBytes(fourcc))
            For Each v As Integer In {0, 0, 0, 33333, 1000000, 0, 0, 0, -1, 0}
                mFile.Write(v)
            Next
            mFile.Write(CShort(0)) : mFile.Write(CShort(0)) : mFile.Write(CShort(mWidth)) : mFile.Write(CShort(mHeight))
            Chunk("strf", 40)
            mFile.Write(40) : mFile.Write(mWidth) : mFile.Write(mHeight) : mFile.Write(CShort(1)) : mFile.Write(CShort(24))
            mFile.Write(Encoding.ASCII.GetBytes(fourcc))
            For Each v As Integer In {mWidth * mHeight * 3, 0, 0, 0, 0}
                mFile.Write(v)
            Next
            Chunk("LIST", 0)
            mMoviStart = mFile.BaseStream.Position
            mFile.Write(Encoding.ASCII.GetBytes("movi"))
        End Sub

        Private Sub Finish()
            If mFile Is Nothing Then Return
            Dim moviEnd As Long = mFile.BaseStream.Position
            Chunk("idx1", mIndex.Count * 16)
            For Each e As Integer() In mIndex
                mFile.Write(Encoding.ASCII.GetBytes("00dc")) : mFile.Write(&H10) : mFile.Write(e(0)) : mFile.Write(e(1))
            Next
            Dim total As Long = mFile.BaseStream.Position
            Dim usPerFrame As Integer = 33333
            If mIndex.Count > 1 Then usPerFrame = Math.Max(1, CInt((mLast - mFirst).TotalMilliseconds * 1000 / (mIndex.Count - 1)))
            Dim patch = Sub(pos As Long, v As Integer)
                            mFile.Seek(CInt(pos), SeekOrigin.Begin)
                            mFile.Write(v)
                        End Sub
            patch(4, CInt(total - 8))
            patch(32, usPerFrame)
            patch(48, mIndex.Count)
            patch(12 + 8 + 4 + 8 + 56 + 12 + 8 + 20, usPerFrame)
            patch(12 + 8 + 4 + 8 + 56 + 12 + 8 + 32, mIndex.Count)
            patch(mMoviStart - 4, CInt(moviEnd - mMoviStart))
            mFile.Close()
            mFile = Nothing
        End Sub
    End Class

    ''' <summary>Plays back a file written by DSVideoLogger, frame by frame at its frame rate.</summary>
    Public Class DSVideoPlayer
        Inherits VideoComponent

        ''' <summary>
        ''' Frames go out from a Windows Forms timer, so they arrive on the UI thread at
        ''' whole-millisecond intervals, and the audio, clock, rate and progress members are not
        ''' used; DirectShow playback instead delivers samples on its own streaming threads.
        ''' </summary>
        Private WithEvents mTimer As New Timer()
        Private mFrames As New List(Of Byte())
        Private mUsPerFrame As Integer = 33333
        Private mCurrent As Integer

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property FileName As String = ""
        Public Property [Loop] As Boolean
        Public Property AudioOutputPin As SourcePin
        Public Property AudioPreview As DSAudioPreview
        Public Property ClockPin As SinkPin
        Public Property FileNamePin As SinkPin
        Public Property Graph As AudioLab.DSGraph
        Public Property OutputPin As New SourcePin
        Public Property PausePin As StatePin
        Public Property PlaybackPrefill As AudioLab.DSPlaybackPrefill
        Public Property PlaybackRate As AudioLab.DSPlaybackRate
        Public Property ProgressPin As StatePin
        Public Property RawAudioOutputPin As SourcePin
        Public Property RawOutputPin As SourcePin
        Public Property TextOutputPin As SourcePin
        Public Property VideoPreview As New DSVideoPreview With {.PreviewPin = New SourcePin}
        Public ReadOnly Property Opened As Boolean
        Public ReadOnly Property Paused As Boolean

        Public ReadOnly Property FramesCount As Long
            Get
                Return mFrames.Count
            End Get
        End Property

        Public Property CurrentFrame As Long
            Get
                Return mCurrent
            End Get
            Set(value As Long)
                mCurrent = CInt(Math.Max(0, Math.Min(value, mFrames.Count - 1)))
                ShowFrame()
            End Set
        End Property

        ''' <summary>The time of the current frame, in 100 ns units.</summary>
        Public ReadOnly Property CurrentTime As Long
            Get
                Return CLng(mCurrent) * mUsPerFrame * 10
            End Get
        End Property

        ''' <summary>Reads the frame rate and the frames of the file's video stream.</summary>
        Public Function Open() As Boolean
            Close()
            Try
                Dim data As Byte() = File.ReadAllBytes(FileName)
                If Encoding.ASCII.GetString(data, 0, 4) <> "RIFF" OrElse Encoding.ASCII.GetString(data, 8, 4) <> "AVI " Then Return False
                ReadList(data, 12, data.Length)
            Catch ex As IOException
                Return False
            End Try
            _Opened = mFrames.Count > 0
            Return _Opened
        End Function

        Private Sub ReadList(data As Byte(), start As Integer, finish As Integer)
            Dim p As Integer = start
            While p + 8 <= finish
                Dim id As String = Encoding.ASCII.GetString(data, p, 4)
                Dim size As Integer = BitConverter.ToInt32(data, p + 4)
                If id = "LIST" Then
                    ReadList(data, p + 12, Math.Min(p + 8 + size, finish))
                ElseIf id = "avih" Then
                    mUsPerFrame = Math.Max(1, BitConverter.ToInt32(data, p + 8))
                ElseIf id.EndsWith("dc") OrElse id.EndsWith("db") Then
                    Dim frame(size - 1) As Byte
                    Buffer.BlockCopy(data, p + 8, frame, 0, size)
                    mFrames.Add(frame)
                End If
                p += 8 + size + (size And 1)
            End While
        End Sub

        Public Sub Start()
            If Not _Opened Then Return
            mTimer.Interval = Math.Max(1, mUsPerFrame \ 1000)
            _Paused = False
            mTimer.Enabled = True
        End Sub

        Public Sub [Stop]()
            mTimer.Enabled = False
        End Sub

        Public Sub Pause()
            _Paused = True
            mTimer.Enabled = False
        End Sub

        Public Sub [Resume]()
            _Paused = False
            mTimer.Enabled = _Opened
        End Sub

        Public Sub Close()
            mTimer.Enabled = False
            mFrames.Clear()
            mCurrent = 0
            _Opened = False
        End Sub

        Private Sub ShowFrame()
            If mCurrent >= mFrames.Count Then Return
            Using ms As New MemoryStream(mFrames(mCurrent)), frame As New Bitmap(ms)
                OutputPin.Send(frame)
                If VideoPreview.Enabled AndAlso VideoPreview.PreviewPin IsNot Nothing Then VideoPreview.PreviewPin.Send(frame)
            End Using
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
            ShowFrame()
            If mCurrent + 1 < mFrames.Count Then
                mCurrent += 1
            ElseIf [Loop] Then
                mCurrent = 0
            Else
                mTimer.Enabled = False
            End If
        End Sub
    End Class
End Namespace
