' Stand-in for the Mitov libraries' setting objects: plain values that the forms' designers set.
' They describe a real device's audio, tuner and adjustment options, which the virtual camera has
' no use for, so they are only kept.
Imports System.Drawing
Imports OpenWire.Proxy

Namespace Mitov.SignalLab
    Public Class ThreadingQueue
        Public Property Size As UInteger
    End Class

    Public Class Threading
        Public Property Enabled As Boolean
        Public Property Queue As ThreadingQueue
    End Class
End Namespace

Namespace Mitov.AudioLab
    Public Class DSAudioLatency
    End Class

    Public Class AudioFormatBasic
        Public Property Bits As UInteger
        Public Property Channels As UInteger
        Public Property SampleRate As UInteger
        Public Property InternalData As Vcl.VclBinaryData
    End Class

    Public Class DSSwitches
        Public Property InternalData As Vcl.VclBinaryData
        Public Property LinkRelated As Boolean
    End Class

    Public Class DSAudioCompression
    End Class

    Public Class DSGraph
        Public Property GraphPin As SourcePin
    End Class

    Public Class DSPlaybackPrefill
        Public Property Interval As Integer
    End Class

    Public Class DSPlaybackRate
        Public Property Rate As Double
    End Class
End Namespace

Namespace Mitov.VideoLab
    Public Class DSBooleanAdjustmentProperty
        Public Property Value As Boolean
    End Class

    Public Class DSIntegerAdjustmentProperty
        Public Property Value As Integer
    End Class

    Public Class DSCameraControlProperty
        Public Property Value As Integer
    End Class

    Public Class DSAdjustment
        Public Property BacklightCompensation As DSBooleanAdjustmentProperty
        Public Property Brightness As DSIntegerAdjustmentProperty
        Public Property ColorEnable As DSBooleanAdjustmentProperty
        Public Property Contrast As DSIntegerAdjustmentProperty
        Public Property Gain As DSIntegerAdjustmentProperty
        Public Property Gamma As DSIntegerAdjustmentProperty
        Public Property Hue As DSIntegerAdjustmentProperty
        Public Property Saturation As DSIntegerAdjustmentProperty
        Public Property Sharpness As DSIntegerAdjustmentProperty
        Public Property WhiteBalance As DSIntegerAdjustmentProperty
    End Class

    Public Class DSCameraControl
        Public Property Exposure As DSCameraControlProperty
        Public Property Focus As DSCameraControlProperty
        Public Property Iris As DSCameraControlProperty
        Public Property Pan As DSCameraControlProperty
        Public Property Roll As DSCameraControlProperty
        Public Property Tilt As DSCameraControlProperty
        Public Property Zoom As DSCameraControlProperty
    End Class

    Public Class DSVLAudioCaptureDevice
        Public Property DeviceName As String
        Public Property Latency As AudioLab.DSAudioLatency
    End Class

    Public Class DSAudioPreview
    End Class

    Public Class ClosedCaptions
    End Class

    Public Class CaptureFrameRate
        Public Property Rate As Double = 30
    End Class

    Public Class DSCaptureGraph
        Public Property GraphPin As SourcePin
    End Class

    Public Class DSTVTuner
        Public Property Channel As Integer
        Public Property CountryCode As Integer
        Public Property InputIndex As Integer
        Public Property TuningSpace As Integer
    End Class

    Public Class DSVideoCaptureDevice
        Public Property DeviceName As String
        Public Property InternalData As Vcl.VclBinaryData
    End Class

    Public Class OptionalVideoSize
        Public Property Width As UInteger
        Public Property Height As UInteger
    End Class

    Public Class OutputRegion
        Public Property Left As UShort
        Public Property Top As UShort
        Public Property Width As UShort
        Public Property Height As UShort
    End Class

    Public Class OptionalRectRegion
        Public Property Left As UShort
        Public Property Top As UShort
        Public Property Width As UShort
        Public Property Height As UShort
    End Class

    Public Class DSVideoPreview
        Public Property Enabled As Boolean
        Public Property PreviewPin As SourcePin
    End Class

    Public Class DSVideoCompressionItem
        Public Property Compressor As String
    End Class

    ''' <summary>The logger's encoder choice; the list is the one DShowLib lists for the compressor category.</summary>
    Public Class DSVideoCompression
        Public Property Enabled As Boolean
        Public ReadOnly Property Compressions As New System.Collections.Generic.List(Of DSVideoCompressionItem)

        Public Function GetCompressorList(list As Vcl.Strings) As Boolean
            For Each f In DShowLib.DSUtility.EnumFilters(DShowLib.DSConst.FilterCategoryGUID.CLSID_VideoCompressorCategory)
                list.Add(f.Name)
            Next
            Return list.Count > 0
        End Function
    End Class
End Namespace
