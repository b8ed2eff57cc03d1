' Stand-in for the game's dedicated server (bf2_w32ded.exe), which can't be had here. It prints the
' arguments it got and the map rotation it read from the files named after +config and +mapList,
' then stays up until it is killed. Where either file is missing it says so and exits with code 1.
Imports System.IO

Module Server

    Function Main(ByVal args As String()) As Integer
        Console.WriteLine("Server arguments: " & String.Join(" ", args))
        Dim config As String = FileArgument(args, "+config")
        Dim mapList As String = FileArgument(args, "+mapList")

        For Each f As String In New String() {config, mapList}
            If f Is Nothing OrElse Not File.Exists(f) Then
                Console.WriteLine("Server: file not found: " & f)
                Return 1
            End If
        Next

        Console.WriteLine("Server rotation:")
        For Each line As String In File.ReadAllLines(mapList)
            Console.WriteLine("  " & line)
        Next
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function

    ' The path after the switch, relative to the working folder, with the server's backslashes.
    Function FileArgument(ByVal args As String(), ByVal switch As String) As String
        Dim i As Integer = Array.IndexOf(args, switch)
        If i < 0 OrElse i + 1 >= args.Length Then Return Nothing
        Return args(i + 1).Replace("\"c, Path.DirectorySeparatorChar)
    End Function

End Module
