' Wraps a DirectShow capture graph built through DShowLib: it lists video input devices, adds the
' chosen device's filter to the graph, lists that filter's output pins, then lists a pin's formats
' and finds the one matching the pin's current format. The calls build on each other.
' GetDeviceList creates the graph and fills mDevList. GetPinList indexes mDevList, GetFormatList
' indexes mPinList, and SetSize indexes formats taken again from the selected pin. All state lives
' in gGrpInfo and the lists. ClearFilter and ClearPin undo the filter and pin steps.
Imports DShowLib
Imports System
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Collections.Generic

Public Class Capture1
    ' ビデオキャプチャのデフォルト名
    Public Const DEFAULTCAMERAFILTERCAPTION As String = "Camera"

    Public gGrpInfo As New DSUSelectCameraDialog.VIDEOCAPTUREGRAPHINFO ' ビデオキャプチャデバイス


    ' グラフ内のフィルタ・ピン・フォーマット 情報
    Public mDevList As New List(Of DSUtility.FILTERINFORMATION)
    Public mPinList As New List(Of DSUtility.PININFORMATION)
    Public mFmtList As New List(Of DSUtility.FORMATINFORMATION)
    Public fltlist As List(Of DSUtility.FILTERINFORMATION)


    Public Filter As DSInterface.IBaseFilter
    Public Pin As DSInterface.IPin

    '表示ビデオのサイズ変更
    Public Function SetSize(ByVal aFormNo As Integer) As Size
        ' The result stays 0x0 when a format number is given but no filter or pin is selected yet.
        Dim lSi As Size
        ' A negative number means no device format is chosen, so a 640x480 fallback is returned.
        If aFormNo < 0 Then ' ビデオキャプチャデバイス未接続
            lSi.Width = 640
            lSi.Height = 480
        Else
            If Not gGrpInfo.Filter Is Nothing Then
                If Not gGrpInfo.Pin Is Nothing Then
                    ' Formats are enumerated again from the current pin, replacing mFmtList, so
                    ' aFormNo must be below that count.
                    mFmtList = DSUtility.EnumFormat(gGrpInfo.Pin)

                    Dim lfInfo As DSUtility.FORMATINFORMATION
                    lfInfo = mFmtList(aFormNo)

                    lSi.Width = lfInfo.VideoSize.Width
                    lSi.Height = lfInfo.VideoSize.Height
                End If
            End If
        End If
        Return lSi
    End Function
    'ADD 2009.07.12------------Start------------Start
    Public Function GetEncoderList() As Integer
        ' Compressor filters go into fltlist, kept apart from the capture device list.
        fltlist = DSUtility.EnumFilters(DSConst.FilterCategoryGUID.CLSID_VideoCompressorCategory)
        Return fltlist.Count
    End Function
    Public Sub close()
        DSUtility.ReleaseInstance(gGrpInfo.Graph)
    End Sub

    'ADD 2009.07.12------------End------------End


    ' ビデオデバイスリストを取得
    Public Function GetDeviceList() As Integer
        ' The old graph, if any, is released before a new graph is created.
        If gGrpInfo.Graph Is Nothing Then
        Else
            ' The old graph is released so that each call starts from an empty graph. Filters
            ' added earlier are dropped with it.
            DSUtility.ReleaseInstance(gGrpInfo.Graph)
        End If
        gGrpInfo.Graph = DSUtility.CreateNewGraph()
        mDevList = DSUtility.EnumFilters(DSConst.FilterCategoryGUID.CLSID_VideoInputDeviceCategory)
        Return mDevList.Count
    End Function



    ' ビデオデバイスリストからフィルタを追加してPinリストを取得
    Public Function GetPinList(ByVal aDevNo As Integer) As Integer
        Dim lCnt As Integer
        ' The default caption is used only when no caption has been set.
        If gGrpInfo.FilterCaption = "" Then
            gGrpInfo.FilterCaption = DEFAULTCAMERAFILTERCAPTION
        End If
        ' キャプチャデバイスオブジェクトを作成する
        gGrpInfo.Filter = DSUtility.AddFilter(gGrpInfo.Graph, DSConst.FilterCategoryGUID.CLSID_VideoInputDeviceCategory, mDevList(aDevNo).Name, mDevList(aDevNo).Index, gGrpInfo.FilterCaption)
        gGrpInfo.FilterName = mDevList(aDevNo).Name

        Filter = gGrpInfo.Filter
        'ピンオブジェクトの作成

        mPinList = DSUtility.EnumPins(gGrpInfo.Filter)
        'ピンの検索
        For cnt As Integer = mPinList.Count - 1 To 0 Step -1
            If mPinList(cnt).Direction <> DSConst.PIN_DIRECTION.PINDIR_OUTPUT Then    'input ピンならば
                mPinList.RemoveAt(cnt)
            End If
        Next

        lCnt = mPinList.Count

        Return lCnt
    End Function

    ' ビデオデバイスのフォーマットを取得
    Public Function GetFormatList(ByVal aPinNo As Integer, ByRef aFormNo As Integer) As Integer
        Dim lCnt As Integer
        Dim lFmt As Integer
        ' キャプチャに使用するデータフォーマットを設定する

        gGrpInfo.Pin = DSUtility.FindPin(gGrpInfo.Filter, mPinList.Item(aPinNo).Name)
        gGrpInfo.PinName = mPinList.Item(aPinNo).Name
        Pin = gGrpInfo.Pin
        ' This is the pin's current media type. Its format block is read below as a video info
        ' header to get the frame size.
        Dim lmtInfo As DSStructure.AM_MEDIA_TYPE = DSUtility.GetFormat(gGrpInfo.Pin)
        Dim vinfo As DSStructure.DSVIDEOINFOHEADER

        vinfo = DSUtility.PtrToStructure(Of DSStructure.DSVIDEOINFOHEADER)(lmtInfo.formatPtr)

        ' ピン情報取得

        mFmtList = DSUtility.EnumFormat(gGrpInfo.Pin)

        ' フォーマット一覧から選択されたフォーマット
        For lFmt = 0 To mFmtList.Count - 1
            Dim lfInfo As DSUtility.FORMATINFORMATION = mFmtList(lFmt)

            ' A format matches when its major type, subtype, format type and frame size are all
            ' equal. The loop does not stop, so the last match wins. With no match, aFormNo keeps
            ' the caller's value.
            If lfInfo.MajorType.Equals(lmtInfo.majorType) AndAlso lfInfo.SubType.Equals(lmtInfo.subType) AndAlso lfInfo.FormatType.Equals(lmtInfo.formatType) AndAlso _
              (lfInfo.VideoSize.Width = vinfo.BmiHeader.Width And lfInfo.VideoSize.Height = vinfo.BmiHeader.Height) Then
                aFormNo = lFmt
            End If
        Next

        lCnt = mFmtList.Count
        Return lCnt
    End Function

    Public Function GetMediaTypeName(ByVal aStr As String) As String
        Return DSUtility.GetMediaTypeName(aStr)
    End Function

    Public Function IsVideoInfoFormat(ByVal aStr As String) As Boolean
        Return DSUtility.CompGUIDString(aStr, DSConst.FormatTypeGUID.FORMAT_VideoInfo)
    End Function

    Public Sub ClearFilter()
        If Not gGrpInfo.Filter Is Nothing Then
            ' The filter is removed from the graph before its reference is dropped.
            gGrpInfo.Graph.RemoveFilter(gGrpInfo.Filter)
        End If

        gGrpInfo.Filter = Nothing

        ' The pin belongs to the removed filter, so the pin and its format list are cleared too.
        ClearPin()
        mPinList.Clear()
    End Sub

    Public Sub ClearPin()
        gGrpInfo.Pin = Nothing

        mFmtList.Clear()
    End Sub
End Class
