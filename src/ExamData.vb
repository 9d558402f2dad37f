''' <summary>
''' Codes stored in a test record: the tested side (Test_Side) in the order of Side_Str, and the
''' tested hand (Test_hand) in the order of the hand list of Form_Test.
''' </summary>
Public Class ExamData
    Public Enum Test_Sub
        ENUM_R = 0
        ENUM_L = 1
        ENUM_B = 2
    End Enum
End Class

Public Enum HAND
    ENUM_KIKIUDE = 0
    ENUM_HIDARITE = 1
End Enum
