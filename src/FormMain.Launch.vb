Partial Class FormMain
    ''' <summary>Milliseconds left before the automatic launch.</summary>
    Private TimerCount As Integer
    ''' <summary>Set by the Launch button: the launch was asked for by hand.</summary>
    Private FlagForce As Boolean
    ''' <summary>HsBiLnet.ini beside the program.</summary>
    Private ReadOnly IniFile As String = IO.Path.Combine(Application.StartupPath, "HsBiLnet.ini")

    Private Sub Initialize_All()
        TimerCount = 3000
    End Sub

    ''' <summary>
    ''' Reads HsBiLnet.ini beside the program: Key=Value lines, UTF-8. A missing file or key leaves
    ''' the designer's text.
    ''' </summary>
    Private Sub Load_INI()
        If Not IO.File.Exists(IniFile) Then Exit Sub
        For Each Line As String In IO.File.ReadAllLines(IniFile, System.Text.Encoding.UTF8)
            Dim Item() As String = Split(Line, "=", 2)
            If Item.Length < 2 Then Continue For
            Select Case Item(0)
                Case "ID" : TextID.Text = Item(1)
                Case "PW" : TextPW.Text = Item(1)
                Case "P2" : TextP2.Text = Item(1)
                Case "Path" : TextPath.Text = Item(1)
                Case "Chart" : ButtonChart.Checked = CBool(Item(1))
            End Select
        Next
    End Sub

    Private Sub Save_INI()
        IO.File.WriteAllLines(IniFile, New String() {
            "ID=" & TextID.Text, "PW=" & TextPW.Text, "P2=" & TextP2.Text,
            "Path=" & TextPath.Text, "Chart=" & ButtonChart.Checked}, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Starts the program at TextPath with the login, then the auto-exit countdown (TimerFin).
    ''' </summary>
    Private Sub Launch_HSBI()
        If Not IO.File.Exists(TextPath.Text) Then
            MsgBox("実行ファイルが見つかりません。実行パスを設定して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Process.Start(TextPath.Text, """" & TextID.Text & """ """ & TextPW.Text & """ """ & TextP2.Text & """ " & ButtonChart.Checked)
        TimerFin.Start()
    End Sub
End Class
