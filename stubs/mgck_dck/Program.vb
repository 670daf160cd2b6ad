' Stand-in for the dock program mgck_dck.exe, which is another program and is not part of this
' project: it only tells that it was started, and where, and ends.
Module Program
    Sub Main()
        Console.WriteLine("mgck_dck started in " & Environment.CurrentDirectory)
    End Sub
End Module
