''' <summary>
''' Starts the program through its own Main, as a user does, and records and closes the message
''' boxes that it shows, under Mono's Windows Forms.
''' </summary>
Friend Module Harness

    ''' <summary>
    ''' Runs the program with the given command line; once its main window is shown, test acts on
    ''' it, then the window is closed. Returns each message box as "caption: text".
    ''' </summary>
    Friend Function RunProgram(args As String(), test As Action(Of VelbeVel.Form1)) As List(Of String)
        Dim messages As New List(Of String)
        Dim failure As Exception = Nothing
        ' Two timers: Mono does not tick a timer again while its own Tick runs, and the test's
        ' clicks open modal boxes that must still be closed.
        Dim boxes As New Timer With {.Interval = 50}
        AddHandler boxes.Tick, Sub() CloseMessageBoxes(messages)
        Dim runner As New Timer With {.Interval = 100}
        AddHandler runner.Tick,
            Sub()
                Dim main = Application.OpenForms.OfType(Of VelbeVel.Form1)().FirstOrDefault()
                If main Is Nothing OrElse Not main.Visible OrElse Application.OpenForms.Count > 1 Then Return
                runner.Stop()
                Try
                    test(main)
                Catch ex As Exception
                    failure = ex
                End Try
                If Not main.IsDisposed Then main.Close()
            End Sub
        boxes.Start()
        runner.Start()
        VelbeVel.My.MyApplication.Main(args)
        boxes.Dispose()
        runner.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return messages
    End Function

    Private Sub CloseMessageBoxes(messages As List(Of String))
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
            messages.Add(box.Text & ": " & text)
            box.Close()
        Next
    End Sub

    ''' <summary>Raises FileOk as the dialog does when the user confirms the path.</summary>
    Friend Sub ConfirmFile(dialog As FileDialog, path As String)
        dialog.FileName = path
        GetType(FileDialog).GetMethod("OnFileOk", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog, {New ComponentModel.CancelEventArgs()})
    End Sub

    ''' <summary>Waits until a compiled program has written the given file, and returns its text.</summary>
    Friend Function WaitForFile(path As String) As String
        Dim deadline = Date.Now.AddSeconds(30)
        While Not IO.File.Exists(path) AndAlso Date.Now < deadline
            Threading.Thread.Sleep(100)
        End While
        Return IO.File.ReadAllText(path)
    End Function

    ''' <summary>Writes the four files of a project, as Projekt Speichern lays them out.</summary>
    Friend Sub WriteProject(path As String, source As String, name As String, mainClass As String, language As Integer)
        IO.File.WriteAllText(path, source)
        IO.File.WriteAllText(path & ".config", name)
        IO.File.WriteAllText(path & ".prog.config", mainClass)
        IO.File.WriteAllText(path & ".prgl.config", language.ToString())
    End Sub

End Module

''' <summary>Gives each test a temporary working directory of its own, deleted when the tests end.</summary>
Public MustInherit Class TestWithTempDirectory
    Implements IDisposable

    Protected ReadOnly TempDirectory As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    Private ReadOnly WorkingDirectory As String = Environment.CurrentDirectory

    ''' <summary>Compiling writes into the working directory, so the test works in its own.</summary>
    Public Sub New()
        Environment.CurrentDirectory = TempDirectory
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = WorkingDirectory
        DeleteWhenTestsEnd(TempDirectory)
    End Sub

    ''' <summary>
    ''' A compile loads the compiled program into the test process, and each later compile
    ''' references every loaded assembly, so its folder must stay until the tests end.
    ''' </summary>
    Protected Shared Sub DeleteWhenTestsEnd(folder As String)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() IO.Directory.Delete(folder, True)
    End Sub

End Class
