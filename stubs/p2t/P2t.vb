' Stand-in for p2t.exe, EvbeLio's PDF converter, a separate program of the product. Called as
'   p2t.exe <file.pdf> <out.pdftext>
' it hands the conversion to pdftotext (poppler-utils) and writes the text as UTF-16 with a
' byte-order mark, which is what EvbeLio's unicodeToAscii reads back.
Imports System.Diagnostics
Imports System.Text

Module P2t

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: p2t.exe file.pdf out.pdftext")
            Return 2
        End If
        Dim pdf As String = args(0).Replace("\"c, Path.DirectorySeparatorChar)
        Dim target As String = args(1).Replace("\"c, Path.DirectorySeparatorChar)

        Dim start As New ProcessStartInfo("pdftotext", "-layout -nopgbrk """ & pdf & """ -")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.StandardOutputEncoding = Encoding.UTF8
        Dim text As String
        Using converter As Process = Process.Start(start)
            text = converter.StandardOutput.ReadToEnd()
            converter.WaitForExit()
            If converter.ExitCode <> 0 Then Return converter.ExitCode
        End Using

        File.WriteAllText(target, text, New UnicodeEncoding(False, True))
        Return 0
    End Function

End Module
