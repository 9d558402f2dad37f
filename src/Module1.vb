' Holds the program's shared state and helpers: the settings record, the current patient and test
' record, one ADODB connection with three recordsets, text and score lookup tables, and small
' functions that turn a selected index into a score. Torveno_INI.FileName must be set before
' LoadIniFile or SaveIniFile is called, since both read and write the General section of that file
' with the same key names. LoadIniFile reads every setting first and then switches the UI culture
' by the stored language. After that it fills the label arrays from resources, sizes the
' CurrentData arrays and fills the Torveno_norm table, so it must run before any of these are
' read.
Imports System.Runtime.InteropServices

Module Module1
    Public Score_On_Gragh() As O_Score
    Public Score_On_Gragh_buff() As O_Score
    Public Torveno_INI As Ini_Info
    Public Updated As Boolean
    Public Pat_Updated As Boolean
    Public P_Updated As Boolean
    Public New_OR_Edit As Boolean
    Public New_OR_Edit_Patient As String
    Public COMP_Report As Boolean

    <DllImport("KERNEL32.DLL", EntryPoint:="WritePrivateProfileString")>
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String,
                                              ByVal lpString As String, ByVal lpFileName As String) As Integer
    End Function

    <DllImport("KERNEL32.DLL", EntryPoint:="GetPrivateProfileString", CharSet:=CharSet.Auto)>
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String,
                                            ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder,
                                            ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    End Function

    <DllImport("KERNEL32.DLL", EntryPoint:="GetPrivateProfileInt", CharSet:=CharSet.Auto)>
    Public Function GetPrivateProfileInt(ByVal lpAppName As String, ByVal lpKeyName As String,
                                         ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    End Function

    ''' <summary>
    ''' Torveno_INI.FileName must be set before this call. Every key is written to the General
    ''' section, one call per key.
    ''' </summary>
    Public Sub SaveIniFile()

        Dim SectionName As String
        Dim KeyName As String
        Dim KeyValue As String

        SectionName = "General"
        KeyName = "FacilityName"
        KeyValue = Torveno_INI.INI_Facility
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "DBName"
        KeyValue = Torveno_INI.INI_DBName
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "Language"
        KeyValue = Torveno_INI.INI_Language
        ' INI_Language is an Integer, so it is written as its decimal text; LoadIniFile reads it
        ' back with GetPrivateProfileInt rather than as a string.
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)

        KeyName = "UseCamera"
        Dim UseCamera As Integer
        If Torveno_INI.INI_Camera Then
            UseCamera = 1
        Else
            UseCamera = 0
        End If
        ' The 1 or 0 is passed to a String parameter and becomes the text "1" or "0"; LoadIniFile
        ' reads it with GetPrivateProfileInt and CBool, so any nonzero number there loads as True.
        WritePrivateProfileString(SectionName, KeyName, UseCamera, Torveno_INI.FileName)

        KeyName = "Device"
        KeyValue = Torveno_INI.INI_Device
        ' Device, Output, Format and Encorder are Integers written as text and read back as
        ' numbers, while the four matching *Str keys hold separate text values.
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "Output"
        KeyValue = Torveno_INI.INI_Output
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "Format"
        KeyValue = Torveno_INI.INI_Format
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "Encorder"
        KeyValue = Torveno_INI.INI_Encorder
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "DeviceStr"
        KeyValue = Torveno_INI.INI_Device_Str
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)

        KeyName = "OutputStr"
        KeyValue = Torveno_INI.INI_Output_Str
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "FormatStr"
        KeyValue = Torveno_INI.INI_Format_Str
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "EncorderStr"
        KeyValue = Torveno_INI.INI_Encorder_Str
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)

        KeyName = "DataPath"
        KeyValue = Torveno_INI.INI_DataPath
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)

        KeyName = "Pic_Height"
        KeyValue = Torveno_INI.INI_PIC_SIZE.Height
        ' Height and Width are written as decimal text; when either key is missing, LoadIniFile
        ' falls back to 480 and 640.
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)
        KeyName = "Pic_Width"
        KeyValue = Torveno_INI.INI_PIC_SIZE.Width
        WritePrivateProfileString(SectionName, KeyName, KeyValue, Torveno_INI.FileName)

    End Sub
    Public Sub LoadIniFile()
        Dim Section As String
        Dim Key As String
        Dim MyBuffer As New System.Text.StringBuilder
        ' Capacity is passed as nSize, so the API never writes more than the builder can hold and
        ' cuts longer values to fit; the one builder is reused, and each read replaces what the
        ' one before it left.
        MyBuffer.Capacity = 1024
        Section = "General"
        Key = "FacilityName"
        ' A missing FacilityName or DBName key yields the literal text "Default", not an empty
        ' value.
        GetPrivateProfileString(Section, Key, "Default", MyBuffer,
                                MyBuffer.Capacity, Torveno_INI.FileName)
        Torveno_INI.INI_Facility = MyBuffer.ToString
        Key = "DBName"
        GetPrivateProfileString(Section, Key, "Default", MyBuffer,
                                MyBuffer.Capacity, Torveno_INI.FileName)
        Torveno_INI.INI_DBName = MyBuffer.ToString
        ' GetPrivateProfileInt returns the given default, 0 here, when the key is missing;
        ' UseCamera, Device, Output, Format and Encorder fall back the same way.
        Torveno_INI.INI_Language = GetPrivateProfileInt(Section, "Language", 0,
                                                Torveno_INI.FileName)
        Torveno_INI.INI_Camera = CBool(GetPrivateProfileInt(Section, "UseCamera", 0,
                                               Torveno_INI.FileName))
        Torveno_INI.INI_Device = GetPrivateProfileInt(Section, "Device", 0,
                                               Torveno_INI.FileName)
        Torveno_INI.INI_Output = GetPrivateProfileInt(Section, "Output", 0,
                                                Torveno_INI.FileName)
        Torveno_INI.INI_Format = GetPrivateProfileInt(Section, "Format", 0,
                                                Torveno_INI.FileName)
        Torveno_INI.INI_Encorder = GetPrivateProfileInt(Section, "Encorder", 0,
                                               Torveno_INI.FileName)

        ' The four *Str keys default to an empty value when absent, unlike FacilityName and
        ' DBName.
        Key = "DeviceStr"
        GetPrivateProfileString(Section, Key, "", MyBuffer,
                                MyBuffer.Capacity, Torveno_INI.FileName)
        Torveno_INI.INI_Device_Str = MyBuffer.ToString
        Key = "OutputStr"
        GetPrivateProfileString(Section, Key, "", MyBuffer,
                                MyBuffer.Capacity, Torveno_INI.FileName)
        Torveno_INI.INI_Output_Str = MyBuffer.ToString
        Key = "FormatStr"
        GetPrivateProfileString(Section, Key, "", MyBuffer,
                                MyBuffer.Capacity, Torveno_INI.FileName)
        Torveno_INI.INI_Format_Str = MyBuffer.ToString
        Key = "EncorderStr"
        GetPrivateProfileString(Section, Key, "", MyBuffer,
                                MyBuffer.Capacity, Torveno_INI.FileName)
        Torveno_INI.INI_Encorder_Str = MyBuffer.ToString


        Torveno_INI.INI_PIC_SIZE.Height = GetPrivateProfileInt(Section, "Pic_Height", 480,
                                                       Torveno_INI.FileName)
        Torveno_INI.INI_PIC_SIZE.Width = GetPrivateProfileInt(Section, "Pic_Width", 640,
                                                 Torveno_INI.FileName)
        Key = "DataPath"
        ' Without a DataPath key the path falls back to a fixed folder on the C drive.
        GetPrivateProfileString(Section, Key, "C:\LanvaVan_Data\Torveno_Data", MyBuffer,
                                MyBuffer.Capacity, Torveno_INI.FileName)
        Torveno_INI.INI_DataPath = MyBuffer.ToString

        ' Language 0 sets the invariant culture, so the neutral resources are used, and 1 selects
        ' English; any other number leaves the current UI culture unchanged.
        Select Case Torveno_INI.INI_Language

            Case 0
                My.Application.ChangeUICulture("")
            Case 1
                My.Application.ChangeUICulture("en")
        End Select

        ' These reads come after the culture switch, so My.Resources returns the strings for the
        ' chosen language; read before it, they would keep the previous language.
        Gender_Str(0) = My.Resources.Gender0
        Gender_Str(1) = My.Resources.Gender1
        Gender_Str(2) = My.Resources.Gender2
        Hand_STR(0) = My.Resources.Hand0
        Hand_STR(1) = My.Resources.Hand1
        Hand_STR(2) = My.Resources.Hand2
        Hand_STR(3) = My.Resources.Hand3

        Side_Str(0) = My.Resources.Side0
        Side_Str(1) = My.Resources.Side1
        Side_Str(2) = My.Resources.Side2

        SEMES_STR(0) = My.Resources.SEMES0
        SEMES_STR(1) = My.Resources.SEMES1
        SEMES_STR(2) = My.Resources.SEMES2
        SEMES_STR(3) = My.Resources.SEMES3
        SEMES_STR(4) = My.Resources.SEMES4
        SEMES_STR(5) = My.Resources.SEMES5

        S2PD_STR(0) = My.Resources.S2PD0
        S2PD_STR(1) = My.Resources.S2PD1
        S2PD_STR(2) = My.Resources.S2PD2
        S2PD_STR(3) = My.Resources.S2PD3

        ITAMI_STR(3) = My.Resources.ITAMI3
        ITAMI_STR(2) = My.Resources.ITAMI2
        ITAMI_STR(1) = My.Resources.ITAMI1
        ITAMI_STR(0) = My.Resources.ITAMI0

        ' The table counts down: index 0 scores 3 and index 3 scores 0, while index 4, which
        ' CheckField_ITAMI returns for -1, also scores 0.
        ITAMI_Score(0) = 3
        ITAMI_Score(1) = 2
        ITAMI_Score(2) = 1
        ITAMI_Score(3) = 0
        ITAMI_Score(4) = 0

        ' ReDim Preserve keeps any values already stored and creates the array if it is Nothing;
        ' each bound is the upper index, so C_Semes(6) has 7 slots, 0 to 6.
        ReDim Preserve CurrentData.C_Semes(6)
        ReDim Preserve CurrentData.C_S2pd(2)
        ReDim Preserve CurrentData.C_STI(18)
        ReDim Preserve CurrentData.C_STI2(18)
        ReDim Preserve CurrentData.C_Solo(3)
        ReDim Preserve CurrentData.U_MMT(4)
        ReDim Preserve CurrentData.U_Jamar(6)
        ReDim Preserve CurrentData.P_Itami(2)



        ''設定項目

        Torveno_norm(0).Week = 3
        ' Rows 0 to 6 get Week values rising from 3 to 60, with MIN ≤ MID ≤ MAX in each row; rows
        ' 4 and 5 share the same bounds, and rows 7 to 10 keep their zero defaults.
        Torveno_norm(0).MIN = 0.95
        Torveno_norm(0).MID = 1.26
        Torveno_norm(0).MAX = 1.7

        Torveno_norm(1).Week = 6
        Torveno_norm(1).MIN = 1.1
        Torveno_norm(1).MID = 1.3
        Torveno_norm(1).MAX = 1.87

        Torveno_norm(2).Week = 12
        Torveno_norm(2).MIN = 1.25
        Torveno_norm(2).MID = 1.6
        Torveno_norm(2).MAX = 1.96

        Torveno_norm(3).Week = 24
        Torveno_norm(3).MIN = 1.42
        Torveno_norm(3).MID = 1.7
        Torveno_norm(3).MAX = 2.13

        Torveno_norm(4).Week = 36
        Torveno_norm(4).MIN = 1.55
        Torveno_norm(4).MID = 1.95
        Torveno_norm(4).MAX = 2.26

        Torveno_norm(5).Week = 48
        Torveno_norm(5).MIN = 1.55
        Torveno_norm(5).MID = 1.95
        Torveno_norm(5).MAX = 2.26

        Torveno_norm(6).Week = 60
        Torveno_norm(6).MIN = 1.57
        Torveno_norm(6).MID = 2.2
        Torveno_norm(6).MAX = 2.28


    End Sub
    ''' <summary>
    ''' A DBNull field becomes EMPTYSTR; any other value is converted to String on return, so the
    ''' caller always gets text.
    ''' </summary>
    Public Function CheckNULL(ByRef aValue As Object) As String

        If (IsDBNull(aValue)) Then
            Return EMPTYSTR

        Else
            Return aValue
        End If

    End Function

    ''' <summary>
    ''' Closes a recordset that a failed read or save left open, dropping its pending edits first, so
    ''' the next Open on it works. A closed recordset is left as it is.
    ''' </summary>
    Public Sub ReleaseRecordset(ByVal aRs As ADODB.Recordset)
        If aRs.State <> ADODB.ObjectStateEnum.adStateClosed Then
            If aRs.EditMode <> ADODB.EditModeEnum.adEditNone Then aRs.CancelUpdate()
            aRs.Close()
        End If
    End Sub

    ''****************************************
    Public Function GetOS() As Integer
        ' Maps the version to a code: NT major 5 gives 0, 6.0 gives 0, any other 6.x such as 6.1
        ' gives 1, and anything else, for example major 10 or a non-NT platform, gives -1.
        Dim os As System.OperatingSystem = System.Environment.OSVersion


        If os.Platform = PlatformID.Win32NT Then
            If os.Version.Major = 5 Then

                Return 0
            ElseIf os.Version.Major = 6 Then

                If os.Version.Minor = 0 Then

                    Return 0

                Else

                    Return 1
                End If
            End If
        End If
        Return -1
    End Function



    ''' <summary>
    ''' The array fields are Nothing until LoadIniFile's ReDim Preserve sizes them on CurrentData,
    ''' so writing into them before that call fails.
    ''' </summary>
    Public Structure Data_info
        Public TestID As String
        Public T_Hand As Integer ''検査手番号
        Public T_Side As Integer ''左右番号
        Public T_Dominant As Integer ''検査手　利き手
        Public T_Date As String
        Public T_Person As String ''検査者
        Public C_Semes As Integer() ''SEMES得点　配列
        Public C_S2pd As Integer() ''S2PDチェックシート　配列
        Public C_STI As Boolean() ''STIチェックシート　配列
        Public C_STI2 As Boolean() ''STIチェックシート２　配列
        Public C_Solo As Integer() ''Semesチェックボタン　配列
        Public U_MMT As Integer() ''MMT　配列
        Public U_Jamar As String() '' Jamar　配列
        Public P_Itami As Integer() ''疼痛　ITAMI　配列
        Public AVIFileName As String
        Public mSampTime As Double
    End Structure
    ''' <summary>
    ''' The fields match the General keys one to one; SaveIniFile and LoadIniFile must use the same
    ''' key names, including "Encorder", or settings saved by one are not found by the other.
    ''' </summary>
    Public Structure Ini_Info
        Public FileName As String
        Public INI_Facility As String
        Public INI_DBName As String
        Public INI_Language As Integer
        Public INI_Camera As Boolean
        Public INI_Device As Integer
        Public INI_Output As Integer
        Public INI_Format As Integer
        Public INI_Encorder As Integer
        Public INI_Device_Str As String
        Public INI_Output_Str As String
        Public INI_Format_Str As String
        Public INI_Encorder_Str As String
        ''' <summary>
        ''' Because Torveno_INI and this member are both fields, LoadIniFile can assign Height and
        ''' Width in place; if this were a property, those assignments would change only a copy.
        ''' </summary>
        Public INI_PIC_SIZE As System.Drawing.Size
        Public INI_DataPath As String
    End Structure
    Public Structure O_Score
        Public Week As Integer
        Public Score As Double
        Public Test_Hand As String
        Public Test_Side As String
    End Structure
    Public Structure Pat_Info
        Public GlobalID As String
        Public PatientID As String
        Public PatientName As String ''患者名
        Public Gender As String ''性別
        Public Dominant As String '' 利き手
        Public Involved As String
        Public Disease As String
        Public Diagnosis As String
        Public Ope_Date As DateTime '' 手術日
        Public MEMO As String
        Public Picture As String
    End Structure
    Public CurrentPatient As Pat_Info
    Public CurrentData As Data_info
    Public EMPTYSTR As String ''空白表現
    Public EmptyDate As Date
    Public Patient_New_Or_Edit As String ''新規登録　編集

    ''' <summary>
    ''' Each of these objects is created once when the module loads and shared by all code; a
    ''' recordset still open from an earlier use must be closed, for example with ReleaseRecordset,
    ''' before it can be opened again.
    ''' </summary>
    Public DB_Torveno As New ADODB.Connection
    Public RsPatient As New ADODB.Recordset
    Public RsData As New ADODB.Recordset
    Public RsReport As New ADODB.Recordset

    Public Structure R_Norm
        Public Week As Integer ''週期間
        Public MAX As Double
        Public MID As Double
        Public MIN As Double
    End Structure
    ''' <summary>
    ''' The bound 10 gives 11 rows, of which LoadIniFile fills rows 0 to 6.
    ''' </summary>
    Public Torveno_norm(10) As R_Norm
    Public NewPatientResistered As Boolean
    Public Current_Num_Patient As Integer
    Public Current_Num_Data As Integer

    Public Structure sTime
        Public intCount As Integer
        Public intTime() As Integer
        Public intSec As Integer
        Public timeStart As DateTime
    End Structure

    ''' <summary>
    ''' Each bound is an upper index, so SEMES_STR has 7 slots but LoadIniFile fills only 0 to 5;
    ''' slots left unfilled in these label arrays stay Nothing.
    ''' </summary>
    Public SEMES_STR(6) As String
    Public SEMES_Score(6) As Integer

    ''' <summary>
    ''' S2PD_Score is declared as String although the other score arrays are numeric, so any
    ''' arithmetic on its entries needs a conversion.
    ''' </summary>
    Public S2PD_STR(4) As String
    Public S2PD_Score(4) As String

    Public STI_SCORE_01(20) As Boolean
    Public STI_SCORE_02(20) As Boolean

    Public Solom_Score(6) As Integer

    Public MMT_Score(4) As Integer
    Public Jamar_Score(6) As Double

    Public ITAMI_STR(3) As String
    Public ITAMI_Score(4) As Integer

    Public Hand_STR(3) As String

    Public Side_Str(3) As String
    Public Gender_Str(3) As String

    Public Structure mTestData ''レポート出力用
        Public mUndo_Str As String
        Public mChikaku_Str As String
        Public mitami_Str As String
        Public mTotal_Str As String
        Public Out_Month As String
        Public Out_Hand As String
        Public Out_Name As String
        Public Out_ID As String
        Public Out_Gender As String
        Public Out_Person As String
        Public Out_TestDate As String
        Public Out_Side As String
        Public Out_Undo1 As Double
        Public Out_Undo2 As Double
        Public Out_Chikaku1 As Double
        Public Out_Chikaku2 As Double
        Public Out_Itami1 As Double
        Public Out_Itami2 As Double
        Public Out_Itami_Ave As Double
    End Structure

    ''' <summary>
    ''' Turns a selected index into a score that counts down from 5, so index 0 gives 5 and index 5
    ''' gives 0; -1 gives 0, where the formula alone would give 6.
    ''' </summary>
    Public Function CheckField(ByVal aIndex As Integer) As Integer

        If (aIndex) = -1 Then Return 0
        Return 5 - aIndex
    End Function
    ''' <summary>
    ''' Same count-down with a top of 3: index 0 gives 3, index 3 gives 0, and -1 gives 0 rather
    ''' than 4.
    ''' </summary>
    Public Function CheckField_S2PD(ByVal aIndex As Integer) As Integer
        If (aIndex) = -1 Then Return 0
        Return 3 - aIndex
    End Function
    ''*********　STIチェックシート　得点計算
    Public Function CheckField_STI(ByVal aTrial1 As Boolean, ByVal aTrial2 As Boolean,
                                ByVal aTrial3 As Boolean) As Integer
        ' Precedence makes this test (aTrial3 = True) first, so 1 is returned only when all three
        ' boxes are True.
        If aTrial1 And aTrial2 And aTrial3 = True Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' Count-down with a top of 4: index 0 gives 4, index 4 gives 0, and -1 gives 0 rather than 5.
    ''' </summary>
    Public Function CheckField_SLM(ByVal aIndex As Integer) As Integer
        If (aIndex) = -1 Then Return 0
        Return 4 - aIndex
    End Function
    ''' <summary>
    ''' Same mapping as CheckField, a top of 5: index 1 gives 4, and -1 gives 0.
    ''' </summary>
    Public Function CheckField_MMT(ByVal aIndex As Integer) As Integer
        If (aIndex) = -1 Then Return 0
        Return 5 - aIndex
    End Function
    ''' <summary>
    ''' Unlike CheckNULL, a DBNull reading becomes the text "0", so later conversions to a number
    ''' see zero; other values are returned converted to String.
    ''' </summary>
    Public Function Check_Jamar(ByRef aValue As Object) As String

        If (IsDBNull(aValue)) Then
            Return "0"

        Else
            Return aValue
        End If

    End Function
    ''' <summary>
    ''' The index is returned unchanged, except that -1 becomes 4, which ITAMI_Score maps to a score
    ''' of 0.
    ''' </summary>
    Public Function CheckField_ITAMI(ByVal aIndex As Integer) As Integer
        If (aIndex) = -1 Then Return 4
        Return aIndex
    End Function
End Module
