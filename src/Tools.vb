''' <summary>
''' Appends timestamped error entries to a log file beside the executable, and lists the folders or
''' files found under a starting folder. ErrorLog builds its log path, entry header and separator
''' line by joining the single-character fields of LogText, so editing those fields changes every
''' entry written. FileLister's two public entry points reset three shared fields (the result list,
''' the hidden-system flag and the recursion flag) and then hand off to a recursive collector that
''' reads them. Calls must not overlap, because both walks use the same fields. Errors while reading
''' a folder are swallowed, so unreadable branches contribute nothing.
''' </summary>
Public Class Utilities
End Class

Module ErrorLog
    Public Sub WriteError(ByVal message As String, ByVal details As String)
        ' Each call appends (the True argument) in UTF-8 and creates the file if it is absent. An
        ' entry is the header, the current time from Now, the message and the details, each on its
        ' own line, then a line of 28 dashes. The path is the startup folder joined to PathPart1
        ' through PathPart8, and PathPart1 supplies the backslash separator.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & LogText.PathPart1 & LogText.PathPart2 & LogText.PathPart3 & LogText.PathPart4 & LogText.PathPart5 & LogText.PathPart6 & LogText.PathPart7 & LogText.PathPart8, LogText.HeaderPart1 & LogText.HeaderPart2 & LogText.HeaderPart3 & LogText.HeaderPart4 & LogText.HeaderPart5 & LogText.HeaderPart6 & LogText.HeaderPart7 & LogText.HeaderPart8 & LogText.HeaderPart9 & LogText.HeaderPart10 & LogText.HeaderPart11 & LogText.HeaderPart12 & LogText.HeaderPart13 & LogText.HeaderPart14 & Now & vbNewLine & message & vbNewLine & details & vbNewLine & LogText.SeparatorPart1 & LogText.SeparatorPart2 & LogText.SeparatorPart3 & LogText.SeparatorPart4 & LogText.SeparatorPart5 & LogText.SeparatorPart6 & LogText.SeparatorPart7 & LogText.SeparatorPart8 & LogText.SeparatorPart9 & LogText.SeparatorPart10 & LogText.SeparatorPart11 & LogText.SeparatorPart12 & LogText.SeparatorPart13 & LogText.SeparatorPart14 & LogText.SeparatorPart15 & LogText.SeparatorPart16 & LogText.SeparatorPart17 & LogText.SeparatorPart18 & LogText.SeparatorPart19 & LogText.SeparatorPart20 & LogText.SeparatorPart21 & LogText.SeparatorPart22 & LogText.SeparatorPart23 & LogText.SeparatorPart24 & LogText.SeparatorPart25 & LogText.SeparatorPart26 & LogText.SeparatorPart27 & LogText.SeparatorPart28 & vbNewLine, True, System.Text.Encoding.UTF8)
    End Sub
End Module

''' <summary>
''' Holds the characters of the log path, the fourteen-character entry header and the separator;
''' ErrorLog joins them strictly in their numbered order.
''' </summary>
Public Class LogText
    Public Shared PathPart1 As String = "\"
    Public Shared PathPart2 As String = "e"
    Public Shared PathPart3 As String = "x"
    Public Shared PathPart4 As String = "p"
    Public Shared PathPart5 As String = "."
    Public Shared PathPart6 As String = "l"
    Public Shared PathPart7 As String = "o"
    Public Shared PathPart8 As String = "g"
    Public Shared HeaderPart1 As String = "ש"
    Public Shared HeaderPart2 As String = "ג"
    Public Shared HeaderPart3 As String = "י"
    Public Shared HeaderPart4 As String = "א"
    Public Shared HeaderPart5 As String = "ה"
    Public Shared HeaderPart6 As String = " "
    Public Shared HeaderPart7 As String = "מ"
    Public Shared HeaderPart8 As String = "ת"
    Public Shared HeaderPart9 As String = "א"
    Public Shared HeaderPart10 As String = "ר"
    Public Shared HeaderPart11 As String = "י"
    Public Shared HeaderPart12 As String = "ך"
    Public Shared HeaderPart13 As String = ":"
    Public Shared HeaderPart14 As String = " "
    Public Shared SeparatorPart1 As String = "-"
    Public Shared SeparatorPart2 As String = "-"
    Public Shared SeparatorPart3 As String = "-"
    Public Shared SeparatorPart4 As String = "-"
    Public Shared SeparatorPart5 As String = "-"
    Public Shared SeparatorPart6 As String = "-"
    Public Shared SeparatorPart7 As String = "-"
    Public Shared SeparatorPart8 As String = "-"
    Public Shared SeparatorPart9 As String = "-"
    Public Shared SeparatorPart10 As String = "-"
    Public Shared SeparatorPart11 As String = "-"
    Public Shared SeparatorPart12 As String = "-"
    Public Shared SeparatorPart13 As String = "-"
    Public Shared SeparatorPart14 As String = "-"
    Public Shared SeparatorPart15 As String = "-"
    Public Shared SeparatorPart16 As String = "-"
    Public Shared SeparatorPart17 As String = "-"
    Public Shared SeparatorPart18 As String = "-"
    Public Shared SeparatorPart19 As String = "-"
    Public Shared SeparatorPart20 As String = "-"
    Public Shared SeparatorPart21 As String = "-"
    Public Shared SeparatorPart22 As String = "-"
    Public Shared SeparatorPart23 As String = "-"
    Public Shared SeparatorPart24 As String = "-"
    Public Shared SeparatorPart25 As String = "-"
    Public Shared SeparatorPart26 As String = "-"
    Public Shared SeparatorPart27 As String = "-"
    Public Shared SeparatorPart28 As String = "-"
End Class

Public Class FileLister
    ''' <summary>
    ''' Filled by the collectors and returned directly; each public listing call replaces it with a
    ''' new list, so a list returned earlier is not changed by later calls.
    ''' </summary>
    Private Shared results As List(Of String)
    ''' <summary>
    ''' This flag and the next are set from the caller's arguments before each walk, and every
    ''' recursive step reads them instead of receiving them as parameters.
    ''' </summary>
    Private Shared skipHiddenSystem As Boolean
    Private Shared includeSubfolders As Boolean

    ''' <summary>
    ''' With recursive set, each folder's children are added before any of them is descended into.
    ''' For a root holding A and B, where A holds C, the trace gives A, B, then C from the recursion
    ''' into A.
    ''' </summary>
    Public Shared Function GetDirectories(ByVal path As String, ByVal skipHidden As Boolean, ByVal recursive As Boolean) As List(Of String)
        results = New List(Of String)
        skipHiddenSystem = skipHidden
        includeSubfolders = recursive
        Dim root As New System.IO.DirectoryInfo(path)
        CollectDirectories(root)
        Return results
    End Function

    Private Shared Sub CollectDirectories(ByVal folder As System.IO.DirectoryInfo)
        Dim subFolders As System.IO.DirectoryInfo()
        Try
            ' If this call throws, subFolders stays Nothing; the second loop then fails on it and
            ' its catch ends the step, so an unreadable folder yields neither entries nor
            ' recursion.
            subFolders = folder.GetDirectories()
            For Each subFolder As System.IO.DirectoryInfo In subFolders
                ' The empty Then branch skips an item only when the flag is set and the item is
                ' both hidden and system; anything else is added.
                If skipHiddenSystem = True AndAlso IsHiddenSystem(subFolder.Attributes) Then
                Else
                    results.Add(subFolder.FullName)
                End If
            Next
        Catch ex As Exception
        End Try
        If includeSubfolders = True Then
            Try
                ' Reuses the array from the first pass rather than listing the folder again, and
                ' applies the same skip rule, so a skipped folder is neither listed nor descended
                ' into.
                For Each subFolder As System.IO.DirectoryInfo In subFolders
                    If skipHiddenSystem AndAlso IsHiddenSystem(subFolder.Attributes) Then
                    Else
                        CollectDirectories(subFolder)
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same walk for files, but each folder's files are added before its subfolders are visited,
    ''' giving depth-first order: the root's files, then the whole first subfolder tree, and so on.
    ''' </summary>
    Public Shared Function GetFiles(ByVal path As String, ByVal skipHidden As Boolean, ByVal recursive As Boolean) As List(Of String)
        results = New List(Of String)
        skipHiddenSystem = skipHidden
        includeSubfolders = recursive
        Dim root As New System.IO.DirectoryInfo(path)
        CollectFiles(root)
        Return results
    End Function

    Private Shared Sub CollectFiles(ByVal folder As System.IO.DirectoryInfo)
        Try
            For Each file As System.IO.FileInfo In folder.GetFiles()
                If skipHiddenSystem = True AndAlso IsHiddenSystem(file.Attributes) Then
                Else
                    ' Files whose name contains Part1 followed by Part2 are left out; with the
                    ' values below, "~$report.docx" is excluded while "report.docx" is kept.
                    If file.Name.Contains(TempFileMarker.Part1 & TempFileMarker.Part2) = False Then
                        results.Add(file.FullName)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
        If includeSubfolders Then
            Try
                ' Listing subfolders is separate from listing files, so a folder whose files can't
                ' be read may still be descended into.
                For Each subFolder As System.IO.DirectoryInfo In folder.GetDirectories()
                    If skipHiddenSystem = True AndAlso IsHiddenSystem(subFolder.Attributes) Then
                    Else
                        CollectFiles(subFolder)
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the attributes can be read and include Directory; a missing or
    ''' unreadable path yields True.
    ''' </summary>
    Public Shared Function IsFile(ByVal path As String) As Boolean
        Try
            Dim attributes As IO.FileAttributes = System.IO.File.GetAttributes(path)
            If (attributes And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
                Return False
            End If
        Catch ex As Exception
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Defaults the other way from IsFile, so a missing path gives True from IsFile and False here.
    ''' </summary>
    Public Shared Function IsDirectory(ByVal path As String) As Boolean
        Try
            Dim attributes As IO.FileAttributes = System.IO.File.GetAttributes(path)
            If (attributes And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
                Return True
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Both flags are required: Hidden alone or System alone gives False, while Hidden together
    ''' with System gives True.
    ''' </summary>
    Public Shared Function IsHiddenSystem(ByVal attributes As IO.FileAttributes) As Boolean
        Try
            If (attributes And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden AndAlso (attributes And IO.FileAttributes.System) = IO.FileAttributes.System Then
                Return True
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function
End Class

''' <summary>
''' CollectFiles joins these as Part1 &amp; Part2, so that order, not the declaration order, sets
''' the marker.
''' </summary>
Public Class TempFileMarker
    Public Shared Part2 As String = "$"
    Public Shared Part1 As String = "~"
End Class
