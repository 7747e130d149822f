Module Error_Handler

  ''' <summary>
  ''' Maps a run-time error number to a titled message box, and numbers it does not know get a
  ''' generic box. Nothing is assigned to the function name, so it always returns 0 and callers
  ''' cannot branch on its result.
  ''' </summary>
  Public Function GeneralFileError(ByRef ErrType As Short) As Short
    ' if the file has an error, "pop up" our special error message to the user
    ' depending on the error we received
    On Error GoTo GeneralFileError
    ' The ByRef parameter is only read and never changed, so the caller's variable keeps its
    ' value.
    Select Case ErrType
      Case 71
        MsgBox("The disk is not ready. Make sure that a disk is available.", MsgBoxStyle.Critical, "Disk Not Ready!")
      ' This case has the same text as case 76. Only the caption differs.
      Case 68
        MsgBox("The path does not exist.", MsgBoxStyle.Exclamation, "Invalid Path!")
      Case 57
        MsgBox("An internal disk error occurred.", MsgBoxStyle.Critical, "Internal Disk Error!")
      Case 61
        MsgBox("The disk is full. Please replace the disk, create more free space, or specify a new drive.", MsgBoxStyle.Exclamation, "Disk Is Full!")
      Case 64
        MsgBox("You can not use that file name.", MsgBoxStyle.Critical, "Illegal File Name")
      ' This case repeats case 64's text and caption exactly, so the user sees no difference
      ' between the two numbers.
      Case 52
        MsgBox("You can not use that file name.", MsgBoxStyle.Critical, "Illegal File Name")
      Case 76
        MsgBox("The path does not exist.", MsgBoxStyle.Exclamation, "Path Not Found")
      Case 54
        MsgBox("The file can not be opened for that type of access.", MsgBoxStyle.Critical, "Bad File Mode")
      Case 55
        MsgBox("The file is already open. If it is open in another application, try closing it.", MsgBoxStyle.Critical, "File Already Open")
      Case 62
        MsgBox("The file is corrupt, or is in the wrong format.", MsgBoxStyle.Critical, "File Corrupt")
      Case 53
        ' file does not exist
        MsgBox("The file could not be found.", MsgBoxStyle.Exclamation, "File Not Found")
      Case 58
        MsgBox("The file already exists.", MsgBoxStyle.Exclamation, "File Already Exists")
      Case 67
        MsgBox("There are too many files open." & vbNewLine & "Please close some, and try again.", MsgBoxStyle.Critical, "Too Many Files Open")
        Resume Next
      ' Number 7 gets its own wording here, while GeneralErrorHandler shows a different text and
      ' caption for the same number.
      Case 7
        MsgBox("There is not enough memory to complete the operation." & vbNewLine & "Please close some applications, and then try again.", MsgBoxStyle.Exclamation, "Out of Memory")
      Case 70
        MsgBox("An attempt was made to write to a write-protected disk, or a locked file." & vbNewLine & "The operation could not be completed.", MsgBoxStyle.Exclamation, "Can Not Write to File")
      Case 75
        MsgBox("The file could not be opened." & vbNewLine & "The path specified may not exist, or the file may be read-only.", MsgBoxStyle.Exclamation, "Path/File Access Error")
      ' The text comes from the Err object and not from ErrType. What is shown depends on what Err
      ' holds when this runs, which may not match the number passed in.
      Case Else
        MsgBox("Unknown error:" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Unknown Error")
    End Select
    ' This stops a normal run from falling through into the handler label below.
    Exit Function

' If a message box raises an error, control lands here and the function returns without any
' further message.
GeneralFileError:
    Exit Function

  End Function

  ''' <summary>
  ''' Handles only memory errors: both 7 and 31001 give the same Insufficient Memory box. Any other
  ''' number shows nothing, and since no value is assigned it returns 0.
  ''' </summary>
  Function GeneralErrorHandler(ByRef ErrType As Short) As Short
    Select Case ErrType
      Case 7
        MsgBox("There is insufficient memory to complete this operation. You might need to close some documents before you continue.", MsgBoxStyle.Critical, "Insufficient Memory")
      ' Same text and caption as case 7.
      Case 31001 'for out of memory is msgbox

        MsgBox("There is insufficient memory to complete this operation. You might need to close some documents before you continue.", MsgBoxStyle.Critical, "Insufficient Memory")
    End Select
  End Function

End Module
