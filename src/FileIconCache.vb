Imports System.Runtime.InteropServices

Public Class FileIconCache
    ''' <summary>
    ''' Field order and the fixed 260 and 80 character lengths must match the native SHFILEINFO
    ''' layout.
    ''' </summary>
    Private Structure FileInfoData
        Public IconHandle As IntPtr                   'A handle to the icon that represents the file
        Public IconIndex As Integer               'The index of the icon image within the system image list
        Public Attributes As UInt32               'An array of values that indicates attributes of the file object.
        <MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)> _
        Public DisplayName As String           'return name of the file
        <MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> _
        Public TypeName As String   'return the string that describes the type of file
    End Structure
    'This code allows you to get an icon for a file based on file path as string
    <DllImport("Shell32.dll", EntryPoint:="SHGetFileInfo")> _
    Private Shared Function GetFileInfo(ByVal path As String, _
            ByVal fileAttributes As UInt32, ByRef info As FileInfoData, _
            ByVal infoSize As UInt32, ByVal flags As UInt32) As IntPtr
    End Function
    ''' <summary>
    ''' Keys are extensions compared case-sensitively, so ".TXT" and ".txt" get separate entries.
    ''' </summary>
    Public Shared IconCache As New Dictionary(Of String, Icon)
    Public Shared Function GetFileIcon(ByVal filePath As String) As Icon
        Try
            Dim extension As String = IO.Path.GetExtension(filePath)
            Dim fileIcon As Icon
            IconCache.TryGetValue(extension, fileIcon)
            If fileIcon IsNot Nothing Then Return fileIcon
            Dim info As New FileInfoData
            ' &H111 asks for a small icon from the attributes alone, so the file itself need not
            ' exist.
            GetFileInfo(extension, 128, info, Convert.ToUInt32(Marshal.SizeOf(info)), Convert.ToUInt32(&H111))
            fileIcon = Icon.FromHandle(info.IconHandle)
            IconCache.Add(extension, fileIcon)
            Return fileIcon
        Catch ex As Exception
            ' The fallback icon is not cached, so a later call for the same extension tries again.
            Return My.Resources.איקון
        End Try
    End Function
End Class
