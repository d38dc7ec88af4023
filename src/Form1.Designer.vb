<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkIncludeDebugInfo = New System.Windows.Forms.CheckBox()
        Me.txtMainClassName = New System.Windows.Forms.TextBox()
        Me.txtApplicationName = New System.Windows.Forms.TextBox()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RückgängigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CodeKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodeAusschneidenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodeEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AllesAuswählenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtSource = New System.Windows.Forms.RichTextBox()
        Me.VBDefaultScript = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "&Quellcode:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "&Programmiersprache:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(228, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "&Anwendungsname:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(228, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "&Name der Hauptklasse:"
        '
        'chkIncludeDebugInfo
        '
        Me.chkIncludeDebugInfo.Location = New System.Drawing.Point(12, 54)
        Me.chkIncludeDebugInfo.Name = "chkIncludeDebugInfo"
        Me.chkIncludeDebugInfo.Size = New System.Drawing.Size(184, 28)
        Me.chkIncludeDebugInfo.TabIndex = 12
        Me.chkIncludeDebugInfo.Text = "&Debug-Informationen erstellen"
        '
        'txtMainClassName
        '
        Me.txtMainClassName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMainClassName.AutoCompleteCustomSource.AddRange(New String() {"Imports"})
        Me.txtMainClassName.BackColor = System.Drawing.Color.White
        Me.txtMainClassName.Location = New System.Drawing.Point(228, 62)
        Me.txtMainClassName.Name = "txtMainClassName"
        Me.txtMainClassName.Size = New System.Drawing.Size(200, 20)
        Me.txtMainClassName.TabIndex = 16
        Me.txtMainClassName.Text = "Main"
        Me.ToolTip1.SetToolTip(Me.txtMainClassName, "Der Name der Hauptklasse")
        '
        'txtApplicationName
        '
        Me.txtApplicationName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApplicationName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.txtApplicationName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.RecentlyUsedList
        Me.txtApplicationName.Location = New System.Drawing.Point(228, 22)
        Me.txtApplicationName.Name = "txtApplicationName"
        Me.txtApplicationName.Size = New System.Drawing.Size(200, 20)
        Me.txtApplicationName.TabIndex = 14
        Me.txtApplicationName.Text = "NewApplication"
        Me.ToolTip1.SetToolTip(Me.txtApplicationName, "Der Name der Anwendung")
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Enabled = False
        Me.cboLanguage.Items.AddRange(New Object() {"Visual Basic", "Visual C#"})
        Me.cboLanguage.Location = New System.Drawing.Point(12, 22)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(200, 21)
        Me.cboLanguage.TabIndex = 11
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RückgängigToolStripMenuItem, Me.ToolStripMenuItem1, Me.CodeKopierenToolStripMenuItem, Me.CodeAusschneidenToolStripMenuItem, Me.CodeEinfügenToolStripMenuItem, Me.ToolStripMenuItem2, Me.AllesAuswählenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(223, 126)
        '
        'RückgängigToolStripMenuItem
        '
        Me.RückgängigToolStripMenuItem.Image = CType(resources.GetObject("RückgängigToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RückgängigToolStripMenuItem.Name = "RückgängigToolStripMenuItem"
        Me.RückgängigToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RückgängigToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.RückgängigToolStripMenuItem.Text = "Rückgängig"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(219, 6)
        '
        'CodeKopierenToolStripMenuItem
        '
        Me.CodeKopierenToolStripMenuItem.Image = CType(resources.GetObject("CodeKopierenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CodeKopierenToolStripMenuItem.Name = "CodeKopierenToolStripMenuItem"
        Me.CodeKopierenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CodeKopierenToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.CodeKopierenToolStripMenuItem.Text = "Code Kopieren"
        '
        'CodeAusschneidenToolStripMenuItem
        '
        Me.CodeAusschneidenToolStripMenuItem.Image = CType(resources.GetObject("CodeAusschneidenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CodeAusschneidenToolStripMenuItem.Name = "CodeAusschneidenToolStripMenuItem"
        Me.CodeAusschneidenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CodeAusschneidenToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.CodeAusschneidenToolStripMenuItem.Text = "Code Ausschneiden"
        '
        'CodeEinfügenToolStripMenuItem
        '
        Me.CodeEinfügenToolStripMenuItem.Image = CType(resources.GetObject("CodeEinfügenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CodeEinfügenToolStripMenuItem.Name = "CodeEinfügenToolStripMenuItem"
        Me.CodeEinfügenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CodeEinfügenToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.CodeEinfügenToolStripMenuItem.Text = "Code Einfügen"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(219, 6)
        '
        'AllesAuswählenToolStripMenuItem
        '
        Me.AllesAuswählenToolStripMenuItem.Image = CType(resources.GetObject("AllesAuswählenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AllesAuswählenToolStripMenuItem.Name = "AllesAuswählenToolStripMenuItem"
        Me.AllesAuswählenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AllesAuswählenToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.AllesAuswählenToolStripMenuItem.Text = "Alles Auswählen"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem12, Me.MenuItem13})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem17, Me.MenuItem18, Me.MenuItem3, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem1.Text = "Programmierung"
        '
        'MenuItem2
        '
        Me.MenuItem2.DefaultItem = True
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Neu VB"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 1
        Me.MenuItem17.Text = "Neu C#"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.Text = "Neues Projekt"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 4
        Me.MenuItem6.Text = "Projekt Speichern"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 5
        Me.MenuItem7.Text = "Projekt Öffnen"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 6
        Me.MenuItem8.Text = "-"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 7
        Me.MenuItem9.Text = "Erstellen, Speichern und Debuggen"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 8
        Me.MenuItem10.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 9
        Me.MenuItem11.Text = "Beenden"
        '
        'MenuItem12
        '
        Me.MenuItem12.DefaultItem = True
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "Debuggen"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem4, Me.MenuItem5})
        Me.MenuItem13.Text = "Hilfe"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 0
        Me.MenuItem14.Text = "Credits"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.Text = "-"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "Homepage"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "Codes"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "RT Programming Projekt|*.rtp"
        Me.SaveFileDialog1.Title = "Projekt Speichern"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "RT Programming Projekt|*.rtp"
        Me.OpenFileDialog1.Title = "Projekt Öffnen"
        '
        'txtSource
        '
        Me.txtSource.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtSource.Location = New System.Drawing.Point(12, 131)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(516, 198)
        Me.txtSource.TabIndex = 19
        Me.txtSource.Text = resources.GetString("txtSource.Text")
        Me.ToolTip1.SetToolTip(Me.txtSource, "Der Quellcode der Anwendung")
        '
        'VBDefaultScript
        '
        Me.VBDefaultScript.Location = New System.Drawing.Point(12, 131)
        Me.VBDefaultScript.Multiline = True
        Me.VBDefaultScript.Name = "VBDefaultScript"
        Me.VBDefaultScript.Size = New System.Drawing.Size(516, 198)
        Me.VBDefaultScript.TabIndex = 20
        Me.VBDefaultScript.Text = resources.GetString("VBDefaultScript.Text")
        Me.VBDefaultScript.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(99, 335)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(341, 62)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "nordlicht-apps.example Öffnen")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(385, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(143, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Auf Fehler Prüfen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 426)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtSource)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkIncludeDebugInfo)
        Me.Controls.Add(Me.txtMainClassName)
        Me.Controls.Add(Me.txtApplicationName)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.VBDefaultScript)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Programming - Konsolenanwendung"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkIncludeDebugInfo As System.Windows.Forms.CheckBox
    Friend WithEvents txtMainClassName As System.Windows.Forms.TextBox
    Friend WithEvents txtApplicationName As System.Windows.Forms.TextBox
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RückgängigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CodeKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodeAusschneidenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodeEinfügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AllesAuswählenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtSource As RichTextBox
    Friend WithEvents VBDefaultScript As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As Button

End Class
