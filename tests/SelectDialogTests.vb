''' <summary>
''' Tests the Neues Projekt dialog opened by MenuItem18. The click returns only once the dialog is
''' gone, so ChooseInDialog must arm a timer before it that fills the dialog and clicks Erstellen.
''' The tick writes DialogClosed, which the test reads after the click to know whether Erstellen
''' itself closed the dialog.
''' </summary>
Public Class SelectDialogTests
    Inherits TestWithTempDirectory

    ''' <summary>
    ''' True only when the dialog was hidden by the Erstellen click rather than by the fallback
    ''' Close.
    ''' </summary>
    Private DialogClosed As Boolean

    ''' <summary>
    ''' Once the Neues Projekt dialog is open, chooses language, project type and name as a user
    ''' does and clicks Erstellen; a dialog that stays open is closed so the test can go on.
    ''' </summary>
    Private Sub ChooseInDialog(language As String, projectType As String, name As String)
        ' A timer of its own is needed because the harness's runner has stopped before the test
        ' runs.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.OfType(Of VelbeVel.SelectDialog)().FirstOrDefault()
                ' Ticks keep coming until the dialog is shown, so arming the timer early is
                ' harmless.
                If dialog Is Nothing OrElse Not dialog.Visible Then Return
                ' Disposing stops the timer so the choice is made exactly once.
                timer.Dispose()
                dialog.ComboBox1.SelectedItem = language
                Dim item = dialog.ListView1.FindItemWithText(projectType)
                ' Both the focused item and the selection are set, as a user's click would set
                ' them.
                dialog.ListView1.FocusedItem = item
                item.Selected = True
                dialog.TextBox1.Text = name
                dialog.Button1.PerformClick()
                DialogClosed = Not dialog.Visible
                ' Closing a dialog left open lets the blocked click return and the assertions fail
                ' instead of hanging.
                If Not DialogClosed Then dialog.Close()
            End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub NeuesProjektMakesAVBConsoleApplication()
        RunProgram({},
            Sub(form)
                ' Starting from C# shows that choosing Visual Basic in the dialog switches the
                ' language back.
                form.MenuItem17.PerformClick()
                ChooseInDialog("Visual Basic", "Konsolenanwendung", "Rechner")
                form.MenuItem18.PerformClick()
                Assert.True(DialogClosed)
                Assert.Equal("Rechner", form.txtApplicationName.Text)
                Assert.Equal("Main", form.txtMainClassName.Text)
                Assert.Equal("Visual Basic", form.cboLanguage.Text)
                Assert.Contains("Console.WriteLine", form.txtSource.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NeuesProjektMakesAVBWindowsFormsApplicationThatCompiles()
        Dim messages = RunProgram({},
            Sub(form)
                form.MenuItem17.PerformClick()
                ChooseInDialog("Visual Basic", "Windows-Forms Anwendung", "Fenster")
                form.MenuItem18.PerformClick()
                Assert.True(DialogClosed)
                Assert.Equal("Fenster", form.txtApplicationName.Text)
                Assert.Equal("Visual Basic", form.cboLanguage.Text)
                Assert.Contains("Application.Run(New Form)", form.txtSource.Text)
                form.Button1.PerformClick()
            End Sub)
        Assert.Equal("RT Programming: Kein Fehler aufgetreten.", Assert.Single(messages))
    End Sub

    <Fact>
    Public Sub NeuesProjektMakesACSharpWindowsFormsApplication()
        RunProgram({},
            Sub(form)
                ChooseInDialog("Visual C#", "Windows-Forms Anwendung", "Fenster")
                form.MenuItem18.PerformClick()
                Assert.True(DialogClosed)
                Assert.Equal("Fenster", form.txtApplicationName.Text)
                Assert.Equal("Visual C#", form.cboLanguage.Text)
                ' A C# Windows Forms project is expected to start with an empty source.
                Assert.Equal("", form.txtSource.Text)
            End Sub)
    End Sub

End Class
