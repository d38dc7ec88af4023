' Lets the user pick a project template from a list and a language from a combo box, then fills
' fields on Form1 and closes. Choosing a list item proposes a project name in TextBox1, and
' loading preselects the first template and first language. On confirm, language index 0 writes
' Visual Basic starter source into Form1, while index 1 only clears the source; both copy the name
' and lock the language box.
Imports System.Windows.Forms
Public Class SelectDialog

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The proposed name is the item text with a prefix, e.g. "Konsolenanwendung" gives "Neue
        ' Konsolenanwendung"; the user can still edit it.
        TextBox1.Text = "Neue " + ListView1.FocusedItem.Text
    End Sub

    Private Sub SelectDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Focusing the first item gives Button1_Click a FocusedItem to compare before any click;
        ' the list needs at least one item here.
        ListView1.FocusedItem = ListView1.Items.Item(0)
        ComboBox1.SelectedIndex = 0

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Templates are matched by exact item text; any unmatched text or other language index
        ' changes nothing and leaves the dialog open.
        If ComboBox1.SelectedIndex = 0 Then
            If ListView1.FocusedItem.Text = "Windows-Forms Anwendung" Then

                ' The skeleton runs an empty Form from a Main class, matching the main class name
                ' set below.
                Form1.txtSource.Text = "Option Explicit On" + vbCrLf +
"Option Strict On" + vbCrLf +
vbCrLf + "Imports System.Windows.Forms" + vbCrLf +
"Imports System" + vbCrLf +
"Public Class Main" & vbCrLf & vbCrLf &
 " Public Shared Sub Main()" & vbCrLf &
 "  Application.Run(New Form)" & vbCrLf &
 " End Sub" & vbCrLf & vbCrLf &
 "End Class"

                Form1.txtApplicationName.Text = TextBox1.Text
                Form1.txtMainClassName.Text = "Main"
                Form1.cboLanguage.SelectedIndex = 0
                Form1.cboLanguage.Enabled = False

                Me.Close()
            ElseIf ListView1.FocusedItem.Text = "Konsolenanwendung" Then

                ' Same skeleton, except Main writes one console line instead of running a form.
                Form1.txtSource.Text = "Option Explicit On" + vbCrLf +
"Option Strict On" + vbCrLf +
vbCrLf + "Imports System.Windows.Forms" + vbCrLf +
"Imports System" + vbCrLf +
"Public Class Main" & vbCrLf & vbCrLf &
 " Public Shared Sub Main()" & vbCrLf &
 "  Console.WriteLine (""Zeile 1 Neue Console"")" & vbCrLf &
 " End Sub" & vbCrLf & vbCrLf &
 "End Class"

                Form1.txtApplicationName.Text = TextBox1.Text
                Form1.txtMainClassName.Text = "Main"
                Form1.cboLanguage.SelectedIndex = 0
                Form1.cboLanguage.Enabled = False

                Me.Close()
            End If

        ElseIf ComboBox1.SelectedIndex = 1 Then

            ' No starter source exists for this language, so only the name and language carry
            ' over.
            If ListView1.FocusedItem.Text = "Windows-Forms Anwendung" Then
                Form1.cboLanguage.SelectedIndex = 1
                Form1.cboLanguage.Enabled = False
                Form1.txtApplicationName.Text = TextBox1.Text
                Form1.txtSource.Text = ""
                Me.Close()
            ElseIf ListView1.FocusedItem.Text = "Konsolenanwendung" Then
                Form1.cboLanguage.SelectedIndex = 1
                Form1.cboLanguage.Enabled = False
                Form1.txtApplicationName.Text = TextBox1.Text
                Form1.txtSource.Text = ""
                Me.Close()
            End If


        End If

    End Sub
End Class
