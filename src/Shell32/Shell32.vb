' Declares COM interop interfaces for the shell's Shell, Folder and FolderItem objects. NameSpace
' gives a Folder for a directory, ParseName finds a file in it, and GetDetailsOf reads one of its
' detail columns. TypeIdentifier makes these local interfaces count as the same types as the
' shell's through their GUIDs.
Option Strict Off
Option Explicit On

Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Global.Shell32
''' <summary>
''' The GUID names the shell's dispatch interface; only NameSpace, which the program calls, is
''' declared.
''' </summary>
<ComImport(), Guid("D8F015C0-C278-11CE-A49E-444553540000"), TypeIdentifier()> _
Public Interface Shell
    ''' <summary>
    ''' Each DispId must match the dispatch ID of the shell's member, or calls reach the wrong
    ''' member.
    ''' </summary>
    <DispId(1610743810)> _
    Function [NameSpace](<MarshalAs(UnmanagedType.Struct), [In]()> ByVal vDir As Object) As <MarshalAs(UnmanagedType.Interface)> Folder
End Interface
''' <summary>
''' DefaultMember makes Title the default property of a Folder.
''' </summary>
<ComImport(), Guid("BBCBDE60-C3FF-11CE-8350-444553540000"), TypeIdentifier(), DefaultMember("Title")> _
Public Interface Folder
    <DispId(0)> _
    ReadOnly Property Title() As <MarshalAs(UnmanagedType.BStr)> String
    <DispId(1610743813)> _
    Function ParseName(<MarshalAs(UnmanagedType.BStr), [In]()> ByVal bName As String) As <MarshalAs(UnmanagedType.Interface)> FolderItem
    <DispId(1610743817)> _
    Function GetDetailsOf(<MarshalAs(UnmanagedType.Struct), [In]()> ByVal vItem As Object, <[In]()> ByVal iColumn As Integer) As <MarshalAs(UnmanagedType.BStr)> String
End Interface
<ComImport(), Guid("FAC32C80-CBE4-11CE-8350-444553540000"), TypeIdentifier(), DefaultMember("Name")> _
Public Interface FolderItem
    <DispId(0)> _
    Property Name() As <MarshalAs(UnmanagedType.BStr)> String
End Interface
End Namespace
