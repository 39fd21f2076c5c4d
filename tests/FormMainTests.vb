''' <summary>
''' Drives FormMain as the program shows it. The ETLogin stand-in is built beside these tests and
''' records each start in ETLogin.log; no test lets TimerFin reach zero, whose End would stop the runner.
''' </summary>
Public Class FormMainTests
    Implements IDisposable
    ' The program keeps its INI beside the running executable, which is the test host here.
    Private ReadOnly IniFile As String = IO.Path.Combine(Application.StartupPath, "HsBiLnet.ini")
    ''' <summary>
    ''' Test output folder: the ETLogin executable and its log are expected here, while the INI path
    ''' follows Application.StartupPath.
    ''' </summary>
    Private Shared ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly ETLoginExe As String = IO.Path.Combine(Here, "ETLogin.exe")
    Private ReadOnly ETLoginLog As String = IO.Path.Combine(Here, "ETLogin.log")

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test so no saved INI is carried into the next one; File.Delete does
        ' nothing when the file is absent.
        IO.File.Delete(IniFile)
    End Sub

    ''' <summary>Saves an INI with the given login and the stand-in's path, then shows the form.</summary>
    Private Function Open(ByVal ID As String, ByVal PW As String) As FormMain
        ' ETLogin appends to its log, so the old log is cleared first and Logged then sees only
        ' this test's launches.
        IO.File.Delete(ETLoginLog)
        ' Lines in the same Key=Value order and UTF-8 that Save_INI writes; Path points at
        ' ETLogin.exe so a launch only leaves a log line.
        IO.File.WriteAllLines(IniFile, New String() {"ID=" & ID, "PW=" & PW, "P2=trade", "Path=" & ETLoginExe, "Chart=False"}, System.Text.Encoding.UTF8)
        Dim Form As New FormMain
        Form.Show()
        Return Form
    End Function

    ''' <summary>Pumps the form's messages until Condition holds or Seconds pass.</summary>
    Private Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Double = 15) As Boolean
        ' DoEvents lets the form's timers and events run on this thread while the loop waits.
        Dim Deadline As Date = Date.Now.AddSeconds(Seconds)
        Do Until Condition() OrElse Date.Now > Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        ' Rechecked after the loop so the result is right even when the deadline and the condition
        ' meet at once.
        Return Condition()
    End Function

    ''' <summary>
    ''' Returns "" for a missing file, so a comparison with "" means nothing was launched.
    ''' </summary>
    Private Function Logged(ByVal File As String) As String
        If IO.File.Exists(File) Then Return IO.File.ReadAllText(File)
        Return ""
    End Function

    <Fact>
    Public Sub Start_LoadsSavedSettingsAndShowsTheVersion()
        Using Form As FormMain = Open("taro", "secret")
            Assert.Equal({"taro", "secret", "trade", ETLoginExe}, {Form.TextID.Text, Form.TextPW.Text, Form.TextP2.Text, Form.TextPath.Text})
            Assert.False(Form.ButtonChart.Checked)
            Assert.Contains("Ver.1.00", Form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Close_SavesTheFields()
        Dim Form As FormMain = Open("taro", "secret")
        Form.TextID.Text = "hanako"
        ' Chart starts False from the INI, so one click should turn it True.
        Form.ButtonChart.PerformClick()
        Form.Close()
        ' Expected in the order Save_INI writes; a Boolean joined to text gives "True".
        Assert.Equal({"ID=hanako", "PW=secret", "P2=trade", "Path=" & ETLoginExe, "Chart=True"}, IO.File.ReadAllLines(IniFile))
    End Sub

    <Fact>
    Public Sub Countdown_LaunchesOnlyWithIDAndPasswordChanged()
        Using Form As FormMain = Open("taro", "secret")
            Assert.True(WaitFor(Function() Form.TimerFin.Enabled))
            ' A bar below its maximum shows the countdown has started.
            Assert.True(WaitFor(Function() Form.PBar.Value < Form.PBar.Maximum))
            Form.ButtonStop.PerformClick()
            Assert.False(Form.TimerFin.Enabled)
            Assert.Equal(Form.PBar.Maximum, Form.PBar.Value)
            Assert.True(WaitFor(Function() Logged(ETLoginLog) <> ""))
            ' Process.Start passes the quoted ID, PW and P2, then Checked; ETLogin joins them with
            ' tabs: taro, secret, trade, False, then a line feed.
            Assert.Equal("taro" & vbTab & "secret" & vbTab & "trade" & vbTab & "False" & vbLf, Logged(ETLoginLog))
        End Using
        ' With the Japanese password, with or without the Japanese ID, no launch is expected.
        For Each Login As String() In {New String() {"ユーザーネーム", "パスワード"}, New String() {"taro", "パスワード"}}
            Using Form As FormMain = Open(Login(0), Login(1))
                ' Waits for the start timer to stop by itself; then the finish timer must be off
                ' and the log empty.
                Assert.True(WaitFor(Function() Not Form.TimerStart.Enabled))
                Assert.False(Form.TimerFin.Enabled)
                Assert.Equal("", Logged(ETLoginLog))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Stop_EnablesLaunchWhichStartsTheProgramByHand()
        Using Form As FormMain = Open("taro", "secret")
            Assert.False(Form.ButtonLaunch.Enabled)
            Form.ButtonStop.PerformClick()
            ' After two clicks, Stop is expected to stay checked and Launch to become usable.
            Form.ButtonStop.PerformClick()
            Assert.True(Form.ButtonStop.Checked)
            Assert.True(Form.ButtonLaunch.Enabled)
            Assert.False(Form.TimerStart.Enabled)
            Form.ButtonLaunch.PerformClick()
            Assert.True(WaitFor(Function() Logged(ETLoginLog) <> ""))
            Assert.Equal("taro" & vbTab & "secret" & vbTab & "trade" & vbTab & "False" & vbLf, Logged(ETLoginLog))
            Assert.Equal(Form.PBar.Maximum, Form.PBar.Value)
        End Using
    End Sub

    <Fact>
    Public Sub TextChanged_RemovesLineBreaks()
        Using Form As FormMain = Open("ユーザーネーム", "パスワード")
            ' CRLF and LF both go, leaving "trade".
            Form.TextP2.Text = "tr" & vbCrLf & "ad" & vbLf & "e"
            Assert.Equal("trade", Form.TextP2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Focus_EmptiesThePlaceholderAndStopsTheCountdown()
        Using Form As FormMain = Open("ユーザーネーム", "secret")
            ' The form is activated first so the focus request reaches the text box.
            Form.Activate()
            Form.TextID.Focus()
            Assert.True(WaitFor(Function() Form.TextID.Text = ""))
            Assert.False(Form.TimerStart.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Help_OpensTheOnlineDocument()
        ' Four levels up from the test output folder, where the explorer log is expected.
        Dim Stubs As String = IO.Path.GetFullPath(IO.Path.Combine(Here, "../../../../stubs"))
        Dim ExplorerLog As String = IO.Path.Combine(Stubs, "explorer.log")
        IO.File.Delete(ExplorerLog)
        Using Form As FormMain = Open("ユーザーネーム", "パスワード")
            Form.ButtonHelp.PerformClick()
            Assert.True(WaitFor(Function() Logged(ExplorerLog) <> ""))
            Assert.Equal("http://hsbi-launcher.example/Windows_HSBILauncher.htm" & vbLf, Logged(ExplorerLog))
        End Using
    End Sub
End Class
