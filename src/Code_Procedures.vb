''' <summary>
''' Turns a point size into attribute text for an HTML font tag: a size from 1 to 7 chosen by band,
''' plus an inline CSS font-size in points unless the number is the one size the band leaves
''' unstyled.
''' </summary>
Module Code_Procedures

    Public Function ReturnFontSize(ByVal SelectedNumber As Integer) As String

        Dim CodeText As String

        ' The result always starts with this space, and every branch appends size= before any
        ' style.
        CodeText = " "

        ' Anything below 7, including zero or negatives, gets size=1 with a style, so 0 yields
        ' size=1 plus font-size: 0pt.
        If SelectedNumber < 7 Then

            CodeText = CodeText & "size=1"

            CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)

        ElseIf SelectedNumber <= 7 Then

            ' Only 7 itself reaches this branch, so the check below always skips the style and the
            ' result is just size=1.
            CodeText = CodeText & "size=1"

            If SelectedNumber <> 7 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        ElseIf SelectedNumber <= 11 Then

            ' Covers 8 to 11: 9 gives size=2 plus font-size: 9pt, while 10 gives size=2 alone.
            CodeText = CodeText & "size=2"

            If SelectedNumber <> 10 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        ElseIf SelectedNumber <= 13 Then

            CodeText = CodeText & "size=3"

            If SelectedNumber <> 12 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        ElseIf SelectedNumber <= 16 Then

            CodeText = CodeText & "size=4"

            If SelectedNumber <> 14 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        ElseIf SelectedNumber <= 21 Then

            CodeText = CodeText & "size=5"

            If SelectedNumber <> 18 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        ElseIf SelectedNumber <= 30 Then

            CodeText = CodeText & "size=6"

            If SelectedNumber <> 24 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        ElseIf SelectedNumber <= 31 Then

            ' Only 31 reaches here, and the check is against 36, so 31 always gets size=7 plus
            ' font-size: 31pt.
            CodeText = CodeText & "size=7"

            If SelectedNumber <> 36 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        ElseIf SelectedNumber > 31 Then

            ' All sizes above 31 land here: 36 yields size=7 alone, while 40 adds font-size: 40pt.
            CodeText = CodeText & "size=7"

            If SelectedNumber <> 36 Then
                CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
            End If
        Else
            CodeText = CodeText & " style=" & Chr(34) & "font-size: " & SelectedNumber & "pt" & Chr(34)
        End If

        ReturnFontSize = CodeText

    End Function

End Module
