''' <summary>
''' Checks Speichern and Oeffnen of a project stored as four files: the source at the chosen path,
''' and the name, main class and language number beside it. ConfirmFile sets the path and raises
''' FileOk directly, so no dialog is ever shown and the program's handler does the work.
''' </summary>
Public Class ProjectTests
    Inherits TestWithTempDirectory

    <Fact>
    Public Sub SpeichernWritesTheFourFiles()
        Dim path = IO.Path.Combine(TempDirectory, "Demo.rtp")
        RunProgram({},
            Sub(form)
                form.MenuItem17.PerformClick()
                form.txtApplicationName.Text = "Demo"
                form.txtMainClassName.Text = "Programm"
                form.txtSource.Text = "class Programm {}"
                ' The save happens inside the FileOk handler, before RunProgram closes the window.
                ConfirmFile(form.SaveFileDialog1, path)
            End Sub)
        Assert.Equal("class Programm {}", IO.File.ReadAllText(path))
        Assert.Equal("Demo", IO.File.ReadAllText(path & ".config"))
        Assert.Equal("Programm", IO.File.ReadAllText(path & ".prog.config"))
        ' After the C# switch the language is stored as its number, 1.
        Assert.Equal("1", IO.File.ReadAllText(path & ".prgl.config"))
    End Sub

    <Fact>
    Public Sub OeffnenReadsTheFourFiles()
        Dim path = IO.Path.Combine(TempDirectory, "Demo.rtp")
        WriteProject(path, "class Programm {}", "Demo", "Programm", 1)
        RunProgram({},
            Sub(form)
                ConfirmFile(form.OpenFileDialog1, path)
                Assert.Equal("class Programm {}", form.txtSource.Text)
                Assert.Equal("Demo", form.txtApplicationName.Text)
                Assert.Equal("Programm", form.txtMainClassName.Text)
                Assert.Equal("Visual C#", form.cboLanguage.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OeffnenWithAConfigFileMissingChangesNothing()
        Dim path = IO.Path.Combine(TempDirectory, "Demo.rtp")
        WriteProject(path, "class Programm {}", "Demo", "Programm", 1)
        ' Only one of the three config files is removed.
        IO.File.Delete(path & ".prog.config")
        Dim messages = RunProgram({},
            Sub(form)
                ConfirmFile(form.OpenFileDialog1, path)
                ' The defaults must remain, so nothing is loaded from the files that do exist.
                Assert.Equal("NewApplication", form.txtApplicationName.Text)
                Assert.Equal(form.VBDefaultScript.Text, form.txtSource.Text)
                Assert.Equal("Visual Basic", form.cboLanguage.Text)
            End Sub)
        Assert.Equal("RT Programming: Das Projekt kann nicht Geöffnet werden, weil eine der Konfigurationsdateien Fehlt.", Assert.Single(messages))
    End Sub

End Class
