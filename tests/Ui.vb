Imports System.Threading

''' <summary>
''' Drives the program's forms as a user would. Each test runs on a thread of its own, and My.Forms
''' keeps a form's default instance per thread, so each test starts with new forms.
''' </summary>
Module Ui

    Sub Run(ByVal body As Action)
        ' Mono's file dialogs may open on the desktop folder and refuse to save while it is
        ' missing, as it is on a machine with no desktop.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.GetTempPath())
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             f.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Pumps the thread's messages until done() holds or five seconds pass.
    Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim until As Date = Date.Now.AddSeconds(5)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ' When a window titled title opens, answer is called with it, once.
    Sub OnWindow(ByVal title As String, ByVal answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim window As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = title AndAlso f.Visible)
                                   If window IsNot Nothing Then
                                       timer.Stop()
                                       answer(window)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ' In the file dialog titled title, types name (a full path, or a file in the dialog's folder)
    ' into the file name box and presses Enter.
    Sub ChooseFile(ByVal title As String, ByVal name As String)
        OnWindow(title, Sub(dialog)
                            Controls(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = name
                            dialog.AcceptButton.PerformClick()
                        End Sub)
    End Sub

    ' Answers OK when a file dialog asks whether to overwrite a file.
    Sub ConfirmOverwrite()
        OnWindow("Save", Sub(question) Controls(Of Button)(question).First(Function(b) b.Text = "OK").PerformClick())
    End Sub

    Function Controls(Of T As Control)(ByVal parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) Controls(Of T)(c).Concat(If(TypeOf c Is T, {CType(c, T)}, {})))
    End Function

    ' Writes an executable script that, when run, makes the file named as itself plus ".ran".
    Sub WriteRecordingScript(ByVal script As String)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch ""$0.ran""" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
    End Sub

    Function TempFile(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
    End Function
End Module

''' <summary>Puts the four user settings back as they were when it was made.</summary>
Class KeptSettings
    Implements IDisposable

    Private ReadOnly kept As String() = {My.Settings.SavedNotes, My.Settings.NoteAutoSave, My.Settings.NoteAutoLoad, My.Settings.SelectedDB}

    Sub Dispose() Implements IDisposable.Dispose
        My.Settings.SavedNotes = kept(0)
        My.Settings.NoteAutoSave = kept(1)
        My.Settings.NoteAutoLoad = kept(2)
        My.Settings.SelectedDB = kept(3)
        My.Settings.Save()
    End Sub
End Class

''' <summary>Moves a folder aside while a test runs and puts it back afterwards.</summary>
Class KeptFolder
    Implements IDisposable

    Private ReadOnly folder As String

    Sub New(ByVal folder As String)
        Me.folder = folder
        If Directory.Exists(folder) Then Directory.Move(folder, folder & ".kept")
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        If Directory.Exists(folder & ".kept") Then Directory.Move(folder & ".kept", folder)
    End Sub
End Class
