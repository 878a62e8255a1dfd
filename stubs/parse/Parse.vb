' Stand-in for parse.exe, EvbeLio's extraction engine: a separate program of the product that
' interprets the script language and is not rebuilt here. Called as
'   parse.exe -i <input> -c <script> -o <output> -s <sections> -l <error log>
' it checks that the script holds a statement, then writes the input's lines as the output, one
' section spanning all of them, and an empty error log. A script it can't read or that holds only
' blank lines and # comments gives a line in the error log and no output.
Module Parse

    Function Main(ByVal args() As String) As Integer
        Dim files As New Dictionary(Of String, String)
        For i As Integer = 0 To args.Length - 2 Step 2
            files(args(i)) = args(i + 1).Replace("\"c, Path.DirectorySeparatorChar)
        Next
        If Not {"-i", "-c", "-o", "-s", "-l"}.All(Function(key) files.ContainsKey(key)) Then
            Console.Error.WriteLine("usage: parse.exe -i input -c script -o output -s sections -l errorlog")
            Return 2
        End If

        Dim problem As String = Nothing
        Dim script() As String = Nothing
        Try
            script = File.ReadAllLines(files("-c"))
        Catch ex As Exception
            problem = "Cannot read script " & files("-c") & ": " & ex.Message
        End Try
        If problem Is Nothing AndAlso script.All(Function(line) line.Trim() = "" OrElse line.TrimStart().StartsWith("#")) Then
            problem = "Script " & files("-c") & " has no statements"
        End If

        Dim lines() As String = Nothing
        If problem Is Nothing Then
            Try
                lines = File.ReadAllLines(files("-i"))
            Catch ex As Exception
                problem = "Cannot read input " & files("-i") & ": " & ex.Message
            End Try
        End If

        If problem IsNot Nothing Then
            File.WriteAllText(files("-l"), problem & Environment.NewLine)
            File.WriteAllText(files("-s"), "")
            Return 1
        End If

        File.WriteAllLines(files("-o"), lines)
        File.WriteAllText(files("-s"), "Section 1: lines 1 to " & lines.Length & Environment.NewLine)
        File.WriteAllText(files("-l"), "")
        Return 0
    End Function

End Module
