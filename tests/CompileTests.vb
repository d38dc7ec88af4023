''' <summary>
''' Drives the program's compile menu items and check button through its main window with
''' RunProgram, then checks the message boxes it recorded and the files the compiled programs wrote.
''' Each generated program writes a file named "ran" into the test's temp directory, and WaitForFile
''' polls for it for up to 30 seconds. The base class makes that temp directory the working
''' directory, so a test can also check that nothing was written there.
''' </summary>
Public Class CompileTests
    Inherits TestWithTempDirectory

    ''' <summary>A Visual Basic program that proves it ran by writing the file "ran".</summary>
    Private Function VBProgramThatWrites(text As String) As String
        ' The path and text go into a Visual Basic string literal unchanged; this works because
        ' Visual Basic literals have no backslash escapes, but neither may contain a double quote.
        Return "Public Class Main" & vbNewLine &
               "    Public Shared Sub Main()" & vbNewLine &
               "        System.IO.File.WriteAllText(""" & IO.Path.Combine(TempDirectory, "ran") & """, """ & text & """)" & vbNewLine &
               "    End Sub" & vbNewLine &
               "End Class"
    End Function

    <Fact>
    Public Sub AufFehlerPruefenAcceptsTheTemplate()
        ' With no arguments the program starts on its Visual Basic template, and Button1 only
        ' checks it, so exactly one box is expected.
        Dim messages = RunProgram({}, Sub(form) form.Button1.PerformClick())
        Assert.Equal("RT Programming: Kein Fehler aufgetreten.", Assert.Single(messages))
    End Sub

    <Fact>
    Public Sub AufFehlerPruefenListsTheErrors()
        Dim messages = RunProgram({},
            Sub(form)
                ' The quotes are replaced too, leaving a bare undeclared name, which the Visual
                ' Basic compiler reports as BC30451.
                form.txtSource.Text = form.txtSource.Text.Replace("""Hallo Welt!""", "undeclared")
                form.Button1.PerformClick()
            End Sub)
        Assert.StartsWith("RT Programming: Fehler:", Assert.Single(messages))
        ' Indexing is safe here because Assert.Single has already passed.
        Assert.Contains("BC30451", messages(0))
    End Sub

    <Fact>
    Public Sub DebuggenRunsTheVBProgram()
        Dim messages = RunProgram({},
            Sub(form)
                form.txtSource.Text = VBProgramThatWrites("VB")
                form.MenuItem12.PerformClick()
            End Sub)
        ' A successful compile and run shows no message box at all.
        Assert.Empty(messages)
        Assert.Equal("VB", WaitForFile(IO.Path.Combine(TempDirectory, "ran")))
    End Sub

    <Fact>
    Public Sub DebuggenWithoutANameCompilesNothing()
        Dim messages = RunProgram({},
            Sub(form)
                form.txtApplicationName.Clear()
                form.MenuItem12.PerformClick()
            End Sub)
        Assert.Equal("RT Programming: Der Anwendungsname darf nicht leer sein!", Assert.Single(messages))
        ' Only the top level of the working directory is checked; with an empty name not even
        ' "ran" may appear.
        Assert.Empty(IO.Directory.GetFiles(TempDirectory))
    End Sub

    <Fact>
    Public Sub DebuggenRunsTheCSharpProgram()
        Dim messages = RunProgram({},
            Sub(form)
                ' Switching to C# empties the application name, so name and main class are set
                ' only after it.
                form.MenuItem17.PerformClick()
                form.txtApplicationName.Text = "Rechner"
                form.txtMainClassName.Text = "Programm"
                ' The C# verbatim string keeps the backslashes of the Windows path as they are.
                form.txtSource.Text = "public class Programm { public static void Main() { System.IO.File.WriteAllText(@""" & IO.Path.Combine(TempDirectory, "ran") & """, ""C#""); } }"
                form.MenuItem12.PerformClick()
            End Sub)
        Assert.Empty(messages)
        Assert.Equal("C#", WaitForFile(IO.Path.Combine(TempDirectory, "ran")))
    End Sub

    <Fact>
    Public Sub ErstellenSpeichernUndDebuggenSavesAndRunsTheExe()
        ' The dot of the random file name is dropped, giving a unique name without an extension.
        Dim name = "VelbeVelTest" & IO.Path.GetRandomFileName().Replace(".", "")
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), name)
        ' The exe folder lies outside the temp directory, so its deletion is registered on its
        ' own.
        DeleteWhenTestsEnd(folder)
        Dim messages = RunProgram({},
            Sub(form)
                form.txtApplicationName.Text = name
                form.txtSource.Text = VBProgramThatWrites("Erstellt")
                form.MenuItem9.PerformClick()
            End Sub)
        Assert.Equal("Erstellt", WaitForFile(IO.Path.Combine(TempDirectory, "ran")))
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, name & ".exe")))
        Assert.Equal("RT Programming: Die EXE Datei wurde unter: " & Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & name & "\ gespeichert.", Assert.Single(messages))
    End Sub

End Class
