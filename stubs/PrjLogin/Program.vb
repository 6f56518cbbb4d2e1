' Stand-in for the outside login launcher PrjLogin.exe that the main window starts on exit with
' "<machine>,<user>,op": prints its arguments and ends.
Module Program
    Sub Main(args As String())
        Console.WriteLine("PrjLogin " & String.Join(" ", args))
    End Sub
End Module
