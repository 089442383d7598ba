' Stand-in for Notepad, which these machines lack: it shows the text file it is given by printing
' it to the terminal the program was started from. Mono drops the backslash from the program's
' "folder\file" argument, so where the argument is not a file, its longest leading part that is
' an existing folder is taken as the folder and the rest as the file name in it.
Module Notepad

    Sub Main(args As String())
        Dim path = String.Join(" ", args)
        If Not IO.File.Exists(path) Then
            For cut = path.Length - 1 To 1 Step -1
                If IO.Directory.Exists(path.Substring(0, cut)) Then
                    path = IO.Path.Combine(path.Substring(0, cut), path.Substring(cut))
                    Exit For
                End If
            Next
        End If
        If IO.File.Exists(path) Then
            Console.Write(IO.File.ReadAllText(path))
        Else
            Console.Error.WriteLine("notepad: cannot open " & path)
        End If
    End Sub

End Module
