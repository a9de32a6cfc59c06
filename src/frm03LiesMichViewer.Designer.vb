Option Explicit On
Option Infer Off
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class frm03LiesMichViewer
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
        Me.tlpBase = New System.Windows.Forms.TableLayoutPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.tlpKopf = New System.Windows.Forms.TableLayoutPanel
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelProductName = New System.Windows.Forms.Label
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.LabelCompanyName = New System.Windows.Forms.Label
        Me.tooFuss = New System.Windows.Forms.ToolStrip
        Me.tooBtn_LiesMich = New System.Windows.Forms.ToolStripButton
        Me.tooBtn_Versionshinweise = New System.Windows.Forms.ToolStripButton
        Me.rtbBeschreibung = New YARCGUI.nmsSteuerelemente.EnrichedTextBox
        Me.lblTitel = New System.Windows.Forms.Label
        Me.tlpBase.SuspendLayout()
        Me.tlpKopf.SuspendLayout()
        Me.tooFuss.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpBase
        '
        Me.tlpBase.ColumnCount = 2
        Me.tlpBase.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBase.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.tlpBase.Controls.Add(Me.btnOK, 1, 3)
        Me.tlpBase.Controls.Add(Me.tlpKopf, 0, 0)
        Me.tlpBase.Controls.Add(Me.tooFuss, 0, 3)
        Me.tlpBase.Controls.Add(Me.rtbBeschreibung, 0, 2)
        Me.tlpBase.Controls.Add(Me.lblTitel, 0, 1)
        Me.tlpBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBase.Location = New System.Drawing.Point(3, 3)
        Me.tlpBase.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpBase.Name = "tlpBase"
        Me.tlpBase.RowCount = 4
        Me.tlpBase.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.tlpBase.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpBase.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBase.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpBase.Size = New System.Drawing.Size(786, 586)
        Me.tlpBase.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOK.Image = Global.YARCGUI.My.Resources.Resources.apply
        Me.btnOK.Location = New System.Drawing.Point(678, 549)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(105, 34)
        Me.btnOK.TabIndex = 0
        '
        'tlpKopf
        '
        Me.tlpKopf.ColumnCount = 1
        Me.tlpKopf.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpKopf.Controls.Add(Me.LabelVersion, 0, 1)
        Me.tlpKopf.Controls.Add(Me.LabelProductName, 0, 0)
        Me.tlpKopf.Controls.Add(Me.LabelCopyright, 0, 3)
        Me.tlpKopf.Controls.Add(Me.LabelCompanyName, 0, 2)
        Me.tlpKopf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpKopf.Location = New System.Drawing.Point(3, 3)
        Me.tlpKopf.Name = "tlpKopf"
        Me.tlpKopf.RowCount = 4
        Me.tlpKopf.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpKopf.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpKopf.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpKopf.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpKopf.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpKopf.Size = New System.Drawing.Size(669, 105)
        Me.tlpKopf.TabIndex = 1
        '
        'LabelVersion
        '
        Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelVersion.Location = New System.Drawing.Point(6, 26)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelVersion.MinimumSize = New System.Drawing.Size(100, 17)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(660, 26)
        Me.LabelVersion.TabIndex = 0
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelProductName
        '
        Me.LabelProductName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelProductName.Location = New System.Drawing.Point(6, 0)
        Me.LabelProductName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelProductName.MinimumSize = New System.Drawing.Size(100, 17)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(660, 26)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "Produktname"
        Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCopyright
        '
        Me.LabelCopyright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCopyright.Location = New System.Drawing.Point(6, 78)
        Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCopyright.MinimumSize = New System.Drawing.Size(100, 17)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(660, 27)
        Me.LabelCopyright.TabIndex = 0
        Me.LabelCopyright.Text = "Copyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCompanyName.Location = New System.Drawing.Point(6, 52)
        Me.LabelCompanyName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCompanyName.MinimumSize = New System.Drawing.Size(100, 17)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(660, 26)
        Me.LabelCompanyName.TabIndex = 0
        Me.LabelCompanyName.Text = "Firmenname"
        Me.LabelCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tooFuss
        '
        Me.tooFuss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tooFuss.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tooFuss.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tooBtn_LiesMich, Me.tooBtn_Versionshinweise})
        Me.tooFuss.Location = New System.Drawing.Point(0, 546)
        Me.tooFuss.Name = "tooFuss"
        Me.tooFuss.Size = New System.Drawing.Size(675, 40)
        Me.tooFuss.TabIndex = 4
        Me.tooFuss.Text = "ToolStrip1"
        '
        'tooBtn_LiesMich
        '
        Me.tooBtn_LiesMich.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tooBtn_LiesMich.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tooBtn_LiesMich.Name = "tooBtn_LiesMich"
        Me.tooBtn_LiesMich.Size = New System.Drawing.Size(58, 37)
        Me.tooBtn_LiesMich.Text = "LiesMich"
        Me.tooBtn_LiesMich.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tooBtn_Versionshinweise
        '
        Me.tooBtn_Versionshinweise.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tooBtn_Versionshinweise.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tooBtn_Versionshinweise.Name = "tooBtn_Versionshinweise"
        Me.tooBtn_Versionshinweise.Size = New System.Drawing.Size(101, 37)
        Me.tooBtn_Versionshinweise.Text = "Versionshinweise"
        '
        'rtbBeschreibung
        '
        Me.rtbBeschreibung.BackColor = System.Drawing.SystemColors.Window
        Me.rtbBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlpBase.SetColumnSpan(Me.rtbBeschreibung, 2)
        Me.rtbBeschreibung.DetectUrls = False
        Me.rtbBeschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbBeschreibung.Location = New System.Drawing.Point(3, 138)
        Me.rtbBeschreibung.Name = "rtbBeschreibung"
        Me.rtbBeschreibung.ReadOnly = True
        Me.rtbBeschreibung.Size = New System.Drawing.Size(780, 405)
        Me.rtbBeschreibung.TabIndex = 3
        Me.rtbBeschreibung.Text = ""
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.lblTitel.BackColor = System.Drawing.SystemColors.Window
        Me.tlpBase.SetColumnSpan(Me.lblTitel, 2)
        Me.lblTitel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.Location = New System.Drawing.Point(3, 111)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(780, 24)
        Me.lblTitel.TabIndex = 5
        Me.lblTitel.Text = "lblTitel"
        Me.lblTitel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm03LiesMichViewer
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(792, 592)
        Me.ControlBox = False
        Me.Controls.Add(Me.tlpBase)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frm03LiesMichViewer"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRM_About"
        Me.tlpBase.ResumeLayout(False)
        Me.tlpBase.PerformLayout()
        Me.tlpKopf.ResumeLayout(False)
        Me.tooFuss.ResumeLayout(False)
        Me.tooFuss.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents tlpBase As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tlpKopf As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbBeschreibung As YARCGUI.nmsSteuerelemente.EnrichedTextBox
    Private WithEvents tooFuss As System.Windows.Forms.ToolStrip
    Private WithEvents tooBtn_LiesMich As System.Windows.Forms.ToolStripButton
    Private WithEvents LabelCopyright As System.Windows.Forms.Label
    Private WithEvents LabelVersion As System.Windows.Forms.Label
    Private WithEvents LabelCompanyName As System.Windows.Forms.Label
    Private WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Private WithEvents tooBtn_Versionshinweise As System.Windows.Forms.ToolStripButton

End Class
