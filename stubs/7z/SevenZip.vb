' Stand-in for 7-Zip's 7z.exe, which the updater runs on Windows: a console program that hands
' its arguments on to Debian's 7z (package p7zip-full) and returns its exit code.
Module SevenZip
    Function Main(args As String()) As Integer
        Dim quoted = args.Select(Function(a) """" & a & """")
        Dim p = Process.Start(New ProcessStartInfo("7z", String.Join(" ", quoted)) With {.UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function
End Module
