''' <summary>
''' Test helpers: a user-interface thread for each test, fresh settings, the program's main window,
''' and answers to the dialogs it shows, given as a user gives them.
''' </summary>
Friend Module Ui

    ''' <summary>What was seen of a dialog that was answered.</summary>
    Friend Class Answer
        Public Seen As Boolean
    End Class

    ''' <summary>Runs a test's body on a thread of its own, as the program's user-interface thread.</summary>
    Sub Run(ByVal Body As Action)
        Dim Failure As Exception = Nothing
        Dim Worker As New Threading.Thread(Sub()
                                               Try
                                                   Body()
                                               Catch ex As Exception
                                                   Failure = ex
                                               Finally
                                                   For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                                       Open.Dispose()
                                                   Next
                                               End Try
                                           End Sub)
        Worker.SetApartmentState(Threading.ApartmentState.STA)
        Worker.Start()
        If Not Worker.Join(120000) Then
            Worker.Abort()
            Throw New TimeoutException("A dialog was left unanswered")
        End If
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>Empties the program's settings, then stores the given name and value pairs.</summary>
    Sub Settings(ByVal ParamArray NamesAndValues() As String)
        Try
            DeleteSetting("Koala Edit")
        Catch
        End Try
        For i As Integer = 0 To NamesAndValues.Length - 1 Step 2
            SaveSetting("Koala Edit", "Settings", NamesAndValues(i), NamesAndValues(i + 1))
        Next
        Document_Statistics.ReturnOpenDocuments = 0
        General_Procedures.UpgradeOnProgramStart = False
        General_Procedures.RegisterOnProgramStart = False
    End Sub

    ''' <summary>Settings of a user who has chosen the free edition and turned the start-up questions off.</summary>
    Sub QuietSettings(ByVal ParamArray NamesAndValues() As String)
        Settings({"ShowSplashScreen", "false", "RunAsMode", "1", "AskEditingMode", "false"}.Concat(NamesAndValues).ToArray())
    End Sub

    ''' <summary>Starts the main window as the program does; its Load opens what the settings ask for.</summary>
    Function StartMain() As frmMain
        Dim Main As New frmMain
        Main.Show()
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>Starts the main window quietly with its untitled document holding Text, caret at the start.</summary>
    Function StartWith(ByVal Text As String) As frmMain
        QuietSettings()
        Dim Main As frmMain = StartMain()
        ActiveDocument(Main).txtEdit.Text = Text
        ActiveDocument(Main).txtEdit.Select(0, 0)
        Return Main
    End Function

    Function NewFolder() As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    Function ActiveDocument(ByVal Main As frmMain) As frmWrite
        Return CType(Main.ActiveMdiChild, frmWrite)
    End Function

    ''' <summary>
    ''' Answers the next dialog of type T (and caption, when given) that is shown, as a user would;
    ''' T as Form stands for the dialogs of Windows Forms itself, such as message boxes.
    ''' </summary>
    Function WhenShown(Of T As Form)(ByVal Respond As Action(Of T), Optional ByVal Caption As String = Nothing) As Answer
        Dim Result As New Answer
        Dim Poll As New Timer With {.Interval = 50}
        AddHandler Poll.Tick, Sub()
                                  For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                      If TypeOf Open Is T AndAlso Open.Visible AndAlso (Caption Is Nothing OrElse Open.Text = Caption) AndAlso (GetType(T) IsNot GetType(Form) OrElse Open.GetType().Assembly Is GetType(Form).Assembly) Then
                                          Poll.Stop()
                                          Result.Seen = True
                                          Respond(CType(Open, T))
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Poll.Start()
        Return Result
    End Function

    ''' <summary>Answers the next message box with this caption by clicking the named button.</summary>
    Function WhenMessage(ByVal Caption As String, Optional ByVal ButtonText As String = "OK") As Answer
        Return WhenShown(Of Form)(Sub(Box) Click(Box, ButtonText), Caption)
    End Function

    ''' <summary>Clicks the button of the form whose text, without its access key, is ButtonText.</summary>
    Sub Click(ByVal Parent As Control, ByVal ButtonText As String)
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is Button AndAlso Child.Text.Replace("&", "") = ButtonText Then
                CType(Child, Button).PerformClick()
                Exit Sub
            End If
            Click(Child, ButtonText)
        Next
    End Sub

    ''' <summary>Types the path into a file dialog's file name box and clicks its Save or Open button.</summary>
    Sub ChooseFile(ByVal FileDialogForm As Form, ByVal Path As String)
        Dim FileNameBox As ComboBox = FileDialogForm.Controls.OfType(Of ComboBox).First(Function(Box) Box.DropDownStyle = ComboBoxStyle.DropDown)
        FileNameBox.Text = Path
        Click(FileDialogForm, If(FileDialogForm.Controls.OfType(Of Button).Any(Function(Choice) Choice.Text = "Save"), "Save", "Open"))
    End Sub

    ''' <summary>Raises a control's Click as a mouse click on it does.</summary>
    Sub UserClick(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets the user-interface thread handle its messages for a while.</summary>
    Sub Wait(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

End Module
