<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm00Startformular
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
        Me.mnuHaupt = New System.Windows.Forms.MenuStrip()
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAuftragslisteOeffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAuftragslisteSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAuftrag = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNeu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoeschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAusschneiden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinfuegen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAusfuehren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStarten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbbrechen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHerunterfahren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProtokolle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLogAnzeigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFragezeichen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.scHaupt = New System.Windows.Forms.SplitContainer()
        Me.lvwAuftraege = New System.Windows.Forms.ListView()
        Me.colQuelle = New System.Windows.Forms.ColumnHeader()
        Me.colZiel = New System.Windows.Forms.ColumnHeader()
        Me.colDateien = New System.Windows.Forms.ColumnHeader()
        Me.colOptionen = New System.Windows.Forms.ColumnHeader()
        Me.colBemerkung = New System.Windows.Forms.ColumnHeader()
        Me.colRCVersion = New System.Windows.Forms.ColumnHeader()
        Me.colAuftragsID = New System.Windows.Forms.ColumnHeader()
        Me.lvwLog = New System.Windows.Forms.ListView()
        Me.colLogZeit = New System.Windows.Forms.ColumnHeader()
        Me.colLogArt = New System.Windows.Forms.ColumnHeader()
        Me.colLogMeldung = New System.Windows.Forms.ColumnHeader()
        Me.nicTaskleiste = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.mnuHaupt.SuspendLayout()
        CType(Me.scHaupt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scHaupt.Panel1.SuspendLayout()
        Me.scHaupt.Panel2.SuspendLayout()
        Me.scHaupt.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuHaupt
        '
        Me.mnuHaupt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuAuftrag, Me.mnuAusfuehren, Me.mnuExtras, Me.mnuFragezeichen})
        Me.mnuHaupt.Location = New System.Drawing.Point(0, 0)
        Me.mnuHaupt.Name = "mnuHaupt"
        Me.mnuHaupt.Size = New System.Drawing.Size(784, 24)
        Me.mnuHaupt.TabIndex = 0
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAuftragslisteOeffnen, Me.mnuAuftragslisteSpeichern, New System.Windows.Forms.ToolStripSeparator(), Me.mnuBeenden})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Text = "&Datei"
        '
        'mnuAuftragslisteOeffnen
        '
        Me.mnuAuftragslisteOeffnen.Name = "mnuAuftragslisteOeffnen"
        Me.mnuAuftragslisteOeffnen.Text = "Auftragsliste &öffnen…"
        '
        'mnuAuftragslisteSpeichern
        '
        Me.mnuAuftragslisteSpeichern.Name = "mnuAuftragslisteSpeichern"
        Me.mnuAuftragslisteSpeichern.Text = "Auftragsliste &speichern…"
        '
        'mnuBeenden
        '
        Me.mnuBeenden.Name = "mnuBeenden"
        Me.mnuBeenden.Text = "&Beenden"
        '
        'mnuAuftrag
        '
        Me.mnuAuftrag.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNeu, Me.mnuBearbeiten, Me.mnuLoeschen, New System.Windows.Forms.ToolStripSeparator(), Me.mnuAusschneiden, Me.mnuKopieren, Me.mnuEinfuegen})
        Me.mnuAuftrag.Name = "mnuAuftrag"
        Me.mnuAuftrag.Text = "&Auftrag"
        '
        'mnuNeu
        '
        Me.mnuNeu.Name = "mnuNeu"
        Me.mnuNeu.Text = "&Neu"
        '
        'mnuBearbeiten
        '
        Me.mnuBearbeiten.Name = "mnuBearbeiten"
        Me.mnuBearbeiten.Text = "&Bearbeiten"
        '
        'mnuLoeschen
        '
        Me.mnuLoeschen.Name = "mnuLoeschen"
        Me.mnuLoeschen.Text = "&Löschen"
        '
        'mnuAusschneiden
        '
        Me.mnuAusschneiden.Name = "mnuAusschneiden"
        Me.mnuAusschneiden.Text = "Aus&schneiden"
        '
        'mnuKopieren
        '
        Me.mnuKopieren.Name = "mnuKopieren"
        Me.mnuKopieren.Text = "&Kopieren"
        '
        'mnuEinfuegen
        '
        Me.mnuEinfuegen.Name = "mnuEinfuegen"
        Me.mnuEinfuegen.Text = "&Einfügen"
        '
        'mnuAusfuehren
        '
        Me.mnuAusfuehren.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStarten, Me.mnuAbbrechen, New System.Windows.Forms.ToolStripSeparator(), Me.mnuHerunterfahren})
        Me.mnuAusfuehren.Name = "mnuAusfuehren"
        Me.mnuAusfuehren.Text = "A&usführen"
        '
        'mnuStarten
        '
        Me.mnuStarten.Name = "mnuStarten"
        Me.mnuStarten.Text = "Aufträge &starten"
        '
        'mnuAbbrechen
        '
        Me.mnuAbbrechen.Name = "mnuAbbrechen"
        Me.mnuAbbrechen.Text = "&Abbrechen"
        Me.mnuAbbrechen.Enabled = False
        '
        'mnuHerunterfahren
        '
        Me.mnuHerunterfahren.Name = "mnuHerunterfahren"
        Me.mnuHerunterfahren.Text = "zum Abschluss &herunterfahren"
        Me.mnuHerunterfahren.CheckOnClick = True
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEinstellungen, Me.mnuProtokolle, Me.mnuLogAnzeigen})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Text = "E&xtras"
        '
        'mnuEinstellungen
        '
        Me.mnuEinstellungen.Name = "mnuEinstellungen"
        Me.mnuEinstellungen.Text = "&Einstellungen"
        '
        'mnuProtokolle
        '
        Me.mnuProtokolle.Name = "mnuProtokolle"
        Me.mnuProtokolle.Text = "&Protokolle"
        '
        'mnuLogAnzeigen
        '
        Me.mnuLogAnzeigen.Name = "mnuLogAnzeigen"
        Me.mnuLogAnzeigen.Text = "&Log anzeigen"
        '
        'mnuFragezeichen
        '
        Me.mnuFragezeichen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHilfe, Me.mnuInfo})
        Me.mnuFragezeichen.Name = "mnuFragezeichen"
        Me.mnuFragezeichen.Text = "&?"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Text = "&Hilfe"
        '
        'mnuInfo
        '
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Text = "&Info"
        '
        'scHaupt
        '
        Me.scHaupt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scHaupt.Location = New System.Drawing.Point(0, 24)
        Me.scHaupt.Name = "scHaupt"
        Me.scHaupt.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.scHaupt.Panel1.Controls.Add(Me.lvwAuftraege)
        Me.scHaupt.Panel2.Controls.Add(Me.lvwLog)
        Me.scHaupt.Size = New System.Drawing.Size(784, 537)
        Me.scHaupt.SplitterDistance = 330
        Me.scHaupt.TabIndex = 1
        '
        'lvwAuftraege
        '
        Me.lvwAuftraege.CheckBoxes = True
        Me.lvwAuftraege.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colQuelle, Me.colZiel, Me.colDateien, Me.colOptionen, Me.colBemerkung, Me.colRCVersion, Me.colAuftragsID})
        Me.lvwAuftraege.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwAuftraege.FullRowSelect = True
        Me.lvwAuftraege.HideSelection = False
        Me.lvwAuftraege.Name = "lvwAuftraege"
        Me.lvwAuftraege.TabIndex = 0
        Me.lvwAuftraege.UseCompatibleStateImageBehavior = False
        Me.lvwAuftraege.View = System.Windows.Forms.View.Details
        '
        'colQuelle
        '
        Me.colQuelle.Text = "Quelle"
        Me.colQuelle.Width = 150
        '
        'colZiel
        '
        Me.colZiel.Text = "Ziel"
        Me.colZiel.Width = 150
        '
        'colDateien
        '
        Me.colDateien.Text = "Dateien"
        Me.colDateien.Width = 80
        '
        'colOptionen
        '
        Me.colOptionen.Text = "Optionen"
        Me.colOptionen.Width = 200
        '
        'colBemerkung
        '
        Me.colBemerkung.Text = "Bemerkung"
        Me.colBemerkung.Width = 120
        '
        'colRCVersion
        '
        Me.colRCVersion.Text = "RCVersion"
        Me.colRCVersion.Width = 70
        '
        'colAuftragsID
        '
        Me.colAuftragsID.Text = "AuftragsID"
        Me.colAuftragsID.Width = 230
        '
        'lvwLog
        '
        Me.lvwLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colLogZeit, Me.colLogArt, Me.colLogMeldung})
        Me.lvwLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwLog.FullRowSelect = True
        Me.lvwLog.Name = "lvwLog"
        Me.lvwLog.TabIndex = 0
        Me.lvwLog.UseCompatibleStateImageBehavior = False
        Me.lvwLog.View = System.Windows.Forms.View.Details
        '
        'colLogZeit
        '
        Me.colLogZeit.Text = "Zeit"
        Me.colLogZeit.Width = 70
        '
        'colLogArt
        '
        Me.colLogArt.Text = "Art"
        Me.colLogArt.Width = 70
        '
        'colLogMeldung
        '
        Me.colLogMeldung.Text = "Meldung"
        Me.colLogMeldung.Width = 620
        '
        'nicTaskleiste
        '
        Me.nicTaskleiste.Text = "YARCGUI"
        '
        'frm00Startformular
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.scHaupt)
        Me.Controls.Add(Me.mnuHaupt)
        Me.MainMenuStrip = Me.mnuHaupt
        Me.Name = "frm00Startformular"
        Me.Text = "YARCGUI"
        Me.mnuHaupt.ResumeLayout(False)
        Me.mnuHaupt.PerformLayout()
        Me.scHaupt.Panel1.ResumeLayout(False)
        Me.scHaupt.Panel2.ResumeLayout(False)
        CType(Me.scHaupt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scHaupt.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuHaupt As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAuftragslisteOeffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAuftragslisteSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAuftrag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNeu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoeschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAusschneiden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEinfuegen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAusfuehren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStarten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbbrechen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHerunterfahren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProtokolle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLogAnzeigen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFragezeichen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents scHaupt As System.Windows.Forms.SplitContainer
    Friend WithEvents lvwAuftraege As System.Windows.Forms.ListView
    Friend WithEvents colQuelle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colZiel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDateien As System.Windows.Forms.ColumnHeader
    Friend WithEvents colOptionen As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBemerkung As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRCVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuftragsID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwLog As System.Windows.Forms.ListView
    Friend WithEvents colLogZeit As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLogArt As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLogMeldung As System.Windows.Forms.ColumnHeader
    Friend WithEvents nicTaskleiste As System.Windows.Forms.NotifyIcon
End Class
