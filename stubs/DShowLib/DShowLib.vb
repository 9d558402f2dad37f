' Stand-in for DShowLib, a DirectShow device-listing library. There is no DirectShow and no camera
' device on this machine, so it lists the virtual camera that the Mitov capture stand-in opens by
' name (its output pins and their formats) and the encoders that the Mitov logger stand-in offers,
' in the same order, so the indices and names that the settings store select the same devices.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Runtime.InteropServices

Public Class DSConst
    Public Class FilterCategoryGUID
        Public Shared ReadOnly CLSID_VideoInputDeviceCategory As New Guid("860BB310-5D01-11D0-BD3B-00A0C911CE86")
        Public Shared ReadOnly CLSID_VideoCompressorCategory As New Guid("33D9A760-90C8-11D0-BD43-00A0C911CE86")
    End Class

    Public Class FormatTypeGUID
        Public Shared ReadOnly FORMAT_VideoInfo As New Guid("05589F80-C356-11CE-BF01-00AA0055595A")
        Public Shared ReadOnly FORMAT_VideoInfo2 As New Guid("F72A76A0-EB0A-11D0-ACE4-0000C0CC16BA")
    End Class

    Public Class MediaTypeGUID
        Public Shared ReadOnly MEDIATYPE_Video As New Guid("73646976-0000-0010-8000-00AA00389B71")
        Public Shared ReadOnly MEDIASUBTYPE_RGB24 As New Guid("E436EB7D-524F-11CE-9F53-0020AF0BA770")
        Public Shared ReadOnly MEDIASUBTYPE_YUY2 As New Guid("32595559-0000-0010-8000-00AA00389B71")
    End Class

    Public Enum PIN_DIRECTION
        PINDIR_INPUT = 0
        PINDIR_OUTPUT = 1
    End Enum
End Class

Public Class DSStructure
    <StructLayout(LayoutKind.Sequential)>
    Public Structure AM_MEDIA_TYPE
        ''' <summary>
        ''' Only four of the fields of DirectShow's AM_MEDIA_TYPE are kept. The sample-size,
        ''' compression, pUnk and cbFormat fields that sit between formatType and the format pointer
        ''' are left out, so this layout does not match the native one.
        ''' </summary>
        Public majorType As Guid
        Public subType As Guid
        Public formatType As Guid
        Public formatPtr As IntPtr
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BITMAPINFOHEADER
        ''' <summary>
        ''' Only the first five fields of the Windows BITMAPINFOHEADER are kept, so the Size that
        ''' GetFormat writes is 16 bytes (three Integers and two Shorts) rather than the native 40.
        ''' </summary>
        Public Size As Integer
        Public Width As Integer
        Public Height As Integer
        Public Planes As Short
        Public BitCount As Short
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure DSVIDEOINFOHEADER
        ''' <summary>
        ''' DirectShow's VIDEOINFOHEADER has the source and target rectangles and the two bit-rate
        ''' fields ahead of AvgTimePerFrame. They are left out here, so this header is shorter than
        ''' the native one.
        ''' </summary>
        Public AvgTimePerFrame As Long
        Public BmiHeader As BITMAPINFOHEADER
    End Structure
End Class

Public Class DSInterface
    Public Interface IBaseFilter
        ReadOnly Property Name As String
    End Interface

    Public Interface IPin
        ReadOnly Property Name As String
    End Interface

    Public Interface IGraphBuilder
        Function RemoveFilter(filter As IBaseFilter) As Integer
    End Interface
End Class

Public Class DSUSelectCameraDialog
    Public Class VIDEOCAPTUREGRAPHINFO
        Public Graph As DSInterface.IGraphBuilder
        Public Filter As DSInterface.IBaseFilter
        Public Pin As DSInterface.IPin
        Public FilterCaption As String = ""
        Public FilterName As String = ""
        Public PinName As String = ""
    End Class
End Class

