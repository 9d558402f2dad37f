Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FenveVik.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Camera_Button1() As String
            Get
                Return ResourceManager.GetString("Camera_Button1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Camera_Button2() As String
            Get
                Return ResourceManager.GetString("Camera_Button2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Camera_Button3() As String
            Get
                Return ResourceManager.GetString("Camera_Button3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Camera_Button4() As String
            Get
                Return ResourceManager.GetString("Camera_Button4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Camera_Button5() As String
            Get
                Return ResourceManager.GetString("Camera_Button5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Button1() As String
            Get
                Return ResourceManager.GetString("Config_Button1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Button2() As String
            Get
                Return ResourceManager.GetString("Config_Button2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Button3() As String
            Get
                Return ResourceManager.GetString("Config_Button3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Cannot_Use_Dev() As String
            Get
                Return ResourceManager.GetString("Config_Cannot_Use_Dev", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Dev_Error() As String
            Get
                Return ResourceManager.GetString("Config_Dev_Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Encoder_SelectError() As String
            Get
                Return ResourceManager.GetString("Config_Encoder_SelectError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Encodert_Error() As String
            Get
                Return ResourceManager.GetString("Config_Encodert_Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Format_Error() As String
            Get
                Return ResourceManager.GetString("Config_Format_Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Format_SelectError() As String
            Get
                Return ResourceManager.GetString("Config_Format_SelectError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Message1() As String
            Get
                Return ResourceManager.GetString("Config_Message1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Message11() As String
            Get
                Return ResourceManager.GetString("Config_Message11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Message2() As String
            Get
                Return ResourceManager.GetString("Config_Message2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Message3() As String
            Get
                Return ResourceManager.GetString("Config_Message3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Message4() As String
            Get
                Return ResourceManager.GetString("Config_Message4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_MessageTitle() As String
            Get
                Return ResourceManager.GetString("Config_MessageTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_MessageTitle2() As String
            Get
                Return ResourceManager.GetString("Config_MessageTitle2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_MessageTitle3() As String
            Get
                Return ResourceManager.GetString("Config_MessageTitle3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_PinList_Error() As String
            Get
                Return ResourceManager.GetString("Config_PinList_Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text1() As String
            Get
                Return ResourceManager.GetString("Config_Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text2() As String
            Get
                Return ResourceManager.GetString("Config_Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text3() As String
            Get
                Return ResourceManager.GetString("Config_Text3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text4() As String
            Get
                Return ResourceManager.GetString("Config_Text4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text5() As String
            Get
                Return ResourceManager.GetString("Config_Text5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text6() As String
            Get
                Return ResourceManager.GetString("Config_Text6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text7() As String
            Get
                Return ResourceManager.GetString("Config_Text7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Text8() As String
            Get
                Return ResourceManager.GetString("Config_Text8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Config_Title() As String
            Get
                Return ResourceManager.GetString("Config_Title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FormClosing_Message() As String
            Get
                Return ResourceManager.GetString("FormClosing_Message", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Button1() As String
            Get
                Return ResourceManager.GetString("FPatient_Button1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Button2() As String
            Get
                Return ResourceManager.GetString("FPatient_Button2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Button3() As String
            Get
                Return ResourceManager.GetString("FPatient_Button3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Button4() As String
            Get
                Return ResourceManager.GetString("FPatient_Button4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Button5() As String
            Get
                Return ResourceManager.GetString("FPatient_Button5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Button6() As String
            Get
                Return ResourceManager.GetString("FPatient_Button6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Button7() As String
            Get
                Return ResourceManager.GetString("FPatient_Button7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Text() As String
            Get
                Return ResourceManager.GetString("FPatient_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FPatient_Title() As String
            Get
                Return ResourceManager.GetString("FPatient_Title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gender0() As String
            Get
                Return ResourceManager.GetString("Gender0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gender1() As String
            Get
                Return ResourceManager.GetString("Gender1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gender2() As String
            Get
                Return ResourceManager.GetString("Gender2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str1() As String
            Get
                Return ResourceManager.GetString("Graph_Str1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str2() As String
            Get
                Return ResourceManager.GetString("Graph_Str2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str3() As String
            Get
                Return ResourceManager.GetString("Graph_Str3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str4() As String
            Get
                Return ResourceManager.GetString("Graph_Str4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str5() As String
            Get
                Return ResourceManager.GetString("Graph_Str5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str6() As String
            Get
                Return ResourceManager.GetString("Graph_Str6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str7() As String
            Get
                Return ResourceManager.GetString("Graph_Str7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Graph_Str8() As String
            Get
                Return ResourceManager.GetString("Graph_Str8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hand0() As String
            Get
                Return ResourceManager.GetString("Hand0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hand1() As String
            Get
                Return ResourceManager.GetString("Hand1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hand2() As String
            Get
                Return ResourceManager.GetString("Hand2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hand3() As String
            Get
                Return ResourceManager.GetString("Hand3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITAMI0() As String
            Get
                Return ResourceManager.GetString("ITAMI0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITAMI1() As String
            Get
                Return ResourceManager.GetString("ITAMI1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITAMI2() As String
            Get
                Return ResourceManager.GetString("ITAMI2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITAMI3() As String
            Get
                Return ResourceManager.GetString("ITAMI3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Left_Hand() As String
            Get
                Return ResourceManager.GetString("Left_Hand", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button1() As String
            Get
                Return ResourceManager.GetString("Main_Button1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button10() As String
            Get
                Return ResourceManager.GetString("Main_Button10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button2() As String
            Get
                Return ResourceManager.GetString("Main_Button2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button3() As String
            Get
                Return ResourceManager.GetString("Main_Button3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button4() As String
            Get
                Return ResourceManager.GetString("Main_Button4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button5() As String
            Get
                Return ResourceManager.GetString("Main_Button5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button6() As String
            Get
                Return ResourceManager.GetString("Main_Button6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button7() As String
            Get
                Return ResourceManager.GetString("Main_Button7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button8() As String
            Get
                Return ResourceManager.GetString("Main_Button8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Button9() As String
            Get
                Return ResourceManager.GetString("Main_Button9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message1() As String
            Get
                Return ResourceManager.GetString("Main_Message1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message10() As String
            Get
                Return ResourceManager.GetString("Main_Message10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message2() As String
            Get
                Return ResourceManager.GetString("Main_Message2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message3() As String
            Get
                Return ResourceManager.GetString("Main_Message3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message4() As String
            Get
                Return ResourceManager.GetString("Main_Message4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message5() As String
            Get
                Return ResourceManager.GetString("Main_Message5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message6() As String
            Get
                Return ResourceManager.GetString("Main_Message6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message7() As String
            Get
                Return ResourceManager.GetString("Main_Message7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message8() As String
            Get
                Return ResourceManager.GetString("Main_Message8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Message9() As String
            Get
                Return ResourceManager.GetString("Main_Message9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Text1() As String
            Get
                Return ResourceManager.GetString("Main_Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Text2() As String
            Get
                Return ResourceManager.GetString("Main_Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Text3() As String
            Get
                Return ResourceManager.GetString("Main_Text3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main_Text4() As String
            Get
                Return ResourceManager.GetString("Main_Text4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property No_Camera_Message() As String
            Get
                Return ResourceManager.GetString("No_Camera_Message", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property patient_Message1() As String
            Get
                Return ResourceManager.GetString("patient_Message1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property patient_Message2() As String
            Get
                Return ResourceManager.GetString("patient_Message2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property patient_Message3() As String
            Get
                Return ResourceManager.GetString("patient_Message3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property patient_Message4() As String
            Get
                Return ResourceManager.GetString("patient_Message4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem1() As String
            Get
                Return ResourceManager.GetString("PatientListItem1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem10() As String
            Get
                Return ResourceManager.GetString("PatientListItem10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem11() As String
            Get
                Return ResourceManager.GetString("PatientListItem11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem2() As String
            Get
                Return ResourceManager.GetString("PatientListItem2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem2_full() As String
            Get
                Return ResourceManager.GetString("PatientListItem2_full", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem3() As String
            Get
                Return ResourceManager.GetString("PatientListItem3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem4() As String
            Get
                Return ResourceManager.GetString("PatientListItem4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem5() As String
            Get
                Return ResourceManager.GetString("PatientListItem5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem6() As String
            Get
                Return ResourceManager.GetString("PatientListItem6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem7() As String
            Get
                Return ResourceManager.GetString("PatientListItem7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem8() As String
            Get
                Return ResourceManager.GetString("PatientListItem8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PatientListItem9() As String
            Get
                Return ResourceManager.GetString("PatientListItem9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Radio_Text1() As String
            Get
                Return ResourceManager.GetString("Radio_Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Radio_Text2() As String
            Get
                Return ResourceManager.GetString("Radio_Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_Left() As String
            Get
                Return ResourceManager.GetString("Report_Left", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_MMT1() As String
            Get
                Return ResourceManager.GetString("Report_MMT1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_MMT2() As String
            Get
                Return ResourceManager.GetString("Report_MMT2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_MMT3() As String
            Get
                Return ResourceManager.GetString("Report_MMT3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_MMT4() As String
            Get
                Return ResourceManager.GetString("Report_MMT4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_Point() As String
            Get
                Return ResourceManager.GetString("Report_Point", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_Right() As String
            Get
                Return ResourceManager.GetString("Report_Right", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_Side1() As String
            Get
                Return ResourceManager.GetString("Report_Side1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report_Side2() As String
            Get
                Return ResourceManager.GetString("Report_Side2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem1() As String
            Get
                Return ResourceManager.GetString("ResultListItem1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem2() As String
            Get
                Return ResourceManager.GetString("ResultListItem2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem3() As String
            Get
                Return ResourceManager.GetString("ResultListItem3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem4() As String
            Get
                Return ResourceManager.GetString("ResultListItem4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem5() As String
            Get
                Return ResourceManager.GetString("ResultListItem5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem6() As String
            Get
                Return ResourceManager.GetString("ResultListItem6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem7() As String
            Get
                Return ResourceManager.GetString("ResultListItem7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultListItem8() As String
            Get
                Return ResourceManager.GetString("ResultListItem8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResultViewToolTip() As String
            Get
                Return ResourceManager.GetString("ResultViewToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Right_Hand() As String
            Get
                Return ResourceManager.GetString("Right_Hand", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property S2PD0() As String
            Get
                Return ResourceManager.GetString("S2PD0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property S2PD1() As String
            Get
                Return ResourceManager.GetString("S2PD1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property S2PD2() As String
            Get
                Return ResourceManager.GetString("S2PD2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property S2PD3() As String
            Get
                Return ResourceManager.GetString("S2PD3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEMES0() As String
            Get
                Return ResourceManager.GetString("SEMES0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEMES1() As String
            Get
                Return ResourceManager.GetString("SEMES1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEMES2() As String
            Get
                Return ResourceManager.GetString("SEMES2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEMES3() As String
            Get
                Return ResourceManager.GetString("SEMES3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEMES4() As String
            Get
                Return ResourceManager.GetString("SEMES4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEMES5() As String
            Get
                Return ResourceManager.GetString("SEMES5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Side0() As String
            Get
                Return ResourceManager.GetString("Side0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Side1() As String
            Get
                Return ResourceManager.GetString("Side1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Side2() As String
            Get
                Return ResourceManager.GetString("Side2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Button1() As String
            Get
                Return ResourceManager.GetString("Test_Button1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Button2() As String
            Get
                Return ResourceManager.GetString("Test_Button2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Button3() As String
            Get
                Return ResourceManager.GetString("Test_Button3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Button4() As String
            Get
                Return ResourceManager.GetString("Test_Button4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Colum1() As String
            Get
                Return ResourceManager.GetString("Test_Colum1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Colum2() As String
            Get
                Return ResourceManager.GetString("Test_Colum2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Colum3() As String
            Get
                Return ResourceManager.GetString("Test_Colum3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Message1() As String
            Get
                Return ResourceManager.GetString("Test_Message1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Message2() As String
            Get
                Return ResourceManager.GetString("Test_Message2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Message3() As String
            Get
                Return ResourceManager.GetString("Test_Message3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property test_Message4() As String
            Get
                Return ResourceManager.GetString("test_Message4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property test_Message5() As String
            Get
                Return ResourceManager.GetString("test_Message5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property test_Message6() As String
            Get
                Return ResourceManager.GetString("test_Message6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property test_Message7() As String
            Get
                Return ResourceManager.GetString("test_Message7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row1() As String
            Get
                Return ResourceManager.GetString("Test_Row1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row1_2() As String
            Get
                Return ResourceManager.GetString("Test_Row1_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row2() As String
            Get
                Return ResourceManager.GetString("Test_Row2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row3() As String
            Get
                Return ResourceManager.GetString("Test_Row3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row3_Text1() As String
            Get
                Return ResourceManager.GetString("Test_Row3_Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row3_Text11() As String
            Get
                Return ResourceManager.GetString("Test_Row3_Text11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row3_Text2() As String
            Get
                Return ResourceManager.GetString("Test_Row3_Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row3_Text21() As String
            Get
                Return ResourceManager.GetString("Test_Row3_Text21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row3_Text3() As String
            Get
                Return ResourceManager.GetString("Test_Row3_Text3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row3_Text31() As String
            Get
                Return ResourceManager.GetString("Test_Row3_Text31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row4() As String
            Get
                Return ResourceManager.GetString("Test_Row4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row4_Text1() As String
            Get
                Return ResourceManager.GetString("Test_Row4_Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row4_Text2() As String
            Get
                Return ResourceManager.GetString("Test_Row4_Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row4_Text3() As String
            Get
                Return ResourceManager.GetString("Test_Row4_Text3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row5() As String
            Get
                Return ResourceManager.GetString("Test_Row5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_Row5_Label1() As String
            Get
                Return ResourceManager.GetString("TEST_Row5_Label1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_Row5_Label2() As String
            Get
                Return ResourceManager.GetString("TEST_Row5_Label2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_Row5_Label3() As String
            Get
                Return ResourceManager.GetString("TEST_Row5_Label3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_Row5_Label4() As String
            Get
                Return ResourceManager.GetString("TEST_Row5_Label4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row6() As String
            Get
                Return ResourceManager.GetString("Test_Row6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row6_Text1() As String
            Get
                Return ResourceManager.GetString("Test_Row6_Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row6_Text2() As String
            Get
                Return ResourceManager.GetString("Test_Row6_Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row6_Text3() As String
            Get
                Return ResourceManager.GetString("Test_Row6_Text3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row6_Text4() As String
            Get
                Return ResourceManager.GetString("Test_Row6_Text4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row6_Text5() As String
            Get
                Return ResourceManager.GetString("Test_Row6_Text5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row6_Text6() As String
            Get
                Return ResourceManager.GetString("Test_Row6_Text6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row7() As String
            Get
                Return ResourceManager.GetString("Test_Row7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row7_Text1() As String
            Get
                Return ResourceManager.GetString("Test_Row7_Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Row7_Text2() As String
            Get
                Return ResourceManager.GetString("Test_Row7_Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Side1() As String
            Get
                Return ResourceManager.GetString("Test_Side1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Side1_Full() As String
            Get
                Return ResourceManager.GetString("Test_Side1_Full", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Side2() As String
            Get
                Return ResourceManager.GetString("Test_Side2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Side2_Full() As String
            Get
                Return ResourceManager.GetString("Test_Side2_Full", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Title_New() As String
            Get
                Return ResourceManager.GetString("Test_Title_New", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Title_ReNew() As String
            Get
                Return ResourceManager.GetString("Test_Title_ReNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Title1() As String
            Get
                Return ResourceManager.GetString("Test_Title1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Title2() As String
            Get
                Return ResourceManager.GetString("Test_Title2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Title3() As String
            Get
                Return ResourceManager.GetString("Test_Title3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Title4() As String
            Get
                Return ResourceManager.GetString("Test_Title4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Test_Title5() As String
            Get
                Return ResourceManager.GetString("Test_Title5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Unit_Month() As String
            Get
                Return ResourceManager.GetString("Unit_Month", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Unit_Week() As String
            Get
                Return ResourceManager.GetString("Unit_Week", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
