''' <summary>
''' Builds a table of the chosen rows, columns and border. OutputCode is set only by OK and stays
''' Nothing on Cancel, which InsertTable takes as nothing to insert.
''' </summary>
Public Class frmInsTable

    Public OutputCode As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim sCode As String = "<table border=""" & nudBorder.Value & """>" & vbNewLine
        Dim Row, Column As Integer
        For Row = 1 To CInt(nudRows.Value)
            sCode &= "<tr>" & vbNewLine
            For Column = 1 To CInt(nudColumns.Value)
                sCode &= "<td></td>" & vbNewLine
            Next
            sCode &= "</tr>" & vbNewLine
        Next
        Me.OutputCode = sCode & "</table>"
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

End Class
