' Stand-in for Windows' shell automation (Shell32, ProgId "Shell.Application"), which cannot be had
' under Mono. Only what EvbeLio calls: BrowseForFolder and the chosen folder's Self.Path.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace Shell32

    <ProgId("Shell.Application")> Public Class Shell
        ''' <summary>
        ''' Shows a folder dialog; Nothing when the user cancels. hwnd and options are not needed by
        ''' the WinForms dialog.
        ''' </summary>
        Public Function BrowseForFolder(ByVal hwnd As Integer, ByVal title As String, ByVal options As Integer) As Folder
            Using dialog As New FolderBrowserDialog()
                dialog.Description = title
                If dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
                Return New Folder(dialog.SelectedPath)
            End Using
        End Function
    End Class

    Public Class Folder
        Private ReadOnly item As FolderItem
        Public Sub New(ByVal path As String)
            item = New FolderItem(path)
        End Sub
        Public ReadOnly Property Self() As FolderItem
            Get
                Return item
            End Get
        End Property
    End Class

    Public Class FolderItem
        Private ReadOnly itemPath As String
        Public Sub New(ByVal path As String)
            itemPath = path
        End Sub
        Public ReadOnly Property Path() As String
            Get
                Return itemPath
            End Get
        End Property
    End Class

End Namespace
