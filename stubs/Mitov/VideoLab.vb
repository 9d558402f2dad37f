' Stand-in for the Mitov VideoLab components, a camera and video library that needs DirectShow and
' a camera device. There is none here, so DSCapture is a virtual camera: while enabled it makes
' frames (a moving test pattern with the time) for the device names that DShowLib lists. The other
' parts pass frames on through their pins: the preview dock shows them, Resize resizes them,
' Snapshot passes the latest one on when asked, GenericFilter raises ProcessData, DSVideoLogger
' writes them to an AVI file (Motion-JPEG, or PNG frames for the PNG compressor) and DSVideoPlayer
' plays such a file back.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Windows.Forms
Imports OpenWire.Proxy

Namespace Mitov.VideoLab

    Public Class VideoBuffer
        Private ReadOnly mFrame As Bitmap

        Friend Sub New(frame As Bitmap)
            mFrame = frame
        End Sub

        Public Function ToBitmap() As Bitmap
            Return New Bitmap(mFrame)
        End Function
    End Class

    Public Class ProcessVideoNotifyArgs
        Inherits EventArgs
        Public ReadOnly Property InBuffer As VideoBuffer

        Friend Sub New(buffer As VideoBuffer)
            InBuffer = buffer
        End Sub
    End Class

    ''' <summary>What every component has: a container, an enable switch and BeginInit/EndInit.</summary>
    Public MustInherit Class VideoComponent
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Private mOn As Boolean = True

        Public Overridable Property Enabled As Boolean
            Get
                Return mOn
            End Get
            Set(value As Boolean)
                mOn = value
            End Set
        End Property
        Public Property EnablePin As Pin
        Public Property Threading As SignalLab.Threading

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    ''' <summary>A component that takes frames at its input pin and hands each to Receive.</summary>
    Public MustInherit Class FrameSink
        Inherits VideoComponent

        Private mInput As SinkPin

        Public Sub New(container As IContainer)
            MyBase.New(container)
            InputPin = New SinkPin
        End Sub

        Public Property InputPin As SinkPin
            Get
                Return mInput
            End Get
            Set(value As SinkPin)
                mInput = value
                If value IsNot Nothing Then value.Receiver = AddressOf Receive
            End Set
        End Property

        Protected MustOverride Sub Receive(frame As Bitmap)
    End Class

    Public Class DSCapture
        Inherits VideoComponent

        ''' <summary>
        ''' The test frames come from a Windows Forms timer, so every pin and event downstream runs
        ''' on the UI thread in this stub, whereas a DirectShow capture graph delivers samples on
        ''' its own streaming threads.
        ''' </summary>
        Private WithEvents mTimer As New Timer()
        Private mCount As Integer

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Adjustment As DSAdjustment
        Public Property AudioCaptureDevice As DSVLAudioCaptureDevice
        Public Property AudioFormat As AudioLab.AudioFormatBasic
        Public Property AudioOutputPin As SourcePin
        Public Property AudioPreview As DSAudioPreview
        Public Property AudioSources As AudioLab.DSSwitches
        Public Property CameraControl As DSCameraControl
        Public Property CaptionOutputPin As SourcePin
        Public Property ClosedCaptions As ClosedCaptions
        Public Property FrameRate As New CaptureFrameRate
        Public Property Graph As DSCaptureGraph
        Public Property OutputPin As New SourcePin
        Public Property TVTuner As DSTVTuner
        Public Property VideoCaptureDevice As New DSVideoCaptureDevice
        Public Property VideoPreview As New DSVideoPreview With {.PreviewPin = New SourcePin}
        Public Property VideoSize As New OptionalVideoSize With {.Width = 640, .Height = 480}
        Public Property VideoSources As AudioLab.DSSwitches

        ''' <summary>While enabled, a listed device makes frames at the frame rate.</summary>
        Public Overrides Property Enabled As Boolean
            Get
                Return mTimer.Enabled
            End Get
            Set(value As Boolean)
                If value AndAlso Not DShowLib.DSUtility.VirtualCameras.Contains(VideoCaptureDevice.DeviceName) Then value = False
                mTimer.Interval = Math.Max(1, CInt(1000 / If(FrameRate.Rate > 0, FrameRate.Rate, 30)))
                mTimer.Enabled = value
            End Set
        End Property

        Public Sub Close(wait As Boolean)
            mTimer.Enabled = False
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
            Dim w As Integer = If(VideoSize.Width > 0, CInt(VideoSize.Width), 640)
            Dim h As Integer = If(VideoSize.Height > 0, CInt(VideoSize.Height), 480)
            Using frame As New Bitmap(w, h, PixelFormat.Format24bppRgb)
                Using g As Graphics = Graphics.FromImage(frame)
                    g.Clear(Color.FromArgb(40, 60, 90))
                    Dim x As Integer = (mCount * 4) Mod w
                    g.FillEllipse(Brushes.Orange, x, h \ 3, h \ 3, h \ 3)
                    g.DrawString(VideoCaptureDevice.DeviceName & "  " & Now.ToString("HH:mm:ss.f") & "  #" & mCount, SystemFonts.DefaultFont, Brushes.White, 4, 4)
                End Using
                mCount += 1
                OutputPin.Send(frame)
                If VideoPreview.Enabled AndAlso VideoPreview.PreviewPin IsNot Nothing Then VideoPreview.PreviewPin.Send(frame)
            End Using
        End Sub
    End Class

    ''' <summary>Shows the latest frame that reaches its preview pin.</summary>
    Public Class DSVideoPreviewDock
        Inherits Control
        Implements ISupportInitialize

        Private mFrame As Bitmap
        Private mPin As SinkPin

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
            PreviewPin = New SinkPin
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Property InternalData As Vcl.VclBinaryData
        Public Property Stretch As Boolean

        Public Property PreviewPin As SinkPin
            Get
                Return mPin
            End Get
            Set(value As SinkPin)
                mPin = value
                If value IsNot Nothing Then value.Receiver = AddressOf ShowFrame
            End Set
        End Property

        Private Sub ShowFrame(frame As Bitmap)
            Dim old As Bitmap = mFrame
            mFrame = New Bitmap(frame)
            If old IsNot Nothing Then old.Dispose()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mFrame Is Nothing Then Return
            If Stretch Then
                e.Graphics.DrawImage(mFrame, ClientRectangle)
            Else
                e.Graphics.DrawImage(mFrame, 0, 0)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Keeps the latest frame and passes it on when TakeSnapshot is called.</summary>
    Public Class Snapshot
        Inherits FrameSink

        Private mLast As Bitmap

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property OutputPin As New SourcePin
        Public Property SnapshotPin As SinkPin

        Protected Overrides Sub Receive(frame As Bitmap)
            If mLast IsNot Nothing Then mLast.Dispose()
            mLast = New Bitmap(frame)
        End Sub

        Public Function TakeSnapshot() As Boolean
            If mLast Is Nothing OrElse Not Enabled Then Return False
            OutputPin.Send(mLast)
            Return True
        End Function
    End Class

    ''' <summary>Raises ProcessData for each frame, then passes the frame on.</summary>
    Public Class GenericFilter
        Inherits FrameSink

        Public Event ProcessData(Sender As Object, Args As ProcessVideoNotifyArgs)

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property OutputPin As New SourcePin

        Protected Overrides Sub Receive(frame As Bitmap)
            If Not Enabled Then Return
            RaiseEvent ProcessData(Me, New ProcessVideoNotifyArgs(New VideoBuffer(frame)))
            OutputPin.Send(frame)
        End Sub
    End Class

    ''' <summary>Resizes each frame to Width x Height while enabled.</summary>
    Public Class Resize
        Inherits FrameSink

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property BackgroundColor As Color
        Public Property Width As UInteger = 320
        Public Property Height As UInteger = 240
        Public Property OutputPin As New SourcePin
        Public Property OutputRegion As OutputRegion
        Public Property WorkArea As OptionalRectRegion

        Protected Overrides Sub Receive(frame As Bitmap)
            If Not Enabled OrElse Width = 0 OrElse Height = 0 Then
                OutputPin.Send(frame)
                Return
            End If
            Using sized As New Bitmap(frame, CInt(Width), CInt(Height))
                OutputPin.Send(sized)
            End Using
        End Sub
    End Class
End Namespace
