Imports Hindi_English_Typing_Tool

' The rules that the licence check rests on, read from the program's files beside it.
Public Class LicenceRulesTests
    ''' <summary>
    ''' Both licence checks read the files beside the program, so each test writes those files with
    ''' SetFiles before calling them.
    ''' </summary>
    Private ReadOnly security As New SecurityManager()

    ' A first line of 30 characters holds the expiry date: the day at 29 and 14, the month at 24
    ' and 9, the year's last two digits at 19 and 4.
    Private Shared Function ExpiryLine(ByVal day As String, ByVal month As String, ByVal year As String) As String
        ' Filler X's mark each position that holds no date digit; for example ExpiryLine("05",
        ' "01", "20") puts 0 at 29, 5 at 14, 0 at 24, 1 at 9, 2 at 19 and 0 at 4.
        Dim line = New String("X"c, 30).ToCharArray()
        line(29) = day(0) : line(14) = day(1)
        line(24) = month(0) : line(9) = month(1)
        line(19) = year(0) : line(4) = year(1)
        Return New String(line)
    End Function

    <Fact>
    Public Sub IsApplicationExpiredReadsTheDateFromAThirtyCharacterLine()
        ' With the century put in front, this is 5 January 2020, which is past, so the licence
        ' counts as expired.
        SetFiles(Nothing, ExpiryLine("05", "01", "20"))
        Assert.True(security.IsApplicationExpired())

        SetFiles(Nothing, ExpiryLine("31", "12", "99"))
        Assert.False(security.IsApplicationExpired())

        ' A key line of 29 characters is not the 30-character form, so no expiry date is read from
        ' it.
        SetFiles(Nothing, "AAAA-BBBB-CCCC-DDDD-EEEE-FFFF")
        Assert.False(security.IsApplicationExpired())
    End Sub

    <Fact>
    Public Sub IsRegisteredApplicationIsFalseWithoutALicenceFileOrWithAWrongKey()
        SetFiles(Nothing, Nothing)
        Assert.False(security.IsRegisteredApplication())
        ' With no licence file, the check leaves an empty one behind.
        Assert.Equal("", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "license.lic")))

        SetFiles(Nothing, "AAAA-BBBB-CCCC-DDDD-EEEE-FFFF" & vbCrLf)
        Assert.False(security.IsRegisteredApplication())
    End Sub

    <Fact>
    Public Sub ARecordedTimeAndAWrongKeyStillEndInTrialMode()
        ' A recorded time equal to now is no setback of the clock and the key is wrong, so the
        ' licence state settles on "Yes" and the window shows trial mode.
        SetFiles(Now.ToString("o"), "AAAA-BBBB-CCCC-DDDD-EEEE-FFFF" & vbCrLf)

        Using main = StartMain()
            Assert.Equal("Yes", CON_LICENCE_EXPIRE_BY_DATE)
            Assert.Equal("Hindi English Typing Tool: (Trail Mode).", main.Text)
            Assert.True(main.btn_start.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClockManipulationIsARecordedTimeAheadOfTheClock()
        ' A recorded time a day ahead counts as the clock set back, and the file keeps that time
        ' unchanged.
        Dim ahead = Now.AddDays(1).ToString("o")
        SetFiles(ahead, Nothing)
        Assert.True(ClockManipulationDetector.DetectClockManipulation())
        Assert.Equal(ahead, IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "LicenceDate.dat")))

        SetFiles(Now.AddDays(-1).ToString("o"), Nothing)
        ' Taken before the call, so the newly recorded time must fall between this moment and Now
        ' afterwards.
        Dim before = Now
        Assert.False(ClockManipulationDetector.DetectClockManipulation())
        Dim recorded = DateTime.Parse(IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "LicenceDate.dat")))
        Assert.InRange(recorded, before, Now)
    End Sub

    <Fact>
    Public Sub Simple3DesDecryptsWhatItEncrypts()
        ' The ciphertext must differ from the text, and the same pass phrase must turn it back
        ' into the original.
        Dim cipher As New Simple3Des("a pass phrase")
        Dim secret = cipher.EncryptData("Typing 123")

        Assert.NotEqual("Typing 123", secret)
        Assert.Equal("Typing 123", cipher.DecryptData(secret))
    End Sub
End Class
