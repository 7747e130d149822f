''' <summary>
''' Find and replace in the owner frmWrite's source text. FindTextInDocument adds it as an owned
''' form before showing it, so Owner is the document whose txtEdit is searched.
''' </summary>
Public Class frmFind

    ''' <summary>
    ''' Shows the replace part of the dialog; without it the dialog only finds.
    ''' </summary>
    Public Sub SetUpReplace()
        lblReplace.Visible = True
        txtReplace.Visible = True
        cmdReplace.Visible = True
        cmdReplaceAll.Visible = True
        Me.Text = "Replace"
    End Sub

    Private ReadOnly Property Document() As frmWrite
        Get
            Return Me.Owner
        End Get
    End Property

    ''' <summary>
    ''' Searches from the end of the selection and selects the next match; says so when there is none.
    ''' </summary>
    Private Function FindNext(ByVal ReportNotFound As Boolean) As Boolean
        Dim FoundAt As Integer
        If txtFind.Text = "" Then Return False
        With Document.txtEdit
            FoundAt = InStr(.SelectionStart + .SelectionLength + 1, .Text, txtFind.Text, CompareMethod.Text)
            If FoundAt = 0 Then
                If ReportNotFound Then MsgBox("Koala Edit could not find """ & txtFind.Text & """.", MsgBoxStyle.Information, Me.Text)
                Return False
            End If
            .SelectionStart = FoundAt - 1
            .SelectionLength = Len(txtFind.Text)
        End With
        Return True
    End Function

    Private Sub cmdFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindNext.Click
        On Error Resume Next
        FindNext(True)
    End Sub

    Private Sub cmdReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReplace.Click
        On Error Resume Next
        ' Only a selected match is replaced; otherwise the first press finds it.
        If txtFind.Text <> "" And StrComp(Document.txtEdit.SelectedText, txtFind.Text, CompareMethod.Text) = 0 Then
            Document.txtEdit.SelectedText = txtReplace.Text
            Document.UpdateDocumentColourCoding(False)
        End If
        FindNext(True)
    End Sub

    Private Sub cmdReplaceAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReplaceAll.Click
        On Error Resume Next
        Dim Replaced As Integer
        Document.txtEdit.SelectionStart = 0
        Document.txtEdit.SelectionLength = 0
        Do While FindNext(Replaced = 0)
            Document.txtEdit.SelectedText = txtReplace.Text
            Replaced = Replaced + 1
        Loop
        If Replaced > 0 Then Document.UpdateDocumentColourCoding(False)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

End Class
