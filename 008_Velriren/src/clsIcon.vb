Imports System.Runtime.InteropServices

''' <summary>
''' The icon of a file type, for the attachment lists.
''' </summary>
Public Class clsIcon

    Public Enum IconSize
        LargeIcon = &H0
        SmallIcon = &H1
    End Enum

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Private Structure SHFILEINFO
        Public hIcon As IntPtr
        Public iIcon As Integer
        Public dwAttributes As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

    Private Const SHGFI_ICON As Integer = &H100
    Private Const SHGFI_TYPENAME As Integer = &H400
    Private Const SHGFI_USEFILEATTRIBUTES As Integer = &H10
    Private Const FILE_ATTRIBUTE_NORMAL As Integer = &H80

    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    ''' <summary>
    ''' The icon the system registers for files with this extension (".txt"), and its type name in
    ''' typeName. Where there is none, or no Windows shell to ask (Mono), a generic system icon.
    ''' </summary>
    Public Shared Function GetDefaultIcon(ByVal extension As String, ByVal size As IconSize, ByRef typeName As String) As Icon
        Try
            Dim info As New SHFILEINFO
            SHGetFileInfo(extension, FILE_ATTRIBUTE_NORMAL, info, Marshal.SizeOf(info), SHGFI_ICON Or SHGFI_TYPENAME Or SHGFI_USEFILEATTRIBUTES Or size)
            If info.hIcon <> IntPtr.Zero Then
                Dim registered As Icon = CType(Icon.FromHandle(info.hIcon).Clone(), Icon)
                DestroyIcon(info.hIcon)
                typeName = info.szTypeName
                Return registered
            End If
        Catch ex As Exception
        End Try
        Return SystemIcons.WinLogo
    End Function
End Class
