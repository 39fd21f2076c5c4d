' Stand-in for the trading program's login executable ETLogin.exe, which cannot be had here.
' It only records each start: one line in ETLogin.log beside this exe, the arguments separated by tabs.
Module ETLogin
    Sub Main(ByVal Args() As String)
        IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ETLogin.log"), String.Join(vbTab, Args) & vbLf)
    End Sub
End Module
