''' <summary>
''' Checks the main window's start state, the opening of a project named on the command line, the
''' two Neu templates, the source box's context menu, Beenden and Credits, each through RunProgram.
''' Tests that ignore the returned list still have every message box closed by the harness, so the
''' program never blocks on one.
''' </summary>
Public Class ProgramTests
    Inherits TestWithTempDirectory

    <Fact>
    Public Sub StartShowsTheDefaults()
        Dim messages = RunProgram({},
            Sub(form)
                ' The form the harness found must be the Visual Basic default instance, not a
                ' second window.
                Assert.Same(form, VelbeVel.My.MyProject.Forms.Form1)
                Assert.Same(form.MainMenu1, form.Menu)
                Assert.Equal("Visual Basic", form.cboLanguage.Text)
                Assert.Equal("NewApplication", form.txtApplicationName.Text)
                Assert.Equal("Main", form.txtMainClassName.Text)
                Assert.Equal(form.VBDefaultScript.Text, form.txtSource.Text)
                Assert.Contains("Public Shared Sub Main()", form.txtSource.Text)
            End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub StartOpensTheProjectOnTheCommandLine()
        Dim path = IO.Path.Combine(TempDirectory, "Rechner.rtp")
        ' Language number 1 is the one the test expects to appear as Visual C#.
        WriteProject(path, "public class Rechner {}", "Rechner", "Rechner", 1)
        ' The project path is the only argument, so the program loads the four files before its
        ' window appears.
        Dim messages = RunProgram({path},
            Sub(form)
                Assert.Equal("Visual C#", form.cboLanguage.Text)
                Assert.Equal("Rechner", form.txtApplicationName.Text)
                Assert.Equal("Rechner", form.txtMainClassName.Text)
                Assert.Equal("public class Rechner {}", form.txtSource.Text)
            End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub NeuVBPutsTheVBTemplate()
        RunProgram({},
            Sub(form)
                ' Switching to C# first makes the Visual Basic Neu item actually change the
                ' source, name and language back.
                form.MenuItem17.PerformClick()
                form.MenuItem2.PerformClick()
                Assert.Equal(form.VBDefaultScript.Text, form.txtSource.Text)
                Assert.Equal("Main", form.txtMainClassName.Text)
                Assert.Equal("Visual Basic", form.cboLanguage.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NeuCSharpPutsTheCSharpSkeleton()
        Dim messages = RunProgram({},
            Sub(form)
                form.MenuItem17.PerformClick()
                ' The C# switch leaves the name empty, so a name is typed before the check.
                Assert.Equal("", form.txtApplicationName.Text)
                Assert.Contains("public static void Main()", form.txtSource.Text)
                Assert.Equal("Visual C#", form.cboLanguage.Text)
                form.txtApplicationName.Text = "Skelett"
                form.Button1.PerformClick()
            End Sub)
        Assert.Equal("RT Programming: Kein Fehler aufgetreten.", Assert.Single(messages))
    End Sub

    <Fact>
    Public Sub SourceBoxMenuActsOnTheSource()
        RunProgram({},
            Sub(form)
                Dim source = form.txtSource.Text
                Assert.Same(form.ContextMenuStrip1, form.txtSource.ContextMenuStrip)
                ' Select all, then cut, then paste, all through the clipboard, must give back the
                ' original source.
                form.AllesAuswählenToolStripMenuItem.PerformClick()
                form.CodeAusschneidenToolStripMenuItem.PerformClick()
                Assert.Equal("", form.txtSource.Text)
                form.CodeEinfügenToolStripMenuItem.PerformClick()
                ' Mono's RichTextBox gives the cut text a line end of its own.
                Assert.Equal(source, form.txtSource.Text.TrimEnd())
            End Sub)
    End Sub

    <Fact>
    Public Sub BeendenEndsTheProgram()
        RunProgram({},
            Sub(form)
                form.MenuItem11.PerformClick()
                ' Beenden closes the main window itself; the harness then skips its own Close
                ' because the form is disposed.
                Assert.Empty(Application.OpenForms)
            End Sub)
    End Sub

    <Fact>
    Public Sub CreditsShowsItsMessage()
        Dim messages = RunProgram({}, Sub(form) form.MenuItem14.PerformClick())
        Assert.StartsWith("Credits: RT Programming", Assert.Single(messages))
    End Sub

End Class
