' Stand-in for the Windows shell's "Shell.Application" object, compiled into the program only when
' it is not built on Windows (there the real shell serves). The VB runtime's CreateObject finds it
' by its ProgId. It serves what frmMain.GetMusicDuration calls: NameSpace, ParseName and
' GetDetailsOf column 27, a media file's length as "hh:mm:ss", read with TagLibSharp.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Shell.Application")> _
Public Class ShellApplication
    Implements Shell32.Shell

    Public Function [NameSpace](ByVal vDir As Object) As Shell32.Folder Implements Shell32.Shell.NameSpace
        Return New ShellFolder(CStr(vDir))
    End Function
End Class

Public Class ShellFolder
    Implements Shell32.Folder
    Private ReadOnly strFolder As String

    Public Sub New(ByVal strFolder As String)
        Me.strFolder = strFolder
    End Sub

    Public ReadOnly Property Title() As String Implements Shell32.Folder.Title
        Get
            Return Path.GetFileName(strFolder)
        End Get
    End Property

    ''' <summary>
    ''' Nothing when the folder holds no such file, as the shell answers.
    ''' </summary>
    Public Function ParseName(ByVal bName As String) As Shell32.FolderItem Implements Shell32.Folder.ParseName
        Dim strFile As String = Path.Combine(strFolder, bName)
        If Not File.Exists(strFile) Then Return Nothing
        Return New ShellFolderItem(strFile)
    End Function

    ''' <summary>
    ''' Column 27 is the length; other columns are not served and give "". A file TagLibSharp
    ''' cannot read throws.
    ''' </summary>
    Public Function GetDetailsOf(ByVal vItem As Object, ByVal iColumn As Integer) As String Implements Shell32.Folder.GetDetailsOf
        If iColumn <> 27 Then Return ""
        Using objFile As TagLib.File = TagLib.File.Create(CType(vItem, ShellFolderItem).FullName)
            Return objFile.Properties.Duration.ToString("hh\:mm\:ss")
        End Using
    End Function
End Class

Public Class ShellFolderItem
    Implements Shell32.FolderItem
    Friend ReadOnly FullName As String

    Public Sub New(ByVal strFile As String)
        FullName = strFile
    End Sub

    Public Property Name() As String Implements Shell32.FolderItem.Name
        Get
            Return Path.GetFileName(FullName)
        End Get
        Set(ByVal value As String)
            Throw New NotSupportedException()
        End Set
    End Property
End Class
