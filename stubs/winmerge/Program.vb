' Stand-in for WinMerge, which these machines lack: "winmerge.exe /r LEFT RIGHT" compares the two
' folders recursively (paths may arrive with Windows backslashes) and prints each file that is only
' on one side or differs, then a summary line.
Imports System.IO
Imports System.Linq

Module Program

    Function Main(args As String()) As Integer
        Dim paths = args.Where(Function(a) Not a.Equals("/r", StringComparison.OrdinalIgnoreCase)).
            Select(Function(a) a.Replace("\"c, Path.DirectorySeparatorChar)).ToArray()
        If paths.Length <> 2 Then
            Console.Error.WriteLine("usage: winmerge.exe /r LEFT RIGHT")
            Return 2
        End If
        Dim left = Files(paths(0)), right = Files(paths(1))
        Dim differences As Integer = 0
        For Each name In left.Union(right).OrderBy(Function(n) n, StringComparer.Ordinal)
            Dim status As String = Nothing
            If Not right.Contains(name) Then
                status = "only in " + paths(0)
            ElseIf Not left.Contains(name) Then
                status = "only in " + paths(1)
            ElseIf Not File.ReadAllBytes(Path.Combine(paths(0), name)).SequenceEqual(File.ReadAllBytes(Path.Combine(paths(1), name))) Then
                status = "differs"
            End If
            If status IsNot Nothing Then
                Console.WriteLine(name + ": " + status)
                differences += 1
            End If
        Next
        Console.WriteLine(differences.ToString() + " difference(s) between " + paths(0) + " and " + paths(1))
        Return If(differences = 0, 0, 1)
    End Function

    Private Function Files(folder As String) As HashSet(Of String)
        If Not Directory.Exists(folder) Then Return New HashSet(Of String)
        Return New HashSet(Of String)(Directory.GetFiles(folder, "*", SearchOption.AllDirectories).
            Select(Function(f) f.Substring(folder.TrimEnd(Path.DirectorySeparatorChar).Length + 1)))
    End Function

End Module
