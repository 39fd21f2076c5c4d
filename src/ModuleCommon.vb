Module ModuleCommon
    ''' <summary>
    ''' Value's text, padded on the left with Fill up to Length characters. A longer value stays whole.
    ''' </summary>
    Public Function Get_PaddedNum(ByVal Value As Object, ByVal Fill As String, ByVal Length As Integer) As String
        Return CStr(Value).PadLeft(Length, CChar(Fill))
    End Function

    ''' <summary>
    ''' Major, a dot, then Minor and Revision run together, as the version page's name runs them.
    ''' </summary>
    Public Function Application_GetVersion() As String
        With My.Application.Info.Version
            Return .Major & "." & .Minor & .Revision
        End With
    End Function

    Public Sub WebBrowser_InitDefault(ByVal Browser As WebBrowser, ByVal Flag As Boolean)
        Browser.ScriptErrorsSuppressed = Flag
    End Sub

    ''' <summary>
    ''' Text with every item of Targets, split at Separator, removed. String.Replace keeps "" as "";
    ''' VB's Replace would give Nothing, and under Mono that raises TextChanged again without end.
    ''' </summary>
    Public Function String_RemoveAll(ByVal Text As String, ByVal Targets As String, ByVal Separator As String) As String
        For Each Target As String In Split(Targets, Separator)
            Text = Text.Replace(Target, "")
        Next
        Return Text
    End Function

    ''' <summary>
    ''' Shows the dialog and returns the chosen file's full path, or "" when it is cancelled.
    ''' </summary>
    Public Function Dialog_Open(ByVal Dialog As OpenFileDialog, ByVal Filter As String, ByVal InitialDirectory As String, ByVal FileName As String) As String
        With Dialog
            .Filter = Filter
            .InitialDirectory = InitialDirectory
            .FileName = FileName
            If .ShowDialog() = DialogResult.OK Then Return .FileName
        End With
        Return ""
    End Function
End Module
