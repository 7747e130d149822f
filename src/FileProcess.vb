Module FileProcess

  Public FileLocation As String

  ' determines whether a specific file on the disk exists
  Public Function CheckIfFileExists(ByRef DetermineFilePath As String) As Boolean
    ' With errors ignored, any failure leaves the function returning its default of False unless
    ' True was already set.
    On Error Resume Next
    Dim DoesFileExist As Object
    ' This is a late-bound COM FileSystemObject. FileExists tests only files, so a folder path
    ' yields False.
    DoesFileExist = CreateObject("Scripting.FileSystemObject")
    If DoesFileExist.FileExists(DetermineFilePath) = True Then
      CheckIfFileExists = True
    Else
      CheckIfFileExists = False
    End If
  End Function

  ' returns the path ONLY from the filepath/filename passed (e.g. c:\windows\01162000.txt)
  Public Function ReturnPathFromFile(ByVal RequestedFileName As String) As String
    On Error Resume Next

    ' The name is found with StripFileNamePath. Its last position in the full path, minus 1, is
    ' the length of the folder part. For example, with "c:\web\a.htm" the name "a.htm" is found at
    ' 8, so Mid takes 7 characters and returns "c:\web\" with its trailing backslash.
    Dim CurrentPosition As Integer
    Dim FileName As String
 
    ' find filename
    FileName = StripFileNamePath(RequestedFileName)
 
    ' find current position
    CurrentPosition = InStrRev(RequestedFileName, FileName, -1, CompareMethod.Binary) - 1
 
    ' return path
    ReturnPathFromFile = Mid(RequestedFileName, 1, CurrentPosition)

  End Function

  ''' <summary>
  ''' Has no As clause, so it returns Object. It holds the text after the last dot, without the dot,
  ''' or "" when there is none. For example, "c:\web\a.htm" has its dot at 9, so it returns 3
  ''' characters, "htm".
  ''' </summary>
  Public Function GetFileExtension(ByVal Filename As String)
    'IGNORE ERRORS
    On Error Resume Next

    Dim FileExtensionPosition As Integer
    Dim FileProgramPathPosition As Integer

    Dim x As Integer
    Dim y As Integer

    ' Go from right (end) to left (front) to find the first occurence of firstly, the
    For x = Len(Filename) To 1 Step -1
      If Mid(Filename, x, 1) = "." Then
        FileExtensionPosition = x

        ' Go from the name of the FILE to the full path and FILE to find out where the
        ' full path ENDS, and the filename BEGINS (i.e. the last '\' in the full path)
        For y = Len(Filename) To 1 Step -1
          If Mid(Filename, y, 1) = "\" Then
            FileProgramPathPosition = y
            Exit For
          End If
        Next

        Exit For
      End If
    Next

    'Folder name has a "." in it, but no period before the file itself
    If FileProgramPathPosition > FileExtensionPosition Then
      GetFileExtension = ""
      Exit Function
    End If

    ' if there is no file extension, leave
    If FileExtensionPosition = 0 Then
      GetFileExtension = ""
      Exit Function
    End If

    ' A trailing dot, as in "a.", gives a length of 0 and so returns "".
    GetFileExtension = Mid(Filename, FileExtensionPosition + 1, (Len(Filename) - FileExtensionPosition))
  End Function

  Public Function StripFileNamePath(ByVal FilePath As String) As String
    ' returns only the filename (x.y) removing the rest (c:\windows\) from c:\windows\x.y
    'ignore errors
    On Error Resume Next
    Dim SeparatorPosition As Integer
    Dim LastSeparatorPosition As Integer

    ' Each InStr starts one past the last hit, so LastSeparatorPosition ends on the final
    ' backslash. For example, "c:\windows\x.y" hits 3, then 11, then 0, so the result is "x.y".
    ' Backslashes and, for paths on Mono, forward slashes count as separators; a string without
    ' one is returned unchanged.
    FilePath = Replace(FilePath, "/", "\")
    SeparatorPosition = InStr(FilePath, "\")
    Do While SeparatorPosition <> 0
      LastSeparatorPosition = SeparatorPosition
      SeparatorPosition = InStr(LastSeparatorPosition + 1, FilePath, "\")
    Loop

    StripFileNamePath = FilePath
    If LastSeparatorPosition > 0 Then StripFileNamePath = Mid(FilePath, LastSeparatorPosition + 1)

  End Function

End Module
