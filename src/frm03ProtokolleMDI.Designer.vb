<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm03ProtokolleMDI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm03ProtokolleMDI))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.btnDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDateiOeffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnZeichensatz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDruckVorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDruckseiteneinrichtung = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDruckeinrichtung = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnFenster = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnFensterKaskadieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnFensterNebeneinander = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnFensterUntereinander = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnFensterAlleZu = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnVorigesFenster = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnNaechstesFenster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tscmbSuchbegriff = New System.Windows.Forms.ToolStripComboBox()
        Me.btnFindeOptionen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pix16 = New System.Windows.Forms.ImageList(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.btnFindeNaechstes = New System.Windows.Forms.ToolStripMenuItem()
        Dim ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
        Dim ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Dim ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripSeparator4
        '
        ToolStripSeparator4.Name = "ToolStripSeparator4"
        ToolStripSeparator4.Size = New System.Drawing.Size(196, 6)
        '
        'ToolStripSeparator5
        '
        ToolStripSeparator5.Name = "ToolStripSeparator5"
        ToolStripSeparator5.Size = New System.Drawing.Size(196, 6)
        '
        'ToolStripMenuItem1
        '
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New System.Drawing.Size(152, 6)
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDatei, Me.btnFenster, Me.btnVorigesFenster, Me.btnNaechstesFenster, Me.tscmbSuchbegriff, Me.btnFindeNaechstes, Me.btnFindeOptionen})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.btnFenster
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.ShowItemToolTips = True
        Me.MenuStrip.Size = New System.Drawing.Size(632, 27)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'btnDatei
        '
        Me.btnDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDateiOeffnen, Me.btnZeichensatz, Me.ToolStripSeparator3, Me.btnSpeichern, ToolStripSeparator4, Me.btnDrucken, Me.btnDruckVorschau, Me.btnDruckseiteneinrichtung, Me.btnDruckeinrichtung, ToolStripSeparator5, Me.btnExit})
        Me.btnDatei.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnDatei.Name = "btnDatei"
        Me.btnDatei.Size = New System.Drawing.Size(46, 23)
        Me.btnDatei.Text = "&Datei"
        '
        'btnDateiOeffnen
        '
        Me.btnDateiOeffnen.Image = CType(resources.GetObject("btnDateiOeffnen.Image"), System.Drawing.Image)
        Me.btnDateiOeffnen.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnDateiOeffnen.Name = "btnDateiOeffnen"
        Me.btnDateiOeffnen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.btnDateiOeffnen.Size = New System.Drawing.Size(199, 22)
        Me.btnDateiOeffnen.Text = "&Öffnen"
        '
        'btnZeichensatz
        '
        Me.btnZeichensatz.Name = "btnZeichensatz"
        Me.btnZeichensatz.Size = New System.Drawing.Size(199, 22)
        Me.btnZeichensatz.Text = "mit &Zeichensatz"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(196, 6)
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Image = CType(resources.GetObject("btnSpeichern.Image"), System.Drawing.Image)
        Me.btnSpeichern.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.btnSpeichern.Size = New System.Drawing.Size(199, 22)
        Me.btnSpeichern.Text = "&Speichern unter"
        '
        'btnDrucken
        '
        Me.btnDrucken.Image = CType(resources.GetObject("btnDrucken.Image"), System.Drawing.Image)
        Me.btnDrucken.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.btnDrucken.Size = New System.Drawing.Size(199, 22)
        Me.btnDrucken.Text = "&Drucken"
        '
        'btnDruckVorschau
        '
        Me.btnDruckVorschau.Image = CType(resources.GetObject("btnDruckVorschau.Image"), System.Drawing.Image)
        Me.btnDruckVorschau.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnDruckVorschau.Name = "btnDruckVorschau"
        Me.btnDruckVorschau.Size = New System.Drawing.Size(199, 22)
        Me.btnDruckVorschau.Text = "&Seitenansicht"
        '
        'btnDruckseiteneinrichtung
        '
        Me.btnDruckseiteneinrichtung.Name = "btnDruckseiteneinrichtung"
        Me.btnDruckseiteneinrichtung.Size = New System.Drawing.Size(199, 22)
        Me.btnDruckseiteneinrichtung.Text = "Seite einrichten"
        '
        'btnDruckeinrichtung
        '
        Me.btnDruckeinrichtung.Name = "btnDruckeinrichtung"
        Me.btnDruckeinrichtung.Size = New System.Drawing.Size(199, 22)
        Me.btnDruckeinrichtung.Text = "Drucker einrichten"
        '
        'btnExit
        '
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(199, 22)
        Me.btnExit.Text = "&Beenden"
        '
        'btnFenster
        '
        Me.btnFenster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnFensterKaskadieren, Me.btnFensterNebeneinander, Me.btnFensterUntereinander, ToolStripMenuItem1, Me.btnFensterAlleZu})
        Me.btnFenster.Name = "btnFenster"
        Me.btnFenster.Size = New System.Drawing.Size(98, 23)
        Me.btnFenster.Text = "&Fenster 0 von 0"
        '
        'btnFensterKaskadieren
        '
        Me.btnFensterKaskadieren.Name = "btnFensterKaskadieren"
        Me.btnFensterKaskadieren.Size = New System.Drawing.Size(155, 22)
        Me.btnFensterKaskadieren.Text = "Ü&berlappend"
        '
        'btnFensterNebeneinander
        '
        Me.btnFensterNebeneinander.Name = "btnFensterNebeneinander"
        Me.btnFensterNebeneinander.Size = New System.Drawing.Size(155, 22)
        Me.btnFensterNebeneinander.Text = "&Nebeneinander"
        '
        'btnFensterUntereinander
        '
        Me.btnFensterUntereinander.Name = "btnFensterUntereinander"
        Me.btnFensterUntereinander.Size = New System.Drawing.Size(155, 22)
        Me.btnFensterUntereinander.Text = "&Untereinander"
        '
        'btnFensterAlleZu
        '
        Me.btnFensterAlleZu.Name = "btnFensterAlleZu"
        Me.btnFensterAlleZu.Size = New System.Drawing.Size(155, 22)
        Me.btnFensterAlleZu.Text = "&Alle schließen"
        '
        'btnVorigesFenster
        '
        Me.btnVorigesFenster.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnVorigesFenster.Name = "btnVorigesFenster"
        Me.btnVorigesFenster.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.btnVorigesFenster.Size = New System.Drawing.Size(27, 23)
        Me.btnVorigesFenster.Text = "<"
        Me.btnVorigesFenster.ToolTipText = "voriges Fenster [F5]"
        '
        'btnNaechstesFenster
        '
        Me.btnNaechstesFenster.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnNaechstesFenster.Name = "btnNaechstesFenster"
        Me.btnNaechstesFenster.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.btnNaechstesFenster.Size = New System.Drawing.Size(27, 23)
        Me.btnNaechstesFenster.Text = ">"
        Me.btnNaechstesFenster.ToolTipText = "nächstes Fenster [F6]"
        '
        'tscmbSuchbegriff
        '
        Me.tscmbSuchbegriff.Name = "tscmbSuchbegriff"
        Me.tscmbSuchbegriff.Size = New System.Drawing.Size(200, 23)
        Me.tscmbSuchbegriff.ToolTipText = "Suchbegriff"
        '
        'btnFindeOptionen
        '
        Me.btnFindeOptionen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnFindeOptionen.Name = "btnFindeOptionen"
        Me.btnFindeOptionen.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.btnFindeOptionen.Size = New System.Drawing.Size(30, 23)
        Me.btnFindeOptionen.Text = "FO"
        Me.btnFindeOptionen.ToolTipText = "Sucheinstellungen"
        '
        'pix16
        '
        Me.pix16.ImageStream = CType(resources.GetObject("pix16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.pix16.TransparentColor = System.Drawing.Color.Transparent
        Me.pix16.Images.SetKeyName(0, "naechstes")
        Me.pix16.Images.SetKeyName(1, "voriges")
        Me.pix16.Images.SetKeyName(2, "finde")
        Me.pix16.Images.SetKeyName(3, "druckvoransicht")
        Me.pix16.Images.SetKeyName(4, "seiteeinrichten")
        Me.pix16.Images.SetKeyName(5, "drucken")
        Me.pix16.Images.SetKeyName(6, "druckereinrichten")
        Me.pix16.Images.SetKeyName(7, "beenden")
        Me.pix16.Images.SetKeyName(8, "oeffnen")
        Me.pix16.Images.SetKeyName(9, "mitzeichensatz")
        Me.pix16.Images.SetKeyName(10, "speichernunter")
        Me.pix16.Images.SetKeyName(11, "findeoptionen")
        Me.pix16.Images.SetKeyName(12, "markeroff")
        Me.pix16.Images.SetKeyName(13, "markeron")
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        Me.PageSetupDialog1.MinMargins = New System.Drawing.Printing.Margins(15, 10, 10, 10)
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'btnFindeNaechstes
        '
        Me.btnFindeNaechstes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnFindeNaechstes.Name = "btnFindeNaechstes"
        Me.btnFindeNaechstes.Padding = New System.Windows.Forms.Padding(0)
        Me.btnFindeNaechstes.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.btnFindeNaechstes.Size = New System.Drawing.Size(26, 23)
        Me.btnFindeNaechstes.Text = "FN"
        Me.btnFindeNaechstes.ToolTipText = "finde nächstes [F3]"
        '
        'frm03ProtokolleMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 402)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frm03ProtokolleMDI"
        Me.Text = "frm03ProtokolleMDI"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnFenster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents pix16 As System.Windows.Forms.ImageList
    Private WithEvents btnDrucken As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnFensterAlleZu As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnFensterKaskadieren As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnFensterNebeneinander As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnFensterUntereinander As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnDruckVorschau As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnExit As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnDruckeinrichtung As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnDatei As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnDateiOeffnen As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents btnSpeichern As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnVorigesFenster As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnNaechstesFenster As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnDruckseiteneinrichtung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnZeichensatz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnFindeOptionen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscmbSuchbegriff As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnFindeNaechstes As System.Windows.Forms.ToolStripMenuItem
End Class
