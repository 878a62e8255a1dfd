' Stand-in for the four members of the Visual Basic 6 compatibility library that EvbeLio calls
' (Format, FontChangeName, FontChangeSize, CopyArray); the library is not on Mono.
Imports System.Drawing
Imports System.Text

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ''' <summary>
        ''' VB6 date patterns: yyyy or yy, m/mm month (minutes right after an hour), d/dd, h/hh
        ''' (0-23), n/nn minutes, s/ss. Any other character is copied as it is.
        ''' </summary>
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Dim value As Date = CDate(expression)
            Dim result As New StringBuilder()
            Dim afterHour As Boolean = False
            Dim i As Integer = 0
            Do While i < style.Length
                Dim c As Char = Char.ToLowerInvariant(style(i))
                Dim n As Integer = 1
                Do While i + n < style.Length AndAlso Char.ToLowerInvariant(style(i + n)) = c
                    n += 1
                Loop
                Select Case c
                    Case "y"c
                        result.Append(If(n > 2, value.Year.ToString("0000"), (value.Year Mod 100).ToString("00")))
                    Case "m"c
                        result.Append(Pad(If(afterHour, value.Minute, value.Month), n))
                    Case "d"c
                        result.Append(Pad(value.Day, n))
                    Case "h"c
                        result.Append(Pad(value.Hour, n))
                    Case "n"c
                        result.Append(Pad(value.Minute, n))
                    Case "s"c
                        result.Append(Pad(value.Second, n))
                    Case Else
                        result.Append(style, i, n)
                End Select
                If c <> " "c AndAlso c <> ":"c Then afterHour = (c = "h"c)
                i += n
            Loop
            Return result.ToString()
        End Function

        Private Function Pad(ByVal number As Integer, ByVal width As Integer) As String
            Return number.ToString(New String("0"c, Math.Min(width, 2)))
        End Function

        Public Function FontChangeName(ByVal currentFont As Font, ByVal name As String) As Font
            Return New Font(name, currentFont.Size, currentFont.Style, currentFont.Unit)
        End Function

        Public Function FontChangeSize(ByVal currentFont As Font, ByVal size As Single) As Font
            Return New Font(currentFont.FontFamily, size, currentFont.Style, currentFont.Unit)
        End Function

        Public Function CopyArray(ByVal source As Array) As Array
            If source Is Nothing Then Return Nothing
            Return CType(source.Clone(), Array)
        End Function

    End Module

End Namespace
