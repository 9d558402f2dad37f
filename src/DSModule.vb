' Reports whether any video input device is enumerated. Any exception during enumeration counts as
' no camera.
Imports System.Windows.Forms

Module DSModule
    Function IsCameraOnPC() As Boolean
        Try
            Dim devices = DShowLib.DSUtility.EnumFilters(DShowLib.DSConst.FilterCategoryGUID.CLSID_VideoInputDeviceCategory)
            If devices.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
