' Stand-in for the update engine (update-check.exe), a separate program that can't be had here.
' It only says that it ran, and in which folder.
Module Program
    Sub Main()
        Console.WriteLine("update-check ran in " & Environment.CurrentDirectory)
    End Sub
End Module
