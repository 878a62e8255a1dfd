' Stand-in for the Windows Script Host FileSystemObject (ProgId "Scripting.FileSystemObject"), which
' cannot be had under Mono. Only what EvbeLio calls: OpenTextFile for writing, CreateTextFile, and
' GetFile with Size and Delete.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting

    <ProgId("Scripting.FileSystemObject")> Public Class FileSystemObject
        ''' <summary>
        ''' EvbeLio only opens with mode 2 (ForWriting), which empties the file first.
        ''' </summary>
        Public Function OpenTextFile(ByVal fileName As String, ByVal ioMode As Integer) As TextStream
            Return New TextStream(New StreamWriter(fileName, False))
        End Function

        Public Function CreateTextFile(ByVal fileName As String, ByVal overwrite As Boolean) As TextStream
            Return New TextStream(New StreamWriter(New FileStream(fileName, If(overwrite, FileMode.Create, FileMode.CreateNew))))
        End Function

        Public Function GetFile(ByVal fileName As String) As File
            If Not System.IO.File.Exists(fileName) Then Throw New FileNotFoundException("File not found", fileName)
            Return New File(fileName)
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly writer As StreamWriter
        Public Sub New(ByVal target As StreamWriter)
            writer = target
        End Sub
        Public Sub Write(ByVal text As String)
            writer.Write(text)
        End Sub
        Public Sub Close()
            writer.Close()
        End Sub
    End Class

    Public Class File
        Private ReadOnly info As FileInfo
        Public Sub New(ByVal fileName As String)
            info = New FileInfo(fileName)
        End Sub
        Public ReadOnly Property Size() As Long
            Get
                info.Refresh()
                Return info.Length
            End Get
        End Property
        ''' <summary>
        ''' force also removes a read-only file.
        ''' </summary>
        Public Sub Delete(Optional ByVal force As Boolean = False)
            If force Then info.Attributes = info.Attributes And Not FileAttributes.ReadOnly
            info.Delete()
        End Sub
    End Class

End Namespace
