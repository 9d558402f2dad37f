''' <summary>The scoring rules of OutTestData.CalcTestData, on records read through the program's recordset.</summary>
Public Class ScoringTests
    ''' <summary>
    ''' Expected score texts are built from these side prefixes, so the assertions hold in whichever
    ''' resource language the build carries.
    ''' </summary>
    Private ReadOnly s1 As String = FenveVik.My.Resources.Report_Side1
    Private ReadOnly s2 As String = FenveVik.My.Resources.Report_Side2

    ''' <summary>
    ''' Points the shared settings object at the root's settings file and loads it, then opens the
    ''' shared connection on the root's database. Each test calls this after adding its records,
    ''' because Score reads through this connection.
    ''' </summary>
    Private Shared Sub Open(root As DataRoot)
        Torveno_INI.FileName = Path.Combine(root.DataPath, "Torveno.ini")
        LoadIniFile()
        DB_Torveno.ConnectionString = "Data Source=" & root.Database
        DB_Torveno.Open()
    End Sub

    ''' <summary>
    ''' Opens the shared recordset on the row with the given test id, has a new OutTestData compute
    ''' its scores from it, and closes the recordset in Finally. That lets the next call reopen it
    ''' even when the calculation throws. With oneLine False, a both-sides record gives one line per
    ''' side joined by vbCrLf.
    ''' </summary>
    Private Shared Function Score(testId As String, Optional oneLine As Boolean = True) As OutTestData
        RsData.Open("[data] where [Test_ID]='" & testId & "'", DB_Torveno, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
            Dim result As New OutTestData
            result.CalcTestData(RsData, oneLine)
            Return result
        Finally
            RsData.Close()
        End Try
    End Function

    ''' <summary>
    ''' The four summary texts in the order of the result list's score columns; the last is the sum
    ''' of the other three.
    ''' </summary>
    Private Shared Function Texts(d As OutTestData) As String()
        Return {d.mUndo_Str, d.mChikaku_Str, d.mitami_Str, d.mTotal_Str}
    End Function

    <Fact>
    Public Sub TheTestedSide_DecidesWhichScoresAreReported()
        Using root As New DataRoot()
            root.AddTest("G", "R", "2026/04/10", 3, side:=0, changes:="SMS_01 = 2, SMS_02 = 2, SMS_03 = 2, STI_01 = 1, STI_02 = 1, STI_03 = 1, STI_04 = 1, STI_05 = 1, STI_06 = 1, MMT_01 = 1")
            root.AddTest("G", "L", "2026/04/10", 3, side:=1, changes:="SMS_04 = 1, SMS_05 = 1, SMS_06 = 1, S2PD_02 = 1, MMT_03 = 1, MMT_04 = 2")
            root.AddTest("G", "B", "2026/04/10", 3, side:=2)
            Open(root)

            ' Median: SEMES 9/15, S2PD 3/3, STI 2 of 6 sites, Sollerman 12/12; MMT 4/5 and grip ratio 1.
            Dim r As OutTestData = Score("R")
            ' First text: (0.60 + 1.00 + 0.33 + 1.00) / 4 = 0.7325, shown as 0.73. Second: (0.80 +
            ' 1.00) / 2 = 0.9, shown with one decimal. Total: 0.7325 + 0.9 + 1.00 = 2.63. The pain
            ' text carries no side prefix.
            Assert.Equal({s1 & "0.73", s1 & "0.9", "1.00", s1 & "2.63"}, Texts(r))
            Assert.Equal({s1 & "0.60", s1 & "0.33"}, {r.GetTest_Str(1, True), r.GetTest_Str(3, True)})
            Dim pt As String = FenveVik.My.Resources.Report_Point
            ' A stored SEMES value of 2 is listed as 3 points for each of the three items, which
            ' makes the 9 of 15 above.
            Assert.Equal("A   3" & pt & vbCrLf & "B   3" & pt & vbCrLf & "C   3" & pt & vbCrLf, r.GetSemesData())
            ' Ulnar: SEMES 12/15, S2PD 2/3, no STI, Sollerman 12/12; MMT 12/15 and grip ratio 1.
            Dim l As OutTestData = Score("L")
            ' No STI counts as 0, so (0.80 + 0.67 + 0 + 1.00) / 4 = 0.617, shown as 0.62. Total:
            ' 0.617 + 0.9 + 1.00 = 2.52.
            Assert.Equal({s2 & "0.62", s2 & "0.9", "1.00", s2 & "2.52"}, Texts(l))
            ' Only the S2PD item set on the ulnar side is listed.
            Assert.Equal("H   2" & pt & vbCrLf, l.GetS2PDData())
            ' Side 2 with oneLine False reports both sides, each line with its own prefix, on an
            ' untouched record.
            Dim b As OutTestData = Score("B", oneLine:=False)
            Assert.Equal({s1 & "0.75" & vbCrLf & s2 & "0.75", s1 & "1" & vbCrLf & s2 & "1", "1.00", s1 & "2.75" & vbCrLf & s2 & "2.75"}, Texts(b))
        End Using
    End Sub

    <Fact>
    Public Sub TheGripRatio_IsTheTestedHandOverTheOther()
        Using root As New DataRoot()
            Dim grip As String = "JMR_01 = '40', JMR_02 = '40', JMR_03 = '40'"
            root.AddTest("G", "RightHand", "2026/04/10", 3, hand:=0, changes:=grip)
            root.AddTest("G", "LeftHand", "2026/04/10", 3, hand:=1, changes:=grip)
            root.AddTest("G", "NoLeftGrip", "2026/04/10", 3, hand:=0, changes:="JMR_04 = '0', JMR_05 = '0', JMR_06 = '0'")
            Open(root)

            Dim right As OutTestData = Score("RightHand")
            ' The tested right hand reads 40 against the other hand's 20, so the ratio is 2.00.
            ' The second text averages 1.00 and 2.00 to 1.5.
            Assert.Equal({"2.00", s1 & "1.5"}, {right.GetTest_Str(6, True), right.mChikaku_Str})
            Assert.Equal(FenveVik.My.Resources.Report_Right & "40kg" & vbCrLf & FenveVik.My.Resources.Report_Left & "20kg" & vbCrLf, right.GetJamarData())
            Dim left As OutTestData = Score("LeftHand")
            ' The left hand is now the tested one: 20 / 40 = 0.50, and (1.00 + 0.50) / 2 = 0.75.
            Assert.Equal({"0.50", s1 & "0.75"}, {left.GetTest_Str(6, True), left.mChikaku_Str})
            Dim none As OutTestData = Score("NoLeftGrip")
            ' A zero grip on the other hand gives a ratio of 0.00 rather than a failure, and (1.00
            ' + 0) / 2 = 0.5.
            Assert.Equal({"0.00", s1 & "0.5"}, {none.GetTest_Str(6, True), none.mChikaku_Str})
        End Using
    End Sub

    <Fact>
    Public Sub AnUnansweredPainItem_ScoresZeroAndTheTotalTakesThePainMean()
        Using root As New DataRoot()
            root.AddTest("G", "P", "2026/04/10", 3, changes:="Itami_01 = -1")
            Open(root)

            Dim p As OutTestData = Score("P")
            ' The unanswered first pain item scores 0.00 while the second keeps 1.00. The pain
            ' text is their mean, 0.50, and the total falls to 0.75 + 1 + 0.50 = 2.25.
            Assert.Equal({"0.00", "1.00"}, {p.GetTest_Str(7, True), p.GetTest_Str(8, True)})
            Assert.Equal({s1 & "0.75", s1 & "1", "0.50", s1 & "2.25"}, Texts(p))
        End Using
    End Sub
End Class
