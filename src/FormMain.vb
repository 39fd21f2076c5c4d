''' <summary>
''' A launcher window that shows a version-specific web page, loads saved settings and then starts a
''' program, either by a manual button or by a countdown. TimerStart counts down the shared
''' TimerCount and calls Launch_HSBI once it goes below zero, but only if the ID and password fields
''' no longer hold their placeholder text. Focusing any input field cancels that countdown. TimerFin
''' drains the progress bar, then saves settings and ends the process. ButtonStop halts this and
''' re-enables the launch button.
''' </summary>
Public Class FormMain
    Private Sub ButtonHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Process.Start("explorer", "http://hsbi-launcher.example/Windows_HSBILauncher.htm")
    End Sub

    Private Sub FormMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call Save_INI()
    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Initialize_All()
        ' The page name is the major version passed through Get_PaddedNum, followed directly by
        ' minor and revision with no separator. For example, minor 1 and revision 23 give "123".
        WebMain.Navigate("http://hsbi-launcher.example/NsVersion/HSBI/Version_" & Get_PaddedNum(My.Application.Info.Version.Major, "0", 2) & My.Application.Info.Version.Minor & My.Application.Info.Version.Revision & ".htm")
        Call Load_INI()
        Me.Text = "HSBIランチャ Ver." & Application_GetVersion() & " For SBI証券 HYPER-SBI"

        Call WebBrowser_InitDefault(WebMain, True)
        ButtonLaunch.Enabled = False
    End Sub
    Private Sub ButtonLaunch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLaunch.Click
        ' FlagForce is set only on this manual path, not when TimerStart launches.
        FlagForce = True
        Call Launch_HSBI()
    End Sub
    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        ' Stops the countdown without launching when both ID and password still show their
        ' placeholders.
        If TextID.Text = "ユーザーネーム" And TextPW.Text = "パスワード" Then TimerStart.Stop() : Exit Sub
        ' Each tick subtracts the interval. For example, with TimerCount 3000 and interval 1000,
        ' the fourth tick yields -1000 and proceeds.
        TimerCount -= TimerStart.Interval
        If 0 <= TimerCount Then Exit Sub
        TimerStart.Stop()
        ' Launches only when both fields changed. If just one is filled, the timer stops and
        ' nothing starts.
        If TextID.Text <> "ユーザーネーム" And TextPW.Text <> "パスワード" Then
            Call Launch_HSBI()
        End If
    End Sub
    Private Sub TimerFin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFin.Tick
        ' While ButtonStop is checked the countdown is frozen, not reset.
        If ButtonStop.Checked Then Exit Sub
        ' Math.Max clamps the value so it never goes below Minimum, where assigning it would
        ' throw.
        PBar.Value = Math.Max(PBar.Minimum, PBar.Value - TimerFin.Interval)
        If PBar.Value <= PBar.Minimum Then
            ' End terminates at once without raising FormClosed, so settings must be saved here.
            Call Save_INI()
            End
        End If
    End Sub

    ''' <summary>
    ''' Selects all text, clears the placeholder, stops the guide's blinking while leaving it
    ''' visible, and cancels auto-launch.
    ''' </summary>
    Private Sub TextID_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextID.GotFocus
        With TextID
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
            If .Text = "ユーザーネーム" Then
                .Text = ""
                TimerBlink.Enabled = False : PictureGuide.Visible = True
            End If
        End With
        TimerStart.Stop()
    End Sub

    Private Sub TextPW_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextPW.GotFocus
        With TextPW
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
            If .Text = "パスワード" Then
                .Text = ""
                TimerBlink.Enabled = False : PictureGuide.Visible = True
            End If
        End With
        TimerStart.Stop()
    End Sub

    Private Sub TextP2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextP2.GotFocus
        With TextP2
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
            If .Text = "取引パスワード" Then
                .Text = ""
                TimerBlink.Enabled = False : PictureGuide.Visible = True
            End If
        End With
        TimerStart.Stop()
    End Sub

    Private Sub TextPath_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextPath.GotFocus
        With TextPath
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
            If .Text = "HYPER SBIの実行ファイルをフルパスで設定して下さい" Then
                .Text = "" : TimerBlink.Enabled = False : PictureGuide.Visible = True
            End If
        End With
        TimerStart.Stop()
    End Sub

    Private Sub Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextID.TextChanged, TextPW.TextChanged, TextPath.TextChanged, TextP2.TextChanged
        With CType(sender, TextBox)
            .Text = String_RemoveAll(.Text, vbCr & "," & vbLf, ",")
        End With
    End Sub

    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        ' A click always leaves ButtonStop checked, so the block below always runs. Afterwards
        ' only manual launch remains.
        If Not ButtonStop.Checked Then
            ButtonStop.Checked = True
        End If
        If ButtonStop.Checked Then
            PBar.Value = PBar.Maximum
            TimerFin.Stop()
            ButtonLaunch.Enabled = True
            TimerStart.Enabled = False
        End If
    End Sub

    Private Sub TimerBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBlink.Tick
        PictureGuide.Visible = Not PictureGuide.Visible
    End Sub

    Private Sub ButtonPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPath.Click
        ' The path field changes only when Dialog_Open returns a non-empty string.
        Dim S As String = Dialog_Open(ODlg, "実行ファイル(*.exe)|*.exe", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "")
        If S <> "" Then
            TextPath.Text = S
        End If
    End Sub
End Class
