''' <summary>
''' Dialog that turns the user's choices into one img tag; ParentDocumentFileName is read only by
''' the browse handler, and ImageCode is written only by the OK handler.
''' </summary>
Public Class frmInsImage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing unless OK is pressed; cmdOK sets no DialogResult, so a filled ImageCode is the
    ''' sign that a tag was built.
    ''' </summary>
    Public ImageCode As String
    ''' <summary>
    ''' A length of 1 or less, Nothing included since Len gives 0, keeps browsed paths absolute.
    ''' </summary>
    Public ParentDocumentFileName As String
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'sets the Image code according to the settings set by the user
        Dim ImageTag As String = "<img"

        ' Attributes are added in a fixed order (src, name, alt, align, width, height, border,
        ' hspace, vspace), and each empty field is left out; text is inserted exactly as typed.
        If txtSrc.Text <> "" Then ImageTag = ImageTag & " src=""" & txtSrc.Text & """"

        If txtImgName.Text <> "" Then ImageTag = ImageTag & " name=""" & txtImgName.Text & """"

        If txtAlt.Text <> "" Then ImageTag = ImageTag & " alt=""" & txtAlt.Text & """"

        ' The combo box is not a drop-down list, so any typed alignment passes through as well as
        ' the five listed ones.
        If cboAlignment.Text <> "" Then ImageTag = ImageTag & " align=""" & cboAlignment.Text & """"

        ' Text of a NumericUpDown is its formatted value, so with the default range of 0 to 100 an
        ' untouched spinner still writes width="0".
        If chkSpecifySize.Checked = True Then
            'add the width and the height to the tag

            If txtWidth.Text <> "" Then ImageTag = ImageTag & " width=""" & txtWidth.Text & """"

            If txtHeight.Text <> "" Then ImageTag = ImageTag & " height=""" & txtHeight.Text & """"
        End If

        ' txtBorder starts enabled while chkBorder starts unchecked, but its value only counts
        ' once the box is checked.
        If chkBorder.Checked = True Then
            If txtBorder.Text <> "" Then ImageTag = ImageTag & " border=""" & txtBorder.Text & """"
        End If

        If chkSpecifyWhiteSpace.Checked = True Then
            'add the hspace and the vspace to the tag

            If txtHSpace.Text <> "" Then ImageTag = ImageTag & " hspace=""" & txtHSpace.Text & """"

            If txtVSpace.Text <> "" Then ImageTag = ImageTag & " vspace=""" & txtVSpace.Text & """"
        End If

        ImageTag = ImageTag & ">"
        ImageCode = ImageTag
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub chkSpecifySize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifySize.CheckedChanged
        On Error Resume Next

        ' The designer starts these controls disabled to match the unchecked box; this keeps them
        ' in step afterwards.
        lblWidth.Enabled = chkSpecifySize.Checked
        lblHeight.Enabled = chkSpecifySize.Checked

        txtWidth.Enabled = chkSpecifySize.Checked
        txtHeight.Enabled = chkSpecifySize.Checked
    End Sub

    Private Sub chkSpecifyWhiteSpace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifyWhiteSpace.CheckedChanged
        On Error Resume Next

        lblHorizontal.Enabled = chkSpecifyWhiteSpace.Checked
        lblVertical.Enabled = chkSpecifyWhiteSpace.Checked

        txtHSpace.Enabled = chkSpecifyWhiteSpace.Checked
        txtVSpace.Enabled = chkSpecifyWhiteSpace.Checked
    End Sub

    Private Sub chkBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBorder.CheckedChanged
        On Error Resume Next
        txtBorder.Enabled = chkBorder.Checked
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        On Error GoTo ErrorHandler
        ' Documents becomes the start folder only when no DefaultDir setting is stored.
        If GetSetting("Koala Edit", "Settings", "DefaultDir") = "" Then
            cdlBrowse.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If

        If cdlBrowse.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' And does not short-circuit, so the parent path is looked up even for a short name;
            ' InStr matches the path anywhere in the chosen name, and Mid then drops that many
            ' leading characters, so a parent folder of C:\site\ turns C:\site\img\a.gif into
            ' img\a.gif.
            If Len(ParentDocumentFileName) > 1 And InStr(cdlBrowse.FileName, FileProcess.ReturnPathFromFile(ParentDocumentFileName)) >= 1 Then
                txtSrc.Text = Mid(cdlBrowse.FileName, Len(FileProcess.ReturnPathFromFile(ParentDocumentFileName)) + 1)
            Else
                txtSrc.Text = cdlBrowse.FileName
            End If


            Exit Sub
        End If
        ' Leaves before the handler label so a successful run does not report an error.
        Exit Sub
ErrorHandler:
        Error_Handler.GeneralFileError(Err.Number)

    End Sub


End Class
