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
    ' One string is reused by every case. It only holds the text until the box is shown.
    Dim errorFileNoExist As String
    ' The ByRef parameter is only read and never changed, so the caller's variable keeps its
    ' value.
    Select Case ErrType
      Case 71
        errorFileNoExist = "The disk is not ready. Make sure that a disk is available."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Disk Not Ready!")
      ' This case has the same text as case 76. Only the caption differs.
      Case 68
        errorFileNoExist = "The path does not exist."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "Invalid Path!")
      Case 57
        errorFileNoExist = "An internal disk error occurred."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Internal Disk Error!")
      Case 61
        errorFileNoExist = "The disk is full. Please replace the disk, create more free space, or specify a new drive."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "Disk Is Full!")
      Case 64
        errorFileNoExist = "You can not use that file name."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Illegal File Name")
      ' This case repeats case 64's text and caption exactly, so the user sees no difference
      ' between the two numbers.
      Case 52
        errorFileNoExist = "You can not use that file name."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Illegal File Name")
      Case 76
        errorFileNoExist = "The path does not exist."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "Path Not Found")
      Case 54
        errorFileNoExist = "The file can not be opened for that type of access."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Bad File Mode")
      Case 55
        errorFileNoExist = "The file is already open. If it is open in another application, try closing it."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "File Already Open")
      Case 62
        errorFileNoExist = "The file is corrupt, or is in the wrong format."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "File Corrupt")
      Case 53
        ' file does not exist
        errorFileNoExist = ("The file could not be found.")
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "File Not Found")
      Case 58
        errorFileNoExist = ("The file already exists.")
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "File Already Exists")
      Case 67
        errorFileNoExist = "There are too many files open." & vbNewLine & "Please close some, and try again."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Too Many Files Open")
        Resume Next
      ' Number 7 gets its own wording here, while GeneralErrorHandler shows a different text and
      ' caption for the same number.
      Case 7
        errorFileNoExist = "There is not enough memory to complete the operation." & vbNewLine & "Please close some applications, and then try again."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "Out of Memory")
      Case 70
        errorFileNoExist = "An attempt was made to write to a write-protected disk, or a locked file." & vbNewLine & "The operation could not be completed."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "Can Not Write to File")
      Case 75
        errorFileNoExist = "The file could not be opened." & vbNewLine & "The path specified may not exist, or the file may be read-only."
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "Path/File Access Error")
      ' The text comes from the Err object and not from ErrType. What is shown depends on what Err
      ' holds when this runs, which may not match the number passed in.
      Case Else
        errorFileNoExist = "Unknown error:" & vbNewLine & Err.Description
        MsgBox(errorFileNoExist, CType(MsgBoxStyle.Exclamation, MsgBoxStyle), "Unknown Error")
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
    Dim sError As String
    Dim sCarrigeReturn As String
    sCarrigeReturn = vbNewLine
    Select Case ErrType
      Case 7
        sError = "There is insufficient memory to complete this operation. You might need to close some documents before you continue."

        MsgBox(sError, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Insufficient Memory")
      ' Same text and caption as case 7.
      Case 31001 'for out of memory is msgbox

        sError = "There is insufficient memory to complete this operation. You might need to close some documents before you continue."
        MsgBox(sError, CType(MsgBoxStyle.Critical, MsgBoxStyle), "Insufficient Memory")
    End Select
  End Function

End Module
