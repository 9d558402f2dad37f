''' <summary>
''' Turns one examination record into per-side scores and report text. CalcTestData reads the
''' current row of the RsData recordset and passes raw fields through checker helpers. It rescales
''' each test to a ratio rounded to two decimals, then combines these into the Undo, Chikaku, Itami
''' and total values, kept both as Double arrays and as side-labelled strings. It also stores the
''' record's Test_Side in mTestSide, which the side-aware formatters read to choose the right half,
''' the left half or both, so CalcTestData must run before any of them. In each two-slot result
''' array, slot 1 pairs with ENUM_R and slot 2 with ENUM_L.
''' </summary>
Public Class OutTestData

    ''' <summary>
    ''' Copies of the side-labelled summary strings built at the end of each CalcTestData stage;
    ''' that method empties them before it starts.
    ''' </summary>
    Public mUndo_Str As String
    Public mChikaku_Str As String
    Public mitami_Str As String
    Public mTotal_Str As String

    Public Out_Month As String
    Public Out_Hand As String
    Public Out_Name As String
    Public Out_ID As String
    Public Out_Gender As String     '性別
    Public Out_Person As String     '検診対象者
    Public Out_TestDate As String   '検診日付
    Public Out_Side As String       '検診側

    Public Out_Semes(2) As Double       'SEMES
    Public Out_S2PD(2) As Double        'S2PD
    Public Out_STI(2) As Double         'STI
    ''' <summary>
    ''' Six results from CheckField_STI, one for each group of three STI flags; slots 1 to 6 are
    ''' used.
    ''' </summary>
    Public Out_STI_01(6) As Double      '表面安定性
    Public Out_STI_02(6) As Double      '裏面安定性
    Public Out_Soll(2) As Double        'ソルム体操

    Public Out_Undo(2) As Double        '運動機能総合評価
    Public Out_Undo_STR As String       '運動機能総合評価（文字）

    Public Out_MMT(2) As Double         'MMT
    Public Out_Jamar(2) As Double       '握力
    Public Out_Chikaku(2) As Double     '知覚運動機能総合評価
    Public Out_Chikaku_STR As String    '知覚運動機能総合評価（文字）

    Public Out_Itami(2) As Double       '痛み
    Public Out_Itami_Ave As Double      '痛み( 両側ADL )
    Public Out_Itami_STR As String       '痛み

    Public Out_Total(2) As Double       '総合評価
    Public Out_Total_STR As String      '総合評価（文字）

    ''' <summary>
    ''' Raw per-item inputs read from the record, indexed from 1; several arrays are sized beyond
    ''' the items used, for example the STI flags use 1 to 18 of 0 to 20.
    ''' </summary>
    Public SEMES_Score(6) As Integer
    Public S2PD_Score(4) As String
    Public STI_SCORE_01(20) As Boolean
    Public STI_SCORE_02(20) As Boolean
    Public Solom_Score(6) As Integer
    Public MMT_Score(4) As Integer
    Public Jamar_Score(6) As Double

    ''' <summary>
    ''' Test_Side of the last record passed to CalcTestData, so every side-dependent formatter
    ''' reflects the most recently processed record.
    ''' </summary>
    Private mTestSide As Integer
    ''' <summary>
    ''' Unit text from resources, appended after every raw score in the Get...Data methods.
    ''' </summary>
    Dim mPoint As String = My.Resources.Report_Point

    ''' <summary>
    ''' A to C come from slots 1 to 3 and are shown for ENUM_R or ENUM_B; D to F come from slots 4
    ''' to 6 and are shown for ENUM_L or ENUM_B. A both-sides record yields six lines, and any other
    ''' side value yields an empty string.
    ''' </summary>
    Public Function GetSemesData() As String
        Dim mStr As String = ""

        If mTestSide = ExamData.Test_Sub.ENUM_R Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            mStr = "A   " & SEMES_Score(1) & mPoint & vbCrLf
            mStr = mStr & "B   " & SEMES_Score(2) & mPoint & vbCrLf
            mStr = mStr & "C   " & SEMES_Score(3) & mPoint & vbCrLf
        End If
        If mTestSide = ExamData.Test_Sub.ENUM_L Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            mStr = mStr & "D   " & SEMES_Score(4) & mPoint & vbCrLf
            mStr = mStr & "E   " & SEMES_Score(5) & mPoint & vbCrLf
            mStr = mStr & "F   " & SEMES_Score(6) & mPoint & vbCrLf
        End If
        Return mStr
    End Function

    ''' <summary>
    ''' Uses the same side rule as GetSemesData, with one line per side; S2PD_Score holds text, so
    ''' each value appears exactly as CheckField_S2PD returned it.
    ''' </summary>
    Public Function GetS2PDData() As String
        Dim mStr As String = ""

        If mTestSide = ExamData.Test_Sub.ENUM_R Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            mStr = mStr & "G   " & S2PD_Score(1) & mPoint & vbCrLf
        End If
        If mTestSide = ExamData.Test_Sub.ENUM_L Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            mStr = mStr & "H   " & S2PD_Score(2) & mPoint & vbCrLf
        End If

        Return mStr
    End Function

    Public Function GetSTIData() As String
        Dim mStr As String = ""

        If mTestSide = ExamData.Test_Sub.ENUM_R Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            ' Out_STI is the mean of six group results, so multiplying by 6 restores their sum;
            ' CInt rounds it, so a stored 0.83 gives 4.98 and prints 5.
            mStr = mStr & CInt(Out_STI(1) * 6) & mPoint & vbCrLf
            mStr = mStr & My.Resources.Report_Side1 & Format(Out_STI(1), "0.#0") & vbCrLf
        End If
        If mTestSide = ExamData.Test_Sub.ENUM_L Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            mStr = mStr & CInt(Out_STI(2) * 6) & mPoint & vbCrLf
            mStr = mStr & My.Resources.Report_Side2 & Format(Out_STI(2), "0.#0") & vbCrLf
        End If
        Return mStr
    End Function

    ''' <summary>
    ''' Lists the three Solom items on every call, because only one Soll result exists and both
    ''' sides share it.
    ''' </summary>
    Public Function GetSollData() As String
        Dim mStr As String = ""

        mStr = mStr & "a   " & Solom_Score(1) & mPoint & vbCrLf
        mStr = mStr & "b   " & Solom_Score(2) & mPoint & vbCrLf
        mStr = mStr & "c   " & Solom_Score(3) & mPoint & vbCrLf

        Return mStr
    End Function

    ''' <summary>
    ''' The right side reports the single item MMT_Score(1) with ratio Out_MMT(1); the left side
    ''' reports items 2 to 4 with Out_MMT(2), matching the divisors 5 and 15 used in CalcTestData.
    ''' </summary>
    Public Function GetMMTData() As String
        Dim mStr As String = ""

        If mTestSide = ExamData.Test_Sub.ENUM_R Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            mStr = mStr & My.Resources.Report_MMT1 & MMT_Score(1) & mPoint & vbCrLf
            mStr = mStr & My.Resources.Report_Side1 & Format(Out_MMT(1), "0.#0") & vbCrLf
        End If
        If mTestSide = ExamData.Test_Sub.ENUM_L Or mTestSide = ExamData.Test_Sub.ENUM_B Then
            mStr = mStr & My.Resources.Report_MMT2 & MMT_Score(2) & mPoint & vbCrLf
            mStr = mStr & My.Resources.Report_MMT3 & MMT_Score(3) & mPoint & vbCrLf
            mStr = mStr & My.Resources.Report_MMT4 & MMT_Score(4) & mPoint & vbCrLf
            mStr = mStr & My.Resources.Report_Side2 & Format(Out_MMT(2), "0.#0") & vbCrLf
        End If
        Return mStr
    End Function

    ''' <summary>
    ''' Prints the mean of three grip readings per hand, right from slots 1 to 3 and left from slots
    ''' 4 to 6, whatever the Test_Side.
    ''' </summary>
    Public Function GetJamarData() As String
        Dim mJamar As Integer
        Dim mStr As String = ""
        ' Assigning the Double mean to an Integer rounds it, with .5 going to the even number;
        ' readings 20, 21 and 23 give 21.33 and print 21.
        mJamar = (Jamar_Score(1) + Jamar_Score(2) + Jamar_Score(3)) / 3
        mStr = mStr & My.Resources.Report_Right & mJamar & "kg" & vbCrLf
        mJamar = (Jamar_Score(4) + Jamar_Score(5) + Jamar_Score(6)) / 3
        mStr = mStr & My.Resources.Report_Left & mJamar & "kg" & vbCrLf
        Return mStr

    End Function

    ''' <summary>
    ''' aNo selects Out_Itami slot 1 or 2. CalcTestData divided the stored value by 3, so
    ''' multiplying by 3 into an Integer recovers a rounded score; 0.67 gives 2.01 and prints 2.
    ''' </summary>
    Public Function GetItamiData(ByVal aNo As Integer) As String
        Dim mStr As String = ""
        Dim mItami As Integer

        mItami = Out_Itami(aNo) * 3
        mStr = mStr & mItami & mPoint & vbCrLf
        Return mStr

    End Function

    ''' <summary>
    ''' Sets mTestSide and every score array the formatters read, taking each field from the current
    ''' row of RsData.
    ''' </summary>
    Public Sub CalcTestData(ByVal aRsdate As ADODB.Recordset, ByVal NovbCrLf As Boolean)

        Dim mStr As String

        mUndo_Str = ""
        mChikaku_Str = ""
        mitami_Str = ""
        mTotal_Str = ""

        ' Sets the separator placed between the Side1 and Side2 halves of the combined strings for
        ' ENUM_B; True keeps both halves on one line.
        If NovbCrLf = True Then
            mStr = " "
        Else
            mStr = vbCrLf
        End If

        ' Test_Side is read twice: once through CheckNULL as display text, and once raw into
        ' mTestSide for the side tests.
        Out_Side = CheckNULL(RsData.Fields("Test_Side").Value)
        Out_TestDate = CheckNULL(RsData.Fields("TestDate").Value)
        Out_Hand = Hand_STR(RsData.Fields("Test_hand").Value)
        Out_Month = CheckNULL(RsData.Fields("Month").Value)
        Out_Person = RsData.Fields("Test_Person").Value
        mTestSide = RsData.Fields("Test_Side").Value

        ' SEMES
        SEMES_Score(1) = CheckField(RsData.Fields("SMS_01").Value)
        ' Most raw fields pass through a checker (CheckField, CheckField_S2PD, CheckField_SLM,
        ' CheckField_MMT or Check_Jamar) before they are stored.
        SEMES_Score(2) = CheckField(RsData.Fields("SMS_02").Value)
        SEMES_Score(3) = CheckField(RsData.Fields("SMS_03").Value)
        SEMES_Score(4) = CheckField(RsData.Fields("SMS_04").Value)
        SEMES_Score(5) = CheckField(RsData.Fields("SMS_05").Value)
        SEMES_Score(6) = CheckField(RsData.Fields("SMS_06").Value)

        ' S2PD
        S2PD_Score(1) = CheckField_S2PD(RsData.Fields("S2PD_01").Value)
        S2PD_Score(2) = CheckField_S2PD(RsData.Fields("S2PD_02").Value)

        ' STI
        STI_SCORE_01(1) = RsData.Fields("STI_01").Value
        ' Fields STI_01 to STI_18 fill the first flag array and STI_20 to STI_37 fill the second,
        ' both in slots 1 to 18.
        STI_SCORE_01(2) = RsData.Fields("STI_02").Value
        STI_SCORE_01(3) = RsData.Fields("STI_03").Value
        STI_SCORE_01(4) = RsData.Fields("STI_04").Value
        STI_SCORE_01(5) = RsData.Fields("STI_05").Value
        STI_SCORE_01(6) = RsData.Fields("STI_06").Value
        STI_SCORE_01(7) = RsData.Fields("STI_07").Value
        STI_SCORE_01(8) = RsData.Fields("STI_08").Value
        STI_SCORE_01(9) = RsData.Fields("STI_09").Value
        STI_SCORE_01(10) = RsData.Fields("STI_10").Value
        STI_SCORE_01(11) = RsData.Fields("STI_11").Value
        STI_SCORE_01(12) = RsData.Fields("STI_12").Value
        STI_SCORE_01(13) = RsData.Fields("STI_13").Value
        STI_SCORE_01(14) = RsData.Fields("STI_14").Value
        STI_SCORE_01(15) = RsData.Fields("STI_15").Value
        STI_SCORE_01(16) = RsData.Fields("STI_16").Value
        STI_SCORE_01(17) = RsData.Fields("STI_17").Value
        STI_SCORE_01(18) = RsData.Fields("STI_18").Value
        STI_SCORE_02(1) = RsData.Fields("STI_20").Value
        STI_SCORE_02(2) = RsData.Fields("STI_21").Value
        STI_SCORE_02(3) = RsData.Fields("STI_22").Value
        STI_SCORE_02(4) = RsData.Fields("STI_23").Value
        STI_SCORE_02(5) = RsData.Fields("STI_24").Value
        STI_SCORE_02(6) = RsData.Fields("STI_25").Value
        STI_SCORE_02(7) = RsData.Fields("STI_26").Value
        STI_SCORE_02(8) = RsData.Fields("STI_27").Value
        STI_SCORE_02(9) = RsData.Fields("STI_28").Value
        STI_SCORE_02(10) = RsData.Fields("STI_29").Value
        STI_SCORE_02(11) = RsData.Fields("STI_30").Value
        STI_SCORE_02(12) = RsData.Fields("STI_31").Value
        STI_SCORE_02(13) = RsData.Fields("STI_32").Value
        STI_SCORE_02(14) = RsData.Fields("STI_33").Value
        STI_SCORE_02(15) = RsData.Fields("STI_34").Value
        STI_SCORE_02(16) = RsData.Fields("STI_35").Value
        STI_SCORE_02(17) = RsData.Fields("STI_36").Value
        STI_SCORE_02(18) = RsData.Fields("STI_37").Value

        ' Soll
        Solom_Score(1) = CheckField_SLM(RsData.Fields("SLM_01").Value)
        Solom_Score(2) = CheckField_SLM(RsData.Fields("SLM_02").Value)
        Solom_Score(3) = CheckField_SLM(RsData.Fields("SLM_03").Value)


        ' Each stage below divides by a fixed total and rounds to two decimals; Format returns
        ' text, which becomes a Double again on assignment. For example, SEMES items 5, 4 and 3
        ' give 12 / 15 = 0.80.
        Out_Semes(1) = Format((SEMES_Score(1) + SEMES_Score(2) + SEMES_Score(3)) / 15, "0.#0")
        Out_Semes(2) = Format((SEMES_Score(4) + SEMES_Score(5) + SEMES_Score(6)) / 15, "0.#0")

        ' CDbl turns the stored S2PD text into a number, so a score of 2 gives 0.67.
        Out_S2PD(1) = Format(CDbl(S2PD_Score(1)) / 3, "0.#0")
        Out_S2PD(2) = Format(CDbl(S2PD_Score(2)) / 3, "0.#0")

        ' Each call reduces three consecutive flags to one value; output slots 1 to 6 cover flags
        ' 1-3, 4-6 and so on up to 16-18.
        Out_STI_01(1) = CheckField_STI(STI_SCORE_01(1), STI_SCORE_01(2), STI_SCORE_01(3))
        Out_STI_01(2) = CheckField_STI(STI_SCORE_01(4), STI_SCORE_01(5), STI_SCORE_01(6))
        Out_STI_01(3) = CheckField_STI(STI_SCORE_01(7), STI_SCORE_01(8), STI_SCORE_01(9))
        Out_STI_01(4) = CheckField_STI(STI_SCORE_01(10), STI_SCORE_01(11), STI_SCORE_01(12))
        Out_STI_01(5) = CheckField_STI(STI_SCORE_01(13), STI_SCORE_01(14), STI_SCORE_01(15))
        Out_STI_01(6) = CheckField_STI(STI_SCORE_01(16), STI_SCORE_01(17), STI_SCORE_01(18))
        Out_STI_02(1) = CheckField_STI(STI_SCORE_02(1), STI_SCORE_02(2), STI_SCORE_02(3))
        Out_STI_02(2) = CheckField_STI(STI_SCORE_02(4), STI_SCORE_02(5), STI_SCORE_02(6))
        Out_STI_02(3) = CheckField_STI(STI_SCORE_02(7), STI_SCORE_02(8), STI_SCORE_02(9))
        Out_STI_02(4) = CheckField_STI(STI_SCORE_02(10), STI_SCORE_02(11), STI_SCORE_02(12))
        Out_STI_02(5) = CheckField_STI(STI_SCORE_02(13), STI_SCORE_02(14), STI_SCORE_02(15))
        Out_STI_02(6) = CheckField_STI(STI_SCORE_02(16), STI_SCORE_02(17), STI_SCORE_02(18))

        ' Mean of the six group results per side; groups that sum to 5 give 0.83.
        Out_STI(1) = Format((Out_STI_01(1) + Out_STI_01(2) + Out_STI_01(3) +
                                Out_STI_01(4) + Out_STI_01(5) + Out_STI_01(6)) / 6.0, "0.#0")
        Out_STI(2) = Format((Out_STI_02(1) + Out_STI_02(2) + Out_STI_02(3) +
                                Out_STI_02(4) + Out_STI_02(5) + Out_STI_02(6)) / 6.0, "0.#0")

        ' Only one Soll value is kept; items 3, 3 and 3 give 9 / 12 = 0.75.
        Out_Soll(1) = Format((Solom_Score(1) + Solom_Score(2) + Solom_Score(3)) / 12, "0.#0")

        ' Both sides add the same Out_Soll(1) and then average the four ratios; 0.80, 0.67, 0.83
        ' and 0.75 sum to 3.05, and 3.05 / 4 = 0.7625 rounds to 0.76.
        Out_Undo(1) = Format((Out_Semes(1) + Out_S2PD(1) + Out_STI(1) + Out_Soll(1)) / 4.0, "0.#0")
        Out_Undo(2) = Format((Out_Semes(2) + Out_S2PD(2) + Out_STI(2) + Out_Soll(1)) / 4.0, "0.#0")
        Out_Undo_STR = ""
        ' Labels one side or both; a side value other than R, L or B leaves the string empty.
        Select Case mTestSide
            Case ExamData.Test_Sub.ENUM_R
                Out_Undo_STR = My.Resources.Report_Side1 & Out_Undo(1)
            Case ExamData.Test_Sub.ENUM_L
                Out_Undo_STR = My.Resources.Report_Side2 & Out_Undo(2)
            Case ExamData.Test_Sub.ENUM_B
                Out_Undo_STR = My.Resources.Report_Side1 & Out_Undo(1) & mStr & My.Resources.Report_Side2 & Out_Undo(2)
        End Select
        mUndo_Str = Out_Undo_STR

        ' MMT
        MMT_Score(1) = CheckField_MMT(RsData.Fields("MMT_01").Value)
        MMT_Score(2) = CheckField_MMT(RsData.Fields("MMT_02").Value)
        MMT_Score(3) = CheckField_MMT(RsData.Fields("MMT_03").Value)
        MMT_Score(4) = CheckField_MMT(RsData.Fields("MMT_04").Value)

        ' MMT_Score(1) of 4 gives 0.80; items 5, 4 and 4 on the other side give 13 / 15 = 0.87.
        Out_MMT(1) = Format(MMT_Score(1) / 5, "0.#0")
        Out_MMT(2) = Format((MMT_Score(2) + MMT_Score(3) + MMT_Score(4)) / 15, "0.#0")

        ' Jamar
        Jamar_Score(1) = Check_Jamar(RsData.Fields("JMR_01").Value)
        Jamar_Score(2) = Check_Jamar(RsData.Fields("JMR_02").Value)
        Jamar_Score(3) = Check_Jamar(RsData.Fields("JMR_03").Value)
        Jamar_Score(4) = Check_Jamar(RsData.Fields("JMR_04").Value)
        Jamar_Score(5) = Check_Jamar(RsData.Fields("JMR_05").Value)
        Jamar_Score(6) = Check_Jamar(RsData.Fields("JMR_06").Value)

        ' Three-reading sums per hand; the code below reduces them to a single value held in slot
        ' 1.
        Out_Jamar(1) = Jamar_Score(1) + Jamar_Score(2) + Jamar_Score(3)
        Out_Jamar(2) = Jamar_Score(4) + Jamar_Score(5) + Jamar_Score(6)
        ' When both hands are zero, slot 1 stays 0 and no 0/0 division takes place.
        If Out_Jamar(1) = 0 And Out_Jamar(2) = 0 Then
            Out_Jamar(1) = 0
        Else
            ' For ENUM_KIKIUDE the ratio is the slot 1 sum over the slot 2 sum; for ENUM_HIDARITE
            ' it is the reverse; a zero divisor yields 0. Sums of 90 and 100 give 0.90 under
            ' ENUM_KIKIUDE. For any other Test_hand value, slot 1 keeps its raw sum.
            Select Case RsData.Fields("Test_hand").Value
                Case HAND.ENUM_KIKIUDE
                    If Out_Jamar(2) = 0 Then
                        Out_Jamar(1) = 0
                    Else
                        Out_Jamar(1) = Format(Out_Jamar(1) / Out_Jamar(2), "0.#0")
                    End If
                Case HAND.ENUM_HIDARITE
                    If Out_Jamar(1) = 0 Then
                        Out_Jamar(1) = 0
                    Else
                        Out_Jamar(1) = Format(Out_Jamar(2) / Out_Jamar(1), "0.#0")
                    End If
            End Select
        End If
        ' Both sides combine their own MMT ratio with the same grip value in Out_Jamar(1); 0.80
        ' and 0.90 give 0.85.
        Out_Chikaku(1) = Format((Out_MMT(1) + Out_Jamar(1)) / 2, "0.#0")
        Out_Chikaku(2) = Format((Out_MMT(2) + Out_Jamar(1)) / 2, "0.#0")
        Out_Chikaku_STR = ""
        Select Case mTestSide
            Case ExamData.Test_Sub.ENUM_R
                Out_Chikaku_STR = My.Resources.Report_Side1 & Out_Chikaku(1)
            Case ExamData.Test_Sub.ENUM_L
                Out_Chikaku_STR = My.Resources.Report_Side2 & Out_Chikaku(2)
            Case ExamData.Test_Sub.ENUM_B
                Out_Chikaku_STR = My.Resources.Report_Side1 & Out_Chikaku(1) & mStr & My.Resources.Report_Side2 & Out_Chikaku(2)
        End Select
        mChikaku_Str = Out_Chikaku_STR

        ' ITAMI_Score maps the checked field to a score, which is then divided by 3.
        Out_Itami(1) = Format(ITAMI_Score(CheckField_ITAMI(RsData.Fields("itami_01").Value)) / 3, "0.#0")
        Out_Itami(2) = Format(ITAMI_Score(CheckField_ITAMI(RsData.Fields("itami_02").Value)) / 3, "0.#0")
        ' The mean and its text differ only in format: "0.0#" can drop the second decimal, so a
        ' mean of 1 gives 1.0 here but 1.00 in Out_Itami_STR. Neither value carries a side label.
        Out_Itami_Ave = Format((Out_Itami(1) + Out_Itami(2)) / 2, "0.0#")
        Out_Itami_STR = Format((Out_Itami(1) + Out_Itami(2)) / 2, "0.#0")
        mitami_Str = Out_Itami_STR

        ' The total is a plain sum of three parts, not an average, and pain enters as the same
        ' two-field mean for both sides; 0.76 + 0.85 + 0.50 = 2.11.
        Out_Total(1) = Format(Out_Undo(1) + Out_Chikaku(1) + Out_Itami_Ave, "0.#0")
        Out_Total(2) = Format(Out_Undo(2) + Out_Chikaku(2) + Out_Itami_Ave, "0.#0")
        Out_Total_STR = ""
        Select Case mTestSide
            Case ExamData.Test_Sub.ENUM_R
                Out_Total_STR = My.Resources.Report_Side1 & Out_Total(1)
            Case ExamData.Test_Sub.ENUM_L
                Out_Total_STR = My.Resources.Report_Side2 & Out_Total(2)
            Case ExamData.Test_Sub.ENUM_B
                Out_Total_STR = My.Resources.Report_Side1 & Out_Total(1) & mStr & My.Resources.Report_Side2 & Out_Total(2)
        End Select
        mTotal_Str = Out_Total_STR

    End Sub

    ''' <summary>
    ''' Formats any two-slot result array with side labels, using mTestSide and the same layout as
    ''' CalcTestData; True for NovbCrLf joins the two halves with a space.
    ''' </summary>
    Public Function GetTestStr(ByVal NovbCrLf As Boolean, ByRef aData() As Double) As String
        Dim mStr As String = ""
        Dim lStr As String

        If NovbCrLf = True Then
            lStr = " "
        Else
            lStr = vbCrLf
        End If

        Select Case mTestSide
            Case ExamData.Test_Sub.ENUM_R
                mStr = My.Resources.Report_Side1 & Format(aData(1), "0.#0")
            Case ExamData.Test_Sub.ENUM_L
                mStr = My.Resources.Report_Side2 & Format(aData(2), "0.#0")
            Case ExamData.Test_Sub.ENUM_B
                mStr = My.Resources.Report_Side1 & Format(aData(1), "0.#0") & lStr & My.Resources.Report_Side2 & Format(aData(2), "0.#0")
        End Select
        Return mStr

    End Function

    ''' <summary>
    ''' TestNo 1, 2, 3 and 5 give side-labelled text through GetTestStr. TestNo 4, 6, 7 and 8 give a
    ''' single unlabelled value whatever mTestSide is, and any other number gives an empty string.
    ''' </summary>
    Public Function GetTest_Str(ByVal TestNo As Integer, ByVal NovbCrLf As Boolean) As String
        Dim mStr As String = ""
        Select Case TestNo
            Case 1
                mStr = GetTestStr(NovbCrLf, Out_Semes)
            Case 2
                mStr = GetTestStr(NovbCrLf, Out_S2PD)
            Case 3
                mStr = GetTestStr(NovbCrLf, Out_STI)
            Case 4
                mStr = Format(Out_Soll(1), "0.#0")
            Case 5
                mStr = GetTestStr(NovbCrLf, Out_MMT)
            Case 6
                ' Slot 1 holds the grip value from CalcTestData: the ratio, the raw sum, or 0.
                mStr = Format(Out_Jamar(1), "0.#0")
            Case 7
                ' The two Itami slots come from the fields itami_01 and itami_02, not from
                ' Test_Side.
                mStr = Format(Out_Itami(1), "0.#0")
            Case 8
                mStr = Format(Out_Itami(2), "0.#0")
        End Select
        Return mStr
    End Function

End Class