Public Class DSUtility
    Public Class FILTERINFORMATION
        Public Name As String
        Public Index As Integer
        Public CLSID As String
    End Class

    Public Class PININFORMATION
        Public Name As String
        Public Direction As DSConst.PIN_DIRECTION
    End Class

    Public Class FORMATINFORMATION
        Public MajorType As Guid
        Public SubType As Guid
        Public FormatType As Guid
        Public VideoSize As Size
    End Class

    ''' <summary>The cameras plugged in: one virtual camera (a test may unplug it by clearing the list).</summary>
    Public Shared ReadOnly VirtualCameras As New List(Of String) From {"FenveVik Virtual Camera"}

    ''' <summary>The encoders the virtual logger can use, in list order; an empty CLSID marks one that cannot be used.</summary>
    Public Shared ReadOnly Property VirtualEncoders As String()() = {
        New String() {"Virtual MJPEG Compressor", "{1F7A1C01-0000-4F56-8A01-46454E564B01}"},
        New String() {"Virtual PNG Compressor", "{1F7A1C02-0000-4F56-8A01-46454E564B02}"},
        New String() {"Virtual Legacy Codec", ""}}

    Private Class Filter
        Implements DSInterface.IBaseFilter
        Public Property Name As String Implements DSInterface.IBaseFilter.Name
        Public Pins As New List(Of Pin)
    End Class

    Private Class Pin
        Implements DSInterface.IPin
        Public Property Name As String Implements DSInterface.IPin.Name
        Public Direction As DSConst.PIN_DIRECTION
        Public Formats As New List(Of FORMATINFORMATION)
        Public Current As Integer
    End Class

    Private Class Graph
        Implements DSInterface.IGraphBuilder
        Public Filters As New List(Of DSInterface.IBaseFilter)
        Public Function RemoveFilter(f As DSInterface.IBaseFilter) As Integer Implements DSInterface.IGraphBuilder.RemoveFilter
            Return If(Filters.Remove(f), 0, 1)
        End Function
    End Class

    Private Shared Function Format(subType As Guid, formatType As Guid, w As Integer, h As Integer) As FORMATINFORMATION
        Return New FORMATINFORMATION With {.MajorType = DSConst.MediaTypeGUID.MEDIATYPE_Video, .SubType = subType, .FormatType = formatType, .VideoSize = New Size(w, h)}
    End Function

    Private Shared Function OpenCamera(name As String) As Filter
        Dim f As New Filter With {.Name = name}
        Dim capture As New Pin With {.Name = "Capture", .Direction = DSConst.PIN_DIRECTION.PINDIR_OUTPUT}
        Dim vi As Guid = DSConst.FormatTypeGUID.FORMAT_VideoInfo
        capture.Formats.Add(Format(DSConst.MediaTypeGUID.MEDIASUBTYPE_RGB24, vi, 320, 240))
        capture.Formats.Add(Format(DSConst.MediaTypeGUID.MEDIASUBTYPE_RGB24, vi, 640, 480))
        capture.Formats.Add(Format(DSConst.MediaTypeGUID.MEDIASUBTYPE_YUY2, vi, 1280, 720))
        capture.Formats.Add(Format(DSConst.MediaTypeGUID.MEDIASUBTYPE_YUY2, DSConst.FormatTypeGUID.FORMAT_VideoInfo2, 1280, 720))
        capture.Current = 1
        Dim still As New Pin With {.Name = "Still", .Direction = DSConst.PIN_DIRECTION.PINDIR_OUTPUT}
        still.Formats.Add(Format(DSConst.MediaTypeGUID.MEDIASUBTYPE_RGB24, vi, 640, 480))
        Dim input As New Pin With {.Name = "Analog Video In", .Direction = DSConst.PIN_DIRECTION.PINDIR_INPUT}
        f.Pins.AddRange({capture, still, input})
        Return f
    End Function

    Public Shared Function EnumFilters(category As Guid) As List(Of FILTERINFORMATION)
        Dim list As New List(Of FILTERINFORMATION)
        If category = DSConst.FilterCategoryGUID.CLSID_VideoInputDeviceCategory Then
            For i As Integer = 0 To VirtualCameras.Count - 1
                list.Add(New FILTERINFORMATION With {.Name = VirtualCameras(i), .Index = i, .CLSID = "{860BB310-5D01-11D0-BD3B-00A0C911CE86}"})
            Next
        ElseIf category = DSConst.FilterCategoryGUID.CLSID_VideoCompressorCategory Then
            For i As Integer = 0 To VirtualEncoders.Length - 1
                list.Add(New FILTERINFORMATION With {.Name = VirtualEncoders(i)(0), .Index = i, .CLSID = VirtualEncoders(i)(1)})
            Next
        End If
        Return list
    End Function

    Public Shared Function CreateNewGraph() As DSInterface.IGraphBuilder
        Return New Graph()
    End Function

    Public Shared Sub ReleaseInstance(obj As Object)
        Dim g As Graph = TryCast(obj, Graph)
        If g IsNot Nothing Then g.Filters.Clear()
    End Sub

    Public Shared Function AddFilter(graph As DSInterface.IGraphBuilder, category As Guid, name As String, index As Integer, caption As String) As DSInterface.IBaseFilter
        If Not VirtualCameras.Contains(name) Then Throw New ArgumentException("No such device: " & name)
        Dim f As Filter = OpenCamera(name)
        DirectCast(graph, Graph).Filters.Add(f)
        Return f
    End Function

    Public Shared Function EnumPins(filter As DSInterface.IBaseFilter) As List(Of PININFORMATION)
        Return DirectCast(filter, Filter).Pins.ConvertAll(Function(p) New PININFORMATION With {.Name = p.Name, .Direction = p.Direction})
    End Function

    Public Shared Function FindPin(filter As DSInterface.IBaseFilter, name As String) As DSInterface.IPin
        Return DirectCast(filter, Filter).Pins.Find(Function(p) p.Name = name)
    End Function

    Public Shared Function EnumFormat(pin As DSInterface.IPin) As List(Of FORMATINFORMATION)
        Return New List(Of FORMATINFORMATION)(DirectCast(pin, Pin).Formats)
    End Function

    ''' <summary>The pin's current format; formatPtr points at its video header.</summary>
    Public Shared Function GetFormat(pin As DSInterface.IPin) As DSStructure.AM_MEDIA_TYPE
        Dim p As Pin = DirectCast(pin, Pin)
        Dim f As FORMATINFORMATION = p.Formats(p.Current)
        Dim vih As New DSStructure.DSVIDEOINFOHEADER
        ' Every format reports the same frame time, 333333 in 100-nanosecond units (about 33.3 ms,
        ' so 30 frames a second).
        vih.AvgTimePerFrame = 333333
        vih.BmiHeader.Size = Marshal.SizeOf(GetType(DSStructure.BITMAPINFOHEADER))
        vih.BmiHeader.Width = f.VideoSize.Width
        vih.BmiHeader.Height = f.VideoSize.Height
        vih.BmiHeader.Planes = 1
        ' Every format also reports 24 bits per pixel, YUY2 ones included, whose DirectShow
        ' headers carry 16.
        vih.BmiHeader.BitCount = 24
        Dim ptr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(vih))
        Marshal.StructureToPtr(vih, ptr, False)
        Return New DSStructure.AM_MEDIA_TYPE With {.majorType = f.MajorType, .subType = f.SubType, .formatType = f.FormatType, .formatPtr = ptr}
    End Function

    Public Shared Function PtrToStructure(Of T)(ptr As IntPtr) As T
        Return CType(Marshal.PtrToStructure(ptr, GetType(T)), T)
    End Function

    Public Shared Function GetMediaTypeName(guid As String) As String
        Select Case New Guid(guid)
            Case DSConst.MediaTypeGUID.MEDIASUBTYPE_RGB24 : Return "RGB24"
            Case DSConst.MediaTypeGUID.MEDIASUBTYPE_YUY2 : Return "YUY2"
            Case DSConst.MediaTypeGUID.MEDIATYPE_Video : Return "Video"
        End Select
        Return guid
    End Function

    Public Shared Function CompGUIDString(guid As String, other As Guid) As Boolean
        Return New Guid(guid) = other
    End Function
End Class
