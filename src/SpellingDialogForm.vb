''' <summary>
''' Checks the spelling of a document's text outside its HTML tags with a Hunspell dictionary
''' (the language's .aff and .dic files beside the program). Start finds the misspelt words; ShowDialog then
''' offers each in turn with suggestions.
''' </summary>
Public Class SpellingDialogForm

    Private Language As String = "en_US"
    Private Dictionary As WeCantSpell.Hunspell.WordList
    Private Document As RichTextBox
    Private MisspeltWords As New List(Of System.Text.RegularExpressions.Match)
    Private CurrentWord As Integer
    ' How far the text after the words changed so far has moved.
    Private Shift As Integer

    ''' <summary>
    ''' Picks the dictionary for the user's culture, or en_US when there is none for it.
    ''' </summary>
    Public Sub GetLanguage()
        Dim CultureLanguage As String = Replace(Globalization.CultureInfo.CurrentCulture.Name, "-", "_")
        If CultureLanguage <> "" And IO.File.Exists(DictionaryPath(CultureLanguage) & ".dic") Then Language = CultureLanguage Else Language = "en_US"
    End Sub

    Private Function DictionaryPath(ByVal LanguageName As String) As String
        Return IO.Path.Combine(My.Application.Info.DirectoryPath, LanguageName)
    End Function

    ''' <summary>
    ''' Finds the misspelt words of the text box's text, leaving out tags and entities; True when
    ''' there is one to show.
    ''' </summary>
    Public Function Start(ByVal TextBox As RichTextBox) As Boolean
        Document = TextBox
        Dictionary = WeCantSpell.Hunspell.WordList.CreateFromFiles(DictionaryPath(Language) & ".dic", DictionaryPath(Language) & ".aff")
        MisspeltWords.Clear()
        For Each Word As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(TextBox.Text, "<[^>]*>|&\w+;|[A-Za-z]+('[A-Za-z]+)?")
            If Not Word.Value.StartsWith("<") And Not Word.Value.StartsWith("&") AndAlso Not Dictionary.Check(Word.Value) Then MisspeltWords.Add(Word)
        Next
        CurrentWord = 0
        Shift = 0
        Return MisspeltWords.Count > 0
    End Function

    Private Sub ShowWord()
        If CurrentWord >= MisspeltWords.Count Then
            Me.Close()
            Exit Sub
        End If
        Dim Word As System.Text.RegularExpressions.Match = MisspeltWords(CurrentWord)
        Document.SelectionStart = Word.Index + Shift
        Document.SelectionLength = Word.Length
        txtNotInDictionary.Text = Word.Value
        txtChangeTo.Text = Word.Value
        lstSuggestions.Items.Clear()
        For Each Suggestion As String In Dictionary.Suggest(Word.Value)
            lstSuggestions.Items.Add(Suggestion)
        Next
        ' Selecting the first suggestion puts it in the Change To box.
        If lstSuggestions.Items.Count > 0 Then lstSuggestions.SelectedIndex = 0
    End Sub

    Private Sub SpellingDialogForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowWord()
    End Sub

    Private Sub lstSuggestions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSuggestions.SelectedIndexChanged
        If lstSuggestions.SelectedIndex >= 0 Then txtChangeTo.Text = lstSuggestions.SelectedItem
    End Sub

    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        Document.SelectedText = txtChangeTo.Text
        Shift = Shift + Len(txtChangeTo.Text) - MisspeltWords(CurrentWord).Length
        CurrentWord = CurrentWord + 1
        ShowWord()
    End Sub

    Private Sub cmdIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIgnore.Click
        CurrentWord = CurrentWord + 1
        ShowWord()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
