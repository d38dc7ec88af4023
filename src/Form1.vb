''' <summary>
''' Gives a small editor for console programs written in Visual Basic or C#, which it can compile
''' with CodeDom, run, and save as projects. Each project is four text files: the source at the
''' chosen path, plus three sidecar files next to it that hold the application name (".config"), the
''' language index (".prgl.config") and the main class (".prog.config"). The load and open handlers
''' read these four files back into the same controls the save handler writes from. The compile
''' handlers each build the same compiler settings from those controls and differ only in where the
''' executable goes and what happens after a successful build.
''' </summary>
Public Class Form1

    Private Sub btnCompileAndRun_Click(sender As Object, e As EventArgs)
       
    End Sub

    Private Sub MenuItem11_Click(sender As Object, e As EventArgs) Handles MenuItem11.Click
        'Exit Programming
        Application.Exit()
    End Sub

    Private Sub MenuItem2_Click(sender As Object, e As EventArgs) Handles MenuItem2.Click
        ' Resets the editor to a Visual Basic project: the text of VBDefaultScript, main class
        ' "Main", and language index 0, which the compile handlers map to VBCodeProvider.
        txtSource.Text = VBDefaultScript.Text
        txtMainClassName.Text = "Main"
        cboLanguage.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each command-line argument is treated as a project source path and loaded in turn, so with
    ''' several arguments the last readable project ends up in the controls.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cboLanguage.SelectedIndex = 0
        For Each Projekt As String In My.Application.CommandLineArgs

            ' OpenFileDialog1.FileName only holds the path here so the loading code matches the
            ' open handler; it is cleared after each argument so a later Open dialog starts blank.
            OpenFileDialog1.FileName = Projekt
            ' All four files must exist or nothing is loaded; because `And` does not
            ' short-circuit, all four existence checks run every time.
            If IO.File.Exists(OpenFileDialog1.FileName) And IO.File.Exists(OpenFileDialog1.FileName & ".config") And IO.File.Exists(OpenFileDialog1.FileName & ".prgl.config") And IO.File.Exists(OpenFileDialog1.FileName & ".prog.config") Then
                txtApplicationName.Text = IO.File.ReadAllText(OpenFileDialog1.FileName & ".config")
                txtMainClassName.Text = IO.File.ReadAllText(OpenFileDialog1.FileName & ".prog.config")
                txtSource.Text = IO.File.ReadAllText(OpenFileDialog1.FileName)
                ' The sidecar text is converted implicitly to an integer, so it must hold the
                ' number the save handler wrote, for example "1" for C#; other text makes this
                ' assignment throw.
                cboLanguage.SelectedIndex = IO.File.ReadAllText(OpenFileDialog1.FileName & ".prgl.config")
            Else
                MessageBox.Show("Das Projekt kann nicht Geöffnet werden, weil eine der Konfigurationsdateien Fehlt.", "RT Programming", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            OpenFileDialog1.FileName = ""

        Next

        ' The main menu is attached only after every command-line project has been processed.
        Menu = MainMenu1

    End Sub

    Private Sub MenuItem17_Click(sender As Object, e As EventArgs) Handles MenuItem17.Click
        txtApplicationName.Clear()
        ' Loads a C# template; the class it declares, Program, must match the main class set next,
        ' or the compiler cannot find the entry point.
        txtSource.Text = "//Usinganweisungen" & vbNewLine & "using System;" & vbNewLine & vbNewLine & "public class Program" & vbNewLine & "{" & vbNewLine & "public static void Main()" & vbNewLine & "{" & vbNewLine & "Console.WriteLine(""Hello World!"");" & vbNewLine & "}" & vbNewLine & "}"
        txtMainClassName.Text = "Program"
        ' Index 1, like any index other than 0, selects CSharpCodeProvider in the compile
        ' handlers.
        cboLanguage.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Compiles the source into an executable in the current working directory and starts it if the
    ''' build reports nothing.
    ''' </summary>
    Private Sub MenuItem12_Click(sender As Object, e As EventArgs) Handles MenuItem12.Click

        ' The application name becomes the output file name, and the main class becomes
        ' CompilerParameters.MainClass, so both must be non-empty before compiling.
        If txtApplicationName.TextLength = 0 Then

            MessageBox.Show("Der Anwendungsname darf nicht leer sein!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        ElseIf txtMainClassName.TextLength = 0 Then

            MessageBox.Show("Der Name der Hauptklasse darf nicht leer sein!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            Dim provider As System.CodeDom.Compiler.CodeDomProvider
            ' Only index 0 selects Visual Basic; every other index, including -1 for no selection,
            ' compiles as C#.
            If cboLanguage.SelectedIndex = 0 Then
                provider = New Microsoft.VisualBasic.VBCodeProvider
            Else
                provider = New Microsoft.CSharp.CSharpCodeProvider
            End If

            Dim compiler As System.CodeDom.Compiler.ICodeCompiler = provider.CreateCompiler
            Dim cp As New System.CodeDom.Compiler.CompilerParameters
            With cp
                .GenerateExecutable = True
                ' A relative name, so for the name "Demo" the output is "Demo.exe" in the
                ' process's current directory.
                .OutputAssembly = txtApplicationName.Text & ".exe"
                .MainClass = txtMainClassName.Text
                .IncludeDebugInformation = chkIncludeDebugInfo.Checked
                ' Every assembly loaded in this editor is passed as a reference by its file
                ' location, which lets the compiled program use any library the editor itself has
                ' loaded.
                For Each asm As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies
                    .ReferencedAssemblies.Add(asm.Location)
                Next
            End With

            Dim src As String = txtSource.Text

            Dim results As System.CodeDom.Compiler.CompilerResults = compiler.CompileAssemblyFromSource(cp, src)
            ' The error collection also holds warnings, so a build with only warnings is reported
            ' here and the program is not started.
            If results.Errors.Count > 0 Then
                Dim s As String = "Kompilierung ist fehlgeschlagen" & vbNewLine
                For Each err As System.CodeDom.Compiler.CompilerError In results.Errors
                    s &= vbNewLine & err.ToString
                Next
                MessageBox.Show(s, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Try
                    ' Checks for the same relative path given as OutputAssembly, so the file is
                    ' found only if the working directory has not changed since compiling.
                    If Not IO.File.Exists(txtApplicationName.Text & ".exe") Then
                        MessageBox.Show(String.Format("Die Datei ""{0}"" kann nicht gefunden und daher auch nicht ausgeführt werden!", txtApplicationName.Text), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    Dim externalProcess As New ProcessStartInfo(txtApplicationName.Text & ".exe")
                    Process.Start(externalProcess)
                Catch ex As Exception
                    MessageBox.Show(String.Format("Fehler beim Ausführen von ""{0}""!", txtApplicationName.Text), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Does the same as the compile-and-run handler, but writes the executable into a folder named
    ''' after the application under the user's Personal folder, then reports that folder.
    ''' </summary>
    Private Sub MenuItem9_Click(sender As Object, e As EventArgs) Handles MenuItem9.Click
        ' For the name "Demo" this gives "<Personal>\Demo\", and the executable becomes
        ' "<Personal>\Demo\Demo.exe".
        Dim Speicherort As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & txtApplicationName.Text & "\"
        ' CreateDirectory does nothing if the folder already exists, so repeated builds reuse the
        ' same folder.
        IO.Directory.CreateDirectory(Speicherort)
        If txtApplicationName.TextLength = 0 Then

            MessageBox.Show("Der Anwendungsname darf nicht leer sein!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        ElseIf txtMainClassName.TextLength = 0 Then

            MessageBox.Show("Der Name der Hauptklasse darf nicht leer sein!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            Dim provider As System.CodeDom.Compiler.CodeDomProvider
            If cboLanguage.SelectedIndex = 0 Then
                provider = New Microsoft.VisualBasic.VBCodeProvider
            Else
                provider = New Microsoft.CSharp.CSharpCodeProvider
            End If

            Dim compiler As System.CodeDom.Compiler.ICodeCompiler = provider.CreateCompiler
            Dim cp As New System.CodeDom.Compiler.CompilerParameters
            With cp
                .GenerateExecutable = True
                .OutputAssembly = Speicherort & txtApplicationName.Text & ".exe"
                .MainClass = txtMainClassName.Text
                .IncludeDebugInformation = chkIncludeDebugInfo.Checked
                For Each asm As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies
                    .ReferencedAssemblies.Add(asm.Location)
                Next
            End With

            Dim src As String = txtSource.Text

            Dim results As System.CodeDom.Compiler.CompilerResults = compiler.CompileAssemblyFromSource(cp, src)
            If results.Errors.Count > 0 Then
                Dim s As String = "Kompilierung ist fehlgeschlagen" & vbNewLine
                For Each err As System.CodeDom.Compiler.CompilerError In results.Errors
                    s &= vbNewLine & err.ToString
                Next
                MessageBox.Show(s, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Try
                    ' Uses the full path from OutputAssembly, so unlike the handler above it does
                    ' not depend on the working directory.
                    If Not IO.File.Exists(Speicherort & txtApplicationName.Text & ".exe") Then
                        MessageBox.Show(String.Format("Die Datei ""{0}"" kann nicht gefunden und daher auch nicht ausgeführt werden!", txtApplicationName.Text), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    Dim externalProcess As New ProcessStartInfo(Speicherort & txtApplicationName.Text & ".exe")
                    Process.Start(externalProcess)
                Catch ex As Exception
                    MessageBox.Show(String.Format("Fehler beim Ausführen von ""{0}""!", txtApplicationName.Text), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
                ' Shown after the Try block, so it appears even when starting the program failed;
                ' it is skipped only when the missing-file check returns early.
                MessageBox.Show("Die EXE Datei wurde unter: " & Speicherort & " gespeichert.", "RT Programming")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only opens the dialog; the project is written by the FileOk handler, which runs only when
    ''' the user confirms a name.
    ''' </summary>
    Private Sub MenuItem6_Click(sender As Object, e As EventArgs) Handles MenuItem6.Click
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the four project files that the load and open handlers require; the chosen name holds
    ''' the source and each setting goes to a file whose name adds a suffix to it.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim Projekt As String = SaveFileDialog1.FileName
        IO.File.WriteAllText(Projekt & ".config", txtApplicationName.Text)
        ' The index is converted implicitly to text, for example "0" for Visual Basic, which is
        ' the form the loaders convert back.
        IO.File.WriteAllText(Projekt & ".prgl.config", cboLanguage.SelectedIndex)
        IO.File.WriteAllText(Projekt & ".prog.config", txtMainClassName.Text)
        IO.File.WriteAllText(Projekt, txtSource.Text)
        ' Clearing the name makes the next Save dialog start empty instead of proposing the last
        ' project.
        SaveFileDialog1.FileName = ""
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub MenuItem7_Click(sender As Object, e As EventArgs) Handles MenuItem7.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same loading rules as the command-line loop in Form1_Load: all four files or nothing, and a
    ''' numeric language file.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        If IO.File.Exists(OpenFileDialog1.FileName) And IO.File.Exists(OpenFileDialog1.FileName & ".config") And IO.File.Exists(OpenFileDialog1.FileName & ".prgl.config") And IO.File.Exists(OpenFileDialog1.FileName & ".prog.config") Then
            txtApplicationName.Text = IO.File.ReadAllText(OpenFileDialog1.FileName & ".config")
            txtMainClassName.Text = IO.File.ReadAllText(OpenFileDialog1.FileName & ".prog.config")
            txtSource.Text = IO.File.ReadAllText(OpenFileDialog1.FileName)
            cboLanguage.SelectedIndex = IO.File.ReadAllText(OpenFileDialog1.FileName & ".prgl.config")
        Else
            MessageBox.Show("Das Projekt kann nicht Geöffnet werden, weil eine der Konfigurationsdateien Fehlt.", "RT Programming", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Cleared for the same reason as after saving, and so the command-line loop and this
        ' handler never see a stale path.
        OpenFileDialog1.FileName = ""

    End Sub

    Private Sub MenuItem14_Click(sender As Object, e As EventArgs) Handles MenuItem14.Click
        MessageBox.Show("RT Programming" & vbNewLine & "Nordlicht Apps" & vbNewLine & "© 2013 Nordlicht Apps" & vbNewLine & vbNewLine & "http://www.nordlicht-apps.example/", "Credits", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Opens the address through the shell, which hands it to the default browser.
    ''' </summary>
    Private Sub MenuItem16_Click(sender As Object, e As EventArgs) Handles MenuItem16.Click
        Dim externalProcess As New ProcessStartInfo("http://www.nordlicht-apps.example/")
        Process.Start(externalProcess)
    End Sub

    ''' <summary>
    ''' The edit menu items act only on txtSource, using the TextBox's own select, clipboard and
    ''' single-level undo methods.
    ''' </summary>
    Private Sub AllesAuswählenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllesAuswählenToolStripMenuItem.Click
        txtSource.SelectAll()
    End Sub

    Private Sub CodeEinfügenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodeEinfügenToolStripMenuItem.Click
        txtSource.Paste()
    End Sub

    Private Sub CodeAusschneidenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodeAusschneidenToolStripMenuItem.Click
        txtSource.Cut()
    End Sub

    Private Sub CodeKopierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodeKopierenToolStripMenuItem.Click
        txtSource.Copy()
    End Sub

    Private Sub RückgängigToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RückgängigToolStripMenuItem.Click
        txtSource.Undo()
    End Sub

    ''' <summary>
    ''' Opens a web page through the shell in the default browser.
    ''' </summary>
    Private Sub MenuItem5_Click(sender As Object, e As EventArgs) Handles MenuItem5.Click
        Dim externalProcess As New ProcessStartInfo("http://www.vb-paradise.de/programmieren/grundlagen/46311-konsolenanwendung-wie-cmd-exe/")
        Process.Start(externalProcess)

    End Sub

    Private Sub MenuItem18_Click(sender As Object, e As EventArgs) Handles MenuItem18.Click
        SelectDialog.ShowDialog()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim externalProcess As New ProcessStartInfo("http://www.nordlicht-apps.example/")
        Process.Start(externalProcess)
    End Sub

    ''' <summary>
    ''' Only checks whether the source compiles, but the settings still produce an executable at the
    ''' relative OutputAssembly path, overwriting any earlier file of that name.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim provider As System.CodeDom.Compiler.CodeDomProvider
        If cboLanguage.SelectedIndex = 0 Then
            provider = New Microsoft.VisualBasic.VBCodeProvider
        Else
            provider = New Microsoft.CSharp.CSharpCodeProvider
        End If

        Dim compiler As System.CodeDom.Compiler.ICodeCompiler = provider.CreateCompiler
        Dim cp As New System.CodeDom.Compiler.CompilerParameters
        With cp
            .GenerateExecutable = True
            ' Unlike the compile menu handlers there is no check for an empty name or main class
            ' here; an empty name gives the output ".exe".
            .OutputAssembly = txtApplicationName.Text & ".exe"
            .MainClass = txtMainClassName.Text
            .IncludeDebugInformation = chkIncludeDebugInfo.Checked
            For Each asm As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies
                .ReferencedAssemblies.Add(asm.Location)
            Next
        End With

        Dim src As String = txtSource.Text

        Dim results As System.CodeDom.Compiler.CompilerResults = compiler.CompileAssemblyFromSource(cp, src)
        If results.Errors.Count > 0 Then
            Dim s As String = "Fehler: " & vbNewLine
            For Each err As System.CodeDom.Compiler.CompilerError In results.Errors
                s &= vbNewLine & err.ToString
            Next
            MessageBox.Show(s, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Because the error collection includes warnings, this message appears only when the
            ' compiler reports neither errors nor warnings.
            MessageBox.Show("Kein Fehler aufgetreten.", "RT Programming")
        End If

    End Sub
End Class
