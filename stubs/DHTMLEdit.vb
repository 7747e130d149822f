' Stand-in for the DHTML Editing ActiveX control (AxDHTMLEDLib / DHTMLEDLib), a Windows component
' that cannot run here. It is not a renderer: it shows the page's HTML as editable text, and its
' commands edit that text. Only the members that Koala Edit calls are present.
Namespace DHTMLEDLib

    Public Enum DHTMLEDITCMDID
        DECMD_BOLD
        DECMD_COPY
        DECMD_CUT
        DECMD_DELETE
        DECMD_FONT
        DECMD_ITALIC
        DECMD_JUSTIFYCENTER
        DECMD_JUSTIFYLEFT
        DECMD_JUSTIFYRIGHT
        DECMD_ORDERLIST
        DECMD_PASTE
        DECMD_REDO
        DECMD_SELECTALL
        DECMD_UNDERLINE
        DECMD_UNDO
        DECMD_UNORDERLIST
    End Enum

End Namespace

Namespace AxDHTMLEDLib

    Public Class _DHTMLEditEvents_ShowContextMenuEvent
        Public xPos As Integer
        Public yPos As Integer

        Public Sub New(ByVal xPos As Integer, ByVal yPos As Integer)
            Me.xPos = xPos
            Me.yPos = yPos
        End Sub
    End Class

    Public Class AxDHTMLEdit
        Inherits RichTextBox
        Implements System.ComponentModel.ISupportInitialize

        Private Loading As Boolean

        Public Event ShowContextMenu(ByVal sender As Object, ByVal e As _DHTMLEditEvents_ShowContextMenuEvent)

        Public Property BaseURL As String
        Public Property IsDirty As Boolean
        Public Property OcxState As AxHost.State

        Public Property DocumentHTML As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Loading = True
                Text = value
                Loading = False
                IsDirty = False
            End Set
        End Property

        ' The document object: DOM.selection.createrange.pasteHTML(html) replaces the selection.
        Public ReadOnly Property DOM As Object
            Get
                ' In this stub DOM returns a selection range whose selection and createrange give
                ' back that same object, so only pasteHTML on the selected text works. In the real
                ' control, DOM is the page's MSHTML document.
                Return New HTMLSelectionRange(Me)
            End Get
        End Property

        Public Sub NewDocument()
            DocumentHTML = ""
        End Sub

        Public Sub ExecCommand(ByVal cmdID As DHTMLEDLib.DHTMLEDITCMDID)
            Select Case cmdID
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT : Cut()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY : Copy()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE : Paste(DataFormats.GetFormat(DataFormats.Text))
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETE : SelectedText = ""
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL : SelectAll()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO : Undo()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO : Redo()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_BOLD : Wrap("<b>", "</b>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_ITALIC : Wrap("<i>", "</i>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDERLINE : Wrap("<u>", "</u>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYLEFT : Wrap("<p align=""left"">", "</p>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYCENTER : Wrap("<p align=""center"">", "</p>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYRIGHT : Wrap("<p align=""right"">", "</p>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNORDERLIST : Wrap("<ul>" & vbNewLine & "<li>", "</li>" & vbNewLine & "</ul>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_ORDERLIST : Wrap("<ol>" & vbNewLine & "<li>", "</li>" & vbNewLine & "</ol>")
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_FONT
                    Using FontChoice As New FontDialog
                        ' This stub's font command adds a font tag carrying only the face to the
                        ' source text. The real control applies the chosen font to its rendered
                        ' page instead.
                        If FontChoice.ShowDialog(Me) = DialogResult.OK Then Wrap("<font face=""" & FontChoice.Font.Name & """>", "</font>")
                    End Using
            End Select
        End Sub

        Private Sub Wrap(ByVal OpenTag As String, ByVal CloseTag As String)
            SelectedText = OpenTag & SelectedText & CloseTag
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not Loading Then IsDirty = True
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Right Then RaiseEvent ShowContextMenu(Me, New _DHTMLEditEvents_ShowContextMenuEvent(e.X, e.Y))
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' What DOM, its selection and the range made from it stand for: the control's selected text.
    Public Class HTMLSelectionRange
        Private ReadOnly Editor As AxDHTMLEdit

        Public Sub New(ByVal Editor As AxDHTMLEdit)
            Me.Editor = Editor
        End Sub

        Public ReadOnly Property selection As Object
            Get
                Return Me
            End Get
        End Property

        Public Function createrange() As Object
            Return Me
        End Function

        Public Sub pasteHTML(ByVal html As String)
            Editor.SelectedText = html
        End Sub
    End Class

End Namespace
