<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm01EinstellungsEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm01EinstellungsEditor))
        Me.numLogAlter = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpRobocopyFind = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblV_XP010 = New System.Windows.Forms.Label()
        Me.lblV_XP026 = New System.Windows.Forms.Label()
        Me.lblV_XP027 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblXP010 = New System.Windows.Forms.Label()
        Me.btnFindXP010 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblXP026 = New System.Windows.Forms.Label()
        Me.btnFindXP026 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblXP027 = New System.Windows.Forms.Label()
        Me.btnFindXP027 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnInfoXP010 = New System.Windows.Forms.Button()
        Me.btnInfoXP026 = New System.Windows.Forms.Button()
        Me.btnInfoXP027 = New System.Windows.Forms.Button()
        Me.chkKeinKonsolenfenster = New System.Windows.Forms.CheckBox()
        Me.grpAutoLauf = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkAutoLauf = New System.Windows.Forms.CheckBox()
        Me.txtAutoLauf = New System.Windows.Forms.TextBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.iml32 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.chkTaskleistensymbolstart = New System.Windows.Forms.CheckBox()
        Me.chkKeineBallontipps = New System.Windows.Forms.CheckBox()
        CType(Me.numLogAlter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRobocopyFind.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.grpAutoLauf.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'numLogAlter
        '
        Me.numLogAlter.Location = New System.Drawing.Point(87, 12)
        Me.numLogAlter.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.numLogAlter.Name = "numLogAlter"
        Me.numLogAlter.Size = New System.Drawing.Size(45, 20)
        Me.numLogAlter.TabIndex = 0
        Me.numLogAlter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numLogAlter.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Logs älter als"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(138, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(398, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Tage bei Programmstart löschen (gilt für alle Dateien unterhalb des ""Logs""-Ordner" & _
            "s)"
        '
        'grpRobocopyFind
        '
        Me.grpRobocopyFind.Controls.Add(Me.TableLayoutPanel1)
        Me.grpRobocopyFind.Location = New System.Drawing.Point(15, 38)
        Me.grpRobocopyFind.Name = "grpRobocopyFind"
        Me.grpRobocopyFind.Size = New System.Drawing.Size(521, 152)
        Me.grpRobocopyFind.TabIndex = 8
        Me.grpRobocopyFind.TabStop = False
        Me.grpRobocopyFind.Text = "robocopy.exe-Versionen"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblV_XP010, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblV_XP026, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblV_XP027, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnInfoXP010, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnInfoXP026, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnInfoXP027, 2, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(515, 133)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(4, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 24)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Version:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblV_XP010
        '
        Me.lblV_XP010.AutoSize = True
        Me.lblV_XP010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV_XP010.ForeColor = System.Drawing.Color.Crimson
        Me.lblV_XP010.Location = New System.Drawing.Point(4, 26)
        Me.lblV_XP010.Name = "lblV_XP010"
        Me.lblV_XP010.Size = New System.Drawing.Size(49, 34)
        Me.lblV_XP010.TabIndex = 6
        Me.lblV_XP010.Text = "XP010"
        Me.lblV_XP010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblV_XP026
        '
        Me.lblV_XP026.AutoSize = True
        Me.lblV_XP026.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV_XP026.ForeColor = System.Drawing.Color.Crimson
        Me.lblV_XP026.Location = New System.Drawing.Point(4, 61)
        Me.lblV_XP026.Name = "lblV_XP026"
        Me.lblV_XP026.Size = New System.Drawing.Size(49, 34)
        Me.lblV_XP026.TabIndex = 7
        Me.lblV_XP026.Text = "XP026"
        Me.lblV_XP026.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblV_XP027
        '
        Me.lblV_XP027.AutoSize = True
        Me.lblV_XP027.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV_XP027.ForeColor = System.Drawing.Color.Crimson
        Me.lblV_XP027.Location = New System.Drawing.Point(4, 96)
        Me.lblV_XP027.Name = "lblV_XP027"
        Me.lblV_XP027.Size = New System.Drawing.Size(49, 36)
        Me.lblV_XP027.TabIndex = 8
        Me.lblV_XP027.Text = "XP027"
        Me.lblV_XP027.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(60, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(397, 24)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Speicherort:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblXP010, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnFindXP010, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(57, 26)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(403, 34)
        Me.TableLayoutPanel3.TabIndex = 9
        '
        'lblXP010
        '
        Me.lblXP010.AutoSize = True
        Me.lblXP010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblXP010.Location = New System.Drawing.Point(3, 0)
        Me.lblXP010.Name = "lblXP010"
        Me.lblXP010.Size = New System.Drawing.Size(351, 34)
        Me.lblXP010.TabIndex = 1
        Me.lblXP010.Text = "unbestimmt"
        Me.lblXP010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFindXP010
        '
        Me.btnFindXP010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFindXP010.Image = My.Resources.Resources.folder_open
        Me.btnFindXP010.Location = New System.Drawing.Point(360, 3)
        Me.btnFindXP010.Name = "btnFindXP010"
        Me.btnFindXP010.Size = New System.Drawing.Size(40, 28)
        Me.btnFindXP010.TabIndex = 0
        Me.btnFindXP010.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lblXP026, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnFindXP026, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(57, 61)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(403, 34)
        Me.TableLayoutPanel4.TabIndex = 10
        '
        'lblXP026
        '
        Me.lblXP026.AutoSize = True
        Me.lblXP026.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblXP026.Location = New System.Drawing.Point(3, 0)
        Me.lblXP026.Name = "lblXP026"
        Me.lblXP026.Size = New System.Drawing.Size(351, 34)
        Me.lblXP026.TabIndex = 1
        Me.lblXP026.Text = "unbestimmt"
        Me.lblXP026.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFindXP026
        '
        Me.btnFindXP026.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFindXP026.Image = My.Resources.Resources.folder_open
        Me.btnFindXP026.Location = New System.Drawing.Point(360, 3)
        Me.btnFindXP026.Name = "btnFindXP026"
        Me.btnFindXP026.Size = New System.Drawing.Size(40, 28)
        Me.btnFindXP026.TabIndex = 0
        Me.btnFindXP026.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.lblXP027, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnFindXP027, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(57, 96)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(403, 36)
        Me.TableLayoutPanel5.TabIndex = 11
        '
        'lblXP027
        '
        Me.lblXP027.AutoSize = True
        Me.lblXP027.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblXP027.Location = New System.Drawing.Point(3, 0)
        Me.lblXP027.Name = "lblXP027"
        Me.lblXP027.Size = New System.Drawing.Size(351, 36)
        Me.lblXP027.TabIndex = 1
        Me.lblXP027.Text = "unbestimmt"
        Me.lblXP027.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFindXP027
        '
        Me.btnFindXP027.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFindXP027.Image = My.Resources.Resources.folder_open
        Me.btnFindXP027.Location = New System.Drawing.Point(360, 3)
        Me.btnFindXP027.Name = "btnFindXP027"
        Me.btnFindXP027.Size = New System.Drawing.Size(40, 30)
        Me.btnFindXP027.TabIndex = 0
        Me.btnFindXP027.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(464, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 24)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Info:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnInfoXP010
        '
        Me.btnInfoXP010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInfoXP010.Image = My.Resources.Resources.documentinfo
        Me.btnInfoXP010.Location = New System.Drawing.Point(464, 29)
        Me.btnInfoXP010.Name = "btnInfoXP010"
        Me.btnInfoXP010.Size = New System.Drawing.Size(47, 28)
        Me.btnInfoXP010.TabIndex = 0
        Me.btnInfoXP010.UseVisualStyleBackColor = True
        '
        'btnInfoXP026
        '
        Me.btnInfoXP026.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInfoXP026.Image = My.Resources.Resources.documentinfo
        Me.btnInfoXP026.Location = New System.Drawing.Point(464, 64)
        Me.btnInfoXP026.Name = "btnInfoXP026"
        Me.btnInfoXP026.Size = New System.Drawing.Size(47, 28)
        Me.btnInfoXP026.TabIndex = 1
        Me.btnInfoXP026.UseVisualStyleBackColor = True
        '
        'btnInfoXP027
        '
        Me.btnInfoXP027.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInfoXP027.Image = My.Resources.Resources.documentinfo
        Me.btnInfoXP027.Location = New System.Drawing.Point(464, 99)
        Me.btnInfoXP027.Name = "btnInfoXP027"
        Me.btnInfoXP027.Size = New System.Drawing.Size(47, 30)
        Me.btnInfoXP027.TabIndex = 2
        Me.btnInfoXP027.UseVisualStyleBackColor = True
        '
        'chkKeinKonsolenfenster
        '
        Me.chkKeinKonsolenfenster.AutoSize = True
        Me.chkKeinKonsolenfenster.Location = New System.Drawing.Point(21, 196)
        Me.chkKeinKonsolenfenster.Name = "chkKeinKonsolenfenster"
        Me.chkKeinKonsolenfenster.Size = New System.Drawing.Size(168, 17)
        Me.chkKeinKonsolenfenster.TabIndex = 1
        Me.chkKeinKonsolenfenster.Text = "Konsolenfenster unterdrücken"
        Me.chkKeinKonsolenfenster.UseVisualStyleBackColor = True
        '
        'grpAutoLauf
        '
        Me.grpAutoLauf.Controls.Add(Me.TableLayoutPanel2)
        Me.grpAutoLauf.Location = New System.Drawing.Point(15, 242)
        Me.grpAutoLauf.Name = "grpAutoLauf"
        Me.grpAutoLauf.Size = New System.Drawing.Size(359, 76)
        Me.grpAutoLauf.TabIndex = 3
        Me.grpAutoLauf.TabStop = False
        Me.grpAutoLauf.Text = "Autorun"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.chkAutoLauf, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAutoLauf, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(353, 57)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'chkAutoLauf
        '
        Me.chkAutoLauf.AutoSize = True
        Me.chkAutoLauf.Location = New System.Drawing.Point(3, 3)
        Me.chkAutoLauf.Name = "chkAutoLauf"
        Me.chkAutoLauf.Size = New System.Drawing.Size(14, 14)
        Me.chkAutoLauf.TabIndex = 0
        Me.chkAutoLauf.UseVisualStyleBackColor = True
        '
        'txtAutoLauf
        '
        Me.txtAutoLauf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAutoLauf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAutoLauf.Location = New System.Drawing.Point(23, 3)
        Me.txtAutoLauf.Multiline = True
        Me.txtAutoLauf.Name = "txtAutoLauf"
        Me.txtAutoLauf.ReadOnly = True
        Me.txtAutoLauf.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAutoLauf.Size = New System.Drawing.Size(327, 51)
        Me.txtAutoLauf.TabIndex = 1
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSpeichern.ImageKey = "Speichern"
        Me.btnSpeichern.ImageList = Me.iml32
        Me.btnSpeichern.Location = New System.Drawing.Point(440, 273)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(45, 45)
        Me.btnSpeichern.TabIndex = 4
        Me.btnSpeichern.UseVisualStyleBackColor = True
        '
        'iml32
        '
        Me.iml32.ImageStream = CType(resources.GetObject("iml32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml32.TransparentColor = System.Drawing.Color.Transparent
        Me.iml32.Images.SetKeyName(0, "Speichern")
        Me.iml32.Images.SetKeyName(1, "Stopp")
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.ImageKey = "Stopp"
        Me.btnAbbrechen.ImageList = Me.iml32
        Me.btnAbbrechen.Location = New System.Drawing.Point(491, 273)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(45, 45)
        Me.btnAbbrechen.TabIndex = 5
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'chkTaskleistensymbolstart
        '
        Me.chkTaskleistensymbolstart.AutoSize = True
        Me.chkTaskleistensymbolstart.Location = New System.Drawing.Point(21, 219)
        Me.chkTaskleistensymbolstart.Name = "chkTaskleistensymbolstart"
        Me.chkTaskleistensymbolstart.Size = New System.Drawing.Size(212, 17)
        Me.chkTaskleistensymbolstart.TabIndex = 2
        Me.chkTaskleistensymbolstart.Text = "zum Taskleistensymbol minimiert starten"
        Me.chkTaskleistensymbolstart.UseVisualStyleBackColor = True
        '
        'chkKeineBallontipps
        '
        Me.chkKeineBallontipps.AutoSize = True
        Me.chkKeineBallontipps.Location = New System.Drawing.Point(239, 219)
        Me.chkKeineBallontipps.Name = "chkKeineBallontipps"
        Me.chkKeineBallontipps.Size = New System.Drawing.Size(106, 17)
        Me.chkKeineBallontipps.TabIndex = 9
        Me.chkKeineBallontipps.Text = "keine Ballontipps"
        Me.chkKeineBallontipps.UseVisualStyleBackColor = True
        '
        'frm01EinstellungsEditor
        '
        Me.AcceptButton = Me.btnSpeichern
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(545, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkKeineBallontipps)
        Me.Controls.Add(Me.chkTaskleistensymbolstart)
        Me.Controls.Add(Me.grpAutoLauf)
        Me.Controls.Add(Me.chkKeinKonsolenfenster)
        Me.Controls.Add(Me.grpRobocopyFind)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numLogAlter)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm01EinstellungsEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Einstellungen"
        CType(Me.numLogAlter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRobocopyFind.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.grpAutoLauf.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnSpeichern As System.Windows.Forms.Button
    Private WithEvents btnAbbrechen As System.Windows.Forms.Button
    Private WithEvents numLogAlter As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents grpRobocopyFind As System.Windows.Forms.GroupBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents lblV_XP010 As System.Windows.Forms.Label
    Private WithEvents lblV_XP026 As System.Windows.Forms.Label
    Private WithEvents lblV_XP027 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents lblXP010 As System.Windows.Forms.Label
    Private WithEvents lblXP026 As System.Windows.Forms.Label
    Private WithEvents lblXP027 As System.Windows.Forms.Label
    Private WithEvents btnFindXP010 As System.Windows.Forms.Button
    Private WithEvents btnFindXP026 As System.Windows.Forms.Button
    Private WithEvents btnFindXP027 As System.Windows.Forms.Button
    Private WithEvents chkKeinKonsolenfenster As System.Windows.Forms.CheckBox
    Friend WithEvents grpAutoLauf As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkAutoLauf As System.Windows.Forms.CheckBox
    Friend WithEvents txtAutoLauf As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnInfoXP010 As System.Windows.Forms.Button
    Friend WithEvents btnInfoXP026 As System.Windows.Forms.Button
    Friend WithEvents btnInfoXP027 As System.Windows.Forms.Button
    Private WithEvents chkTaskleistensymbolstart As System.Windows.Forms.CheckBox
    Private WithEvents chkKeineBallontipps As System.Windows.Forms.CheckBox
    Friend WithEvents iml32 As System.Windows.Forms.ImageList
End Class
