' Shows log files as child windows of a multi-document form, where each can be opened in a chosen
' character set, reloaded, saved, searched, switched between and printed. Each child gets a
' 1-based index from the open-window counter ppFensterAktiv. The previous/next buttons and the
' window-menu caption rely on these indices, and ppFensterZu renumbers them when one closes.
' Search switches and recent terms live in m_FO and are saved through klsFindeOptionenIO after
' each change. Print actions start with f_Vorspann, which marks all children busy and remembers
' the active one in m_AktivesKind for the print handlers, and s_Abspann undoes this.
Option Strict On
Option Explicit On
Imports YARCGUI.nmsGlobales
Imports YARCGUI.nmsLogging
Public Class frm03ProtokolleMDI

#Region "fieldz"
    ''' <summary>
    ''' Code page 850 is the starting value and matches the first, highlighted entry of the
    ''' character-set menu; the menu handler replaces it, and s_DateiOeffnen and s_DateiNeuLaden
    ''' pass it to the children.
    ''' </summary>
    Private m_Zeichensatz As System.Text.Encoding = System.Text.Encoding.GetEncoding(850)
    ''' <summary>
    ''' Counts open children and is also the last index handed out: s_DateiOeffnen raises it for
    ''' each new window and ppFensterZu lowers it, so indices run from 1 to ppFensterAktiv.
    ''' </summary>
    Public ppFensterAktiv As Integer = 0
    ''' <summary>
    ''' Set by f_Vorspann or s_Vorspann to the child active when an action starts; the print
    ''' handlers read its text box and caption, and s_Abspann reactivates it.
    ''' </summary>
    Private m_AktivesKind As frm03Protokoll

    ''' <summary>
    ''' Holds the whole-word and case switches and the recent-terms list; it is loaded once when the
    ''' drop-down is built and saved after every change.
    ''' </summary>
    Private m_FO As New klsFindeOptionen
    ''' <summary>
    ''' The options drop-down shown under btnFindeOptionen; it is declared WithEvents so MouseLeave
    ''' can close it.
    ''' </summary>
    Private WithEvents tsddFO As New ToolStripDropDown
    Private WithEvents tsddbNurGanzeWoerter As New ToolStripDropDownButton
    Private WithEvents tsddbSchreibweise As New ToolStripDropDownButton

    ''' <summary>
    ''' Becomes True once a page-setup dialog is confirmed; the print loops ask for page setup until
    ''' it is set, and f_SeiteEinrichten returns it on cancel so an earlier setup survives.
    ''' </summary>
    Private m_DruckSeiteEingerichtet As Boolean = False
    ''' <summary>
    ''' Per-job print state shared by BeginPrint and PrintPage: next character position, page
    ''' number, date, title, page text and footer font.
    ''' </summary>
    Private m_Druckparameter As New klsDruckparameter

#End Region


#Region "Proceduren"
    Private Sub MyBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Globales.ProduktBezeichnung

        s_Initialisiere()

        Me.WindowState = FormWindowState.Maximized


        ' m_AktivesKind is still Nothing here, so s_Abspann clears the wait cursors and activates
        ' the first child, if there is one.
        s_Abspann()

    End Sub

    ''' <summary>
    ''' Assigns toolbar images by key from pix16 and fills the character-set menu with two fixed
    ''' entries, followed by one entry per encoding the runtime reports; it then builds the
    ''' search-options drop-down.
    ''' </summary>
    Private Sub s_Initialisiere()

        Me.btnDateiOeffnen.Image = pix16.Images("oeffnen")
        Me.btnZeichensatz.Image = pix16.Images("mitzeichensatz")
        Me.btnSpeichern.Image = pix16.Images("speichernunter")

        Me.btnDrucken.Image = pix16.Images("drucken")
        Me.btnDruckVorschau.Image = pix16.Images("druckvoransicht")
        Me.btnDruckseiteneinrichtung.Image = pix16.Images("seiteeinrichten")
        Me.btnDruckeinrichtung.Image = pix16.Images("druckereinrichten")
        Me.btnExit.Image = pix16.Images("beenden")

        With btnVorigesFenster
            .Image = pix16.Images("voriges")
            .Text = String.Empty
        End With

        With btnNaechstesFenster
            .Image = pix16.Images("naechstes")
            .Text = String.Empty
        End With

        With btnFindeNaechstes
            .Image = pix16.Images("finde")
            .Text = String.Empty
        End With

        With btnZeichensatz
            .DropDownItems.Add("Standardzeichensatz Robocopy")
            .DropDownItems.Add("Systemzeichensatz")
            Dim szs As String
            For Each Zeichensatz As System.Text.EncodingInfo In System.Text.Encoding.GetEncodings
                ' Each entry reads "code page, display name"; the menu handler parses the number
                ' back out of this text, so this format must stay in step with its Split.
                szs = Zeichensatz.CodePage & ", " & Zeichensatz.DisplayName
                .DropDownItems.Add(szs)
            Next
            .DropDownItems.Item(0).BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.MenuHighlight)
        End With

        s_InitialisiereFindOptionenDropDownMenue()

    End Sub

    Private Sub btnDateiOeffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateiOeffnen.Click

        s_DateiOeffnen()

    End Sub

    Private Sub btnZeichensatz_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles btnZeichensatz.DropDownItemClicked

        ' Highlights only the clicked entry, maps its text to an encoding and reloads the active
        ' log with it; entries are matched by text, so entries with equal text would all be
        ' highlighted.
        Dim zsBez As String = e.ClickedItem.Text

        For Each tsddi As ToolStripDropDownItem In btnZeichensatz.DropDownItems
            With tsddi
                If .Text.Equals(zsBez) = True Then
                    .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.MenuHighlight)
                Else
                    .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Menu)
                End If
            End With
        Next

        Select Case zsBez
            Case "Standardzeichensatz Robocopy"
                m_Zeichensatz = System.Text.Encoding.GetEncoding(850)
            Case "Systemzeichensatz"
                m_Zeichensatz = System.Text.Encoding.Default
            Case Else
                ' The text before the first comma is the code page: "1252, …" gives Split(…)(0) =
                ' "1252" and then GetEncoding(1252).
                m_Zeichensatz = System.Text.Encoding.GetEncoding(CInt(Split(zsBez, ",")(0)))
        End Select

        ' With no child open, this only shows a message, but the new encoding still applies to
        ' files opened later.
        s_DateiNeuLaden()

    End Sub

    ''' <summary>
    ''' The user can pick several files, and each is shown in a child window; a child that already
    ''' shows the same path is reloaded and activated instead of opening a second window.
    ''' </summary>
    Private Sub s_DateiOeffnen()

        Try

            Dim OpenDialog As New OpenFileDialog
            Dim ff As frm03Protokoll
            Dim AktivesVerzeichnis As String

            With OpenDialog

                ' The dialog starts in the folder of the active child's file, or in My Documents
                ' when that folder no longer exists; with no child open, the dialog keeps its own
                ' default folder.
                If MdiChildren.Length > 0 Then
                    ff = DirectCast(Me.ActiveMdiChild, frm03Protokoll)
                    AktivesVerzeichnis = System.IO.Path.GetDirectoryName(ff.ppProtokoll)
                    If System.IO.Directory.Exists(AktivesVerzeichnis) = True Then
                        .InitialDirectory = AktivesVerzeichnis
                    Else
                        .InitialDirectory =
                       My.Computer.FileSystem.SpecialDirectories.MyDocuments
                    End If

                End If


                .Filter = "Alle Dateien (*.*)|*.*"
                .Multiselect = True
                .Title = "Datei öffnen mit Zeichensatz " & m_Zeichensatz.CodePage & ", " & m_Zeichensatz.EncodingName
            End With


            Dim Protokoll As klsProtokoll
            If OpenDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                For Each Dateiname As String In OpenDialog.FileNames


                    Protokoll = New klsProtokoll
                    Protokoll.Protokoll = Dateiname
                    ' A new child receives only the code page number, whereas a reused child gets
                    ' the Encoding object through ppZeichensatz.
                    Protokoll.Zeichensatz = m_Zeichensatz.CodePage

                    Dim NeuesFenster As Boolean = True
                    If MdiChildren.Length > 0 Then
                        For Each ff In MdiChildren
                            ' Paths are compared as exact, case-sensitive strings, so the same
                            ' file reached with different casing opens a second window.
                            If ff.ppProtokoll.Equals(Dateiname) = True Then
                                NeuesFenster = False
                                ff.ppZeichensatz = m_Zeichensatz
                                ff.s_DateiLaden()
                                ff.Activate()
                            End If
                        Next
                    End If
                    If NeuesFenster = True Then
                        Dim frm As New YARCGUI.frm03Protokoll(Protokoll)
                        frm.MdiParent = Me
                        ' The counter is raised before it is assigned, so the new child gets the
                        ' next index: with two windows open, the third gets ppIDX 3.
                        ppFensterAktiv += 1
                        frm.ppIDX = ppFensterAktiv

                        frm.Show()
                        frm.Activate()

                    End If
                Next
            End If

        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Re-reads only the active child's file with the current m_Zeichensatz; other children keep
    ''' their encoding.
    ''' </summary>
    Private Sub s_DateiNeuLaden()
        Try
            If MdiChildren.Length > 0 Then
                Dim ff As frm03Protokoll = DirectCast(Me.ActiveMdiChild, frm03Protokoll)
                ff.ppZeichensatz = m_Zeichensatz
                ff.s_DateiLaden()
                ff.Show()
                ff.Activate()
            Else
                MessageBox.Show("Kein Protokoll geöffnet.", _
                 "Neu laden nicht möglich!", _
                 MessageBoxButtons.OK, _
                 MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Offers a save dialog that starts in My Documents and passes the chosen path to
    ''' s_SpeichernUnter.
    ''' </summary>
    Private Sub btnSpeichernUnter_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click

        Dim SaveFile As New SaveFileDialog

        With SaveFile
            .InitialDirectory =
                My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .Filter = "Alle Dateien (*.*)|*.*"
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                s_SpeichernUnter(.FileName)
            End If
        End With


    End Sub

    ''' <summary>
    ''' Saves the active log to newPath: as in s_DateiLaden, an .rtf log as rich text, any other in
    ''' the child's character set.
    ''' </summary>
    Friend Sub s_SpeichernUnter(ByVal newPath As String)
        Try
            If MdiChildren.Length > 0 Then
                Dim ff As frm03Protokoll = DirectCast(Me.ActiveMdiChild, frm03Protokoll)
                ' The extension tested belongs to the loaded file, not to newPath, so an .rtf log
                ' saved as "x.txt" is still written as rich text.
                If System.IO.Path.GetExtension(ff.ppProtokoll).ToLower.Equals(".rtf") Then
                    ff.ETB00.SaveFile(newPath, RichTextBoxStreamType.RichText)
                Else
                    ' Plain text is written in the child's own encoding, so the saved file keeps
                    ' the character set it was read with.
                    System.IO.File.WriteAllText(newPath, ff.ETB00.Text, ff.ppZeichensatz)
                End If
            Else
                MessageBox.Show("Kein Protokoll geöffnet.", _
                 "Speichern nicht möglich!", _
                 MessageBoxButtons.OK, _
                 MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnFensterKaskadieren_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnFensterKaskadieren.Click
        Me.LayoutMdi(MdiLayout.Cascade)


    End Sub

    Private Sub btnFensterNebeneinander_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnFensterNebeneinander.Click
        Me.LayoutMdi(MdiLayout.TileVertical)


    End Sub

    Private Sub btnFensterUntereinander_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFensterUntereinander.Click

        Me.LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub btnFensterAlleZu_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnFensterAlleZu.Click
        ' MdiChildren returns an array, so closing children inside the loop does not change the
        ' sequence being walked.
        For Each Kind As Form In Me.MdiChildren
            Kind.Close()
        Next

    End Sub

    Private Sub btnVorigesFenster_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnVorigesFenster.Click

        Try

            ' With zero or one child there is nothing to switch to; otherwise the index steps down
            ' and wraps from 1 to the child count, so with 3 windows, index 1 goes to 3.
            Select Case Me.MdiChildren.Length

                Case 0, 1

                Case Else
                    Dim ff As frm03Protokoll = DirectCast(Me.ActiveMdiChild, frm03Protokoll)
                    Dim IDX As Integer = ff.ppIDX
                    If IDX > 1 Then
                        IDX -= 1
                    Else
                        IDX = Me.MdiChildren.Length
                    End If

                    Dim Kind As frm03Protokoll
                    ' The target is looked up by ppIDX; if no child carries that index, nothing is
                    ' activated.
                    For Each Kind In Me.MdiChildren
                        If Kind.ppIDX = IDX Then
                            Kind.Activate()
                            Exit For
                        End If
                    Next
            End Select

        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try
    End Sub

    Private Sub btnNaechstesFenster_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnNaechstesFenster.Click
        Try

            Select Case Me.MdiChildren.Length

                Case 0, 1

                Case Else
                    Dim ff As frm03Protokoll = DirectCast(Me.ActiveMdiChild, frm03Protokoll)
                    Dim IDX As Integer = ff.ppIDX
                    ' Steps up and wraps the other way: with 3 windows, index 3 goes to 1. The
                    ' upper bound here is the child count, not ppFensterAktiv.
                    If IDX < Me.MdiChildren.Length Then
                        IDX += 1
                    Else
                        IDX = 1
                    End If

                    Dim Kind As frm03Protokoll
                    For Each Kind In Me.MdiChildren
                        If Kind.ppIDX = IDX Then
                            Kind.Activate()
                            Exit For
                        End If
                    Next
            End Select

        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Sets the window-menu caption to "n von m", with n the active child's index and m the
    ''' counter; the cases 0 and 1 use fixed text and need no active child.
    ''' </summary>
    Private Sub MyBase_MdiChildActivate(ByVal Sender As System.Object, ByVal EvA As System.EventArgs) Handles Me.MdiChildActivate

        With btnFenster
            Select Case ppFensterAktiv
                Case 0
                    .Text = "&Fenster"
                Case 1
                    .Text = "&Fenster 1 von 1"

                Case Else

                    Dim ff As frm03Protokoll = DirectCast(Me.ActiveMdiChild, frm03Protokoll)
                    .Text = "&Fenster " & ff.ppIDX & " von " & ppFensterAktiv
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Loads the saved options into m_FO and fills the search box history from them; it then builds
    ''' a drop-down of two toggle buttons, each showing its switch's state by marker image and
    ''' tooltip.
    ''' </summary>
    Private Sub s_InitialisiereFindOptionenDropDownMenue()
        Try
            Dim fio As New klsFindeOptionenIO
            fio.f_abrufen(m_FO)

            tscmbSuchbegriff.Items.AddRange(m_FO.Suchbegriffe.ToArray)

            With tsddbNurGanzeWoerter
                .DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                .ShowDropDownArrow = False
                .Text = "Nur ganze Wörter"
                .TextImageRelation = TextImageRelation.ImageBeforeText
                If m_FO.NurGanzeWoerter = True Then
                    .Image = pix16.Images("markeron")
                    .ToolTipText = m_FO.NGWJa
                Else
                    .Image = pix16.Images("markeroff")
                    .ToolTipText = m_FO.NGWNein
                End If
            End With

            With tsddbSchreibweise
                .DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                .ShowDropDownArrow = False
                .Text = "Schreibweise beachten"
                .TextImageRelation = TextImageRelation.ImageBeforeText
                If m_FO.SchreibweiseBeachten = True Then
                    .Image = pix16.Images("markeron")
                    .ToolTipText = m_FO.SWJa
                Else
                    .Image = pix16.Images("markeroff")
                    .ToolTipText = m_FO.SWNein
                End If
            End With

            With tsddFO
                ' With AutoClose off, the drop-down stays open while both options are toggled; it
                ' is closed by MouseLeave or when a search starts.
                .AutoClose = False
                .Items.AddRange(New ToolStripItem() _
                                        {tsddbNurGanzeWoerter, tsddbSchreibweise})
            End With

            With btnFindeOptionen
                .Image = pix16.Images("findeoptionen")
                .Text = String.Empty
                .DropDown = tsddFO
            End With

        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try
    End Sub

    Private Sub btnFindeOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindeOptionen.Click
        btnFindeOptionen.DropDown.Show()
    End Sub

    Private Sub tsddFO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddFO.MouseLeave
        btnFindeOptionen.DropDown.Close()
    End Sub

    ''' <summary>
    ''' Flips the whole-word switch, updates the marker and tooltip to the new state and saves the
    ''' options at once.
    ''' </summary>
    Private Sub tsddbNurGanzeWoerter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsddbNurGanzeWoerter.Click
        Try
            With tsddbNurGanzeWoerter
                If m_FO.NurGanzeWoerter = True Then
                    m_FO.NurGanzeWoerter = False
                    .Image = pix16.Images("markeroff")
                    .ToolTipText = m_FO.NGWNein
                Else
                    m_FO.NurGanzeWoerter = True
                    .Image = pix16.Images("markeron")
                    .ToolTipText = m_FO.NGWJa
                End If
            End With

            s_FindeOptionenSpeichern()
        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Flips the case switch the same way as the whole-word switch and saves at once.
    ''' </summary>
    Private Sub tsddbSchreibweise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsddbSchreibweise.Click
        Try
            With tsddbSchreibweise
                If m_FO.SchreibweiseBeachten = True Then
                    m_FO.SchreibweiseBeachten = False
                    .Image = pix16.Images("markeroff")
                    .ToolTipText = m_FO.SWNein
                Else
                    m_FO.SchreibweiseBeachten = True
                    .Image = pix16.Images("markeron")
                    .ToolTipText = m_FO.SWJa
                End If
            End With

            s_FindeOptionenSpeichern()
        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the term to the top of the history, first removing an earlier copy, and caps the
    ''' history at 20 entries. The combo items and m_FO.Suchbegriffe change in the same steps, so
    ''' their positions stay aligned. With 20 entries, a new term makes 21, and index 20, the
    ''' oldest, is dropped.
    ''' </summary>
    Private Sub s_SuchbegriffePflegen(ByVal Suchbegriff As String)
        Try
            If tscmbSuchbegriff.Items.Contains(Suchbegriff) = True Then
                tscmbSuchbegriff.Items.Remove(Suchbegriff)
                m_FO.Suchbegriffe.Remove(Suchbegriff)
            End If
            tscmbSuchbegriff.Items.Insert(0, Suchbegriff)
            m_FO.Suchbegriffe.Insert(0, Suchbegriff)
            If tscmbSuchbegriff.Items.Count > 20 Then
                tscmbSuchbegriff.Items.RemoveAt(20)
                m_FO.Suchbegriffe.RemoveAt(20)
            End If

            s_FindeOptionenSpeichern()

        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try
    End Sub


    Private Sub s_FindeOptionenSpeichern()
        Try
            Dim fio As New klsFindeOptionenIO
            fio.f_speichern(m_FO)
        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Searches the active log for the combo text from just after the current selection to the end,
    ''' then wraps to the start; the term enters the history before the search runs.
    ''' </summary>
    Private Sub btnFindeNaechstes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindeNaechstes.Click
        Try

            tsddFO.Close()

            If MdiChildren.Length < 1 Then
                MessageBox.Show("Bitte zuerst ein Protokoll öffnen.", _
                  "Kein Protokoll geöffnet!", _
                  MessageBoxButtons.OK, _
                  MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If tscmbSuchbegriff.Text.Length < 1 Then
                MessageBox.Show("Bitte zuerst einen Suchbegriff eingeben.", _
                 "Kein Suchbegriff!", _
                 MessageBoxButtons.OK, _
                 MessageBoxIcon.Exclamation)
                tscmbSuchbegriff.Focus()
                Exit Sub
            End If

            s_SuchbegriffePflegen(tscmbSuchbegriff.Text)

            Dim ff As frm03Protokoll = DirectCast(Me.ActiveMdiChild, frm03Protokoll)


            With ff.ETB00
                .Focus()

                ' MatchCase is set when case must be respected, and WholeWord is added when only
                ' whole words count; None alone means case-insensitive substring matching.
                Dim rtbFO As System.Windows.Forms.RichTextBoxFinds
                If m_FO.SchreibweiseBeachten = True Then
                    rtbFO = RichTextBoxFinds.MatchCase
                Else
                    rtbFO = RichTextBoxFinds.None
                End If

                If m_FO.NurGanzeWoerter = True Then
                    rtbFO = rtbFO Or RichTextBoxFinds.WholeWord
                End If

                Dim StP As Integer = .SelectionStart

                ' Starting at SelectionStart + 1 skips the match already selected, so repeated
                ' clicks step forward; Math.Min keeps the start inside the text when the caret is
                ' at the end.
                Dim Suchergebnis As Integer = .Find(tscmbSuchbegriff.Text, Math.Min(StP + 1, .TextLength), rtbFO)

                If Suchergebnis < 0 Then
                    ' The wrap-around pass ends at StP plus the term length, so a match starting
                    ' at StP can be found again. With text length 100, caret 40 and the term
                    ' "abc", the first pass covers 41 to the end and the second 0 to 43.
                    Suchergebnis = .Find(tscmbSuchbegriff.Text, 0, StP + tscmbSuchbegriff.Text.Length, rtbFO)
                End If

                If Suchergebnis < 0 Then
                    MessageBox.Show("Der Suchbegriff """ & tscmbSuchbegriff.Text & """ wurde nicht gefunden.", _
                    "Kein Treffer!", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                End If

            End With


        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the index of a closing child, lowers the counter and renumbers every other child 1, 2,
    ''' … in MdiChildren order. With indices 1, 2, 3 and Value 2, the counter becomes 2 and the
    ''' remaining two get 1 and 2.
    ''' </summary>
    Public WriteOnly Property ppFensterZu() As Integer
        Set(ByVal Value As Integer)

            ' This guard keeps the counter from dropping below zero.
            If ppFensterAktiv > 0 Then
                ppFensterAktiv -= 1
                Dim zz As Integer = 0
                For Each Kind As frm03Protokoll In MdiChildren
                    If Kind.ppIDX <> Value Then
                        zz += 1
                        Kind.ppIDX = zz
                    End If
                Next
            End If


        End Set
    End Property

#End Region

#Region "Drucken"

    Private Sub btnDruckseiteneinrichtung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDruckseiteneinrichtung.Click
        m_DruckSeiteEingerichtet = f_SeiteEinrichten()
    End Sub

    ''' <summary>
    ''' s_Abspann runs only when f_Vorspann succeeded, because otherwise nothing was marked busy.
    ''' </summary>
    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click

        If f_Vorspann() = True Then
            s_Drucken()
            s_Abspann()
        End If

    End Sub

    Private Sub btnDruckVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDruckVorschau.Click

        Try
            If f_Vorspann() = True Then
                ' Loops until the preview is shown or the user cancels: without a confirmed page
                ' setup, it shows the page-setup dialog and retries, and a cancel there returns
                ' False and leaves the loop.
                Do

                    If m_DruckSeiteEingerichtet = True Then
                        ' The file-name part of the child's caption serves both as document name
                        ' and as footer title.
                        PrintDocument1.DocumentName = System.IO.Path.GetFileName(m_AktivesKind.Text)
                        m_Druckparameter.Titel = System.IO.Path.GetFileName(m_AktivesKind.Text)
                        ' Mono's preview leaves its own controller on the document: put the
                        ' document's own back, so that Drucken prints to the printer again.
                        Dim Steuerung As System.Drawing.Printing.PrintController = PrintDocument1.PrintController
                        PrintPreviewDialog1.ShowDialog()
                        PrintDocument1.PrintController = Steuerung
                        Exit Do
                    Else
                        If f_SeiteEinrichten() = False Then
                            Exit Do
                        Else
                            m_DruckSeiteEingerichtet = True
                        End If
                    End If
                Loop

            End If
        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        Finally
            s_Abspann()
        End Try

    End Sub

    Private Sub btnDruckeinrichtung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDruckeinrichtung.Click

        Try
            If f_Vorspann() = True Then
                Do

                    If m_DruckSeiteEingerichtet = True Then
                        PrintDocument1.DocumentName = System.IO.Path.GetFileName(m_AktivesKind.Text)
                        m_Druckparameter.Titel = System.IO.Path.GetFileName(m_AktivesKind.Text)
                        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' Sizes the preview window to page proportions as f_SeiteEinrichten
                            ' does, then prints after the print dialog is confirmed.
                            Dim h As Integer = My.Computer.Screen.WorkingArea.Height
                            Dim w As Integer = CInt(h * PageSetupDialog1.PageSettings.Bounds.Width / PageSetupDialog1.PageSettings.Bounds.Height)
                            PrintPreviewDialog1.SetDesktopBounds(0, -20, w, h)

                            PrintDocument1.Print()
                        End If
                        Exit Do
                    Else
                        If f_SeiteEinrichten() = False Then
                            Exit Do
                        Else
                            m_DruckSeiteEingerichtet = True
                        End If
                    End If
                Loop

            End If
        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        Finally
            s_Abspann()
        End Try

    End Sub

    ''' <summary>
    ''' Prints without a dialog once page setup is confirmed; it relies on m_AktivesKind having been
    ''' set by f_Vorspann beforehand.
    ''' </summary>
    Friend Sub s_Drucken()

        Try
            Do

                If m_DruckSeiteEingerichtet = True Then

                    PrintDocument1.DocumentName = System.IO.Path.GetFileName(m_AktivesKind.Text)
                    m_Druckparameter.Titel = System.IO.Path.GetFileName(m_AktivesKind.Text)

                    PrintDocument1.Print()
                    Exit Do
                Else
                    If f_SeiteEinrichten() = False Then
                        Exit Do
                    Else
                        m_DruckSeiteEingerichtet = True
                    End If
                End If
            Loop

        Catch ex As Exception
            Mo_Logfunktionen.s_EX(ex)
        End Try

    End Sub

    ''' <summary>
    ''' On OK, the preview window gets the full working-area height and a width in the page's aspect
    ''' ratio: height 1000 and page bounds 850 × 1100 give w = CInt(1000 * 850 / 1100) = 773. On
    ''' cancel, the earlier state is returned, so a setup already confirmed stays valid.
    ''' </summary>
    Private Function f_SeiteEinrichten() As Boolean

        With PageSetupDialog1
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim h As Integer = My.Computer.Screen.WorkingArea.Height
                Dim w As Integer = CInt(h * .PageSettings.Bounds.Width / .PageSettings.Bounds.Height)
                ' A y of -20 puts the window's top edge slightly above the screen.
                PrintPreviewDialog1.SetDesktopBounds(0, -20, w, h)
                Return True
            Else
                Return m_DruckSeiteEingerichtet
            End If
        End With

    End Function

    ''' <summary>
    ''' Resets per-job state so each print or preview starts at character 0 and page 1; date and
    ''' time are stamped once per job.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal Sender As System.Object, ByVal ev As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        m_Druckparameter.checkPrint = 0
        m_Druckparameter.SeitenNr = 0
        m_Druckparameter.Datum = FormatDateTime(Now, DateFormat.ShortDate) & " " & FormatDateTime(Now, DateFormat.ShortTime)


        ' The previous job's footer font is disposed before it is replaced, so repeated jobs do
        ' not pile up font handles.
        If m_Druckparameter.FussSchriftart IsNot Nothing Then m_Druckparameter.FussSchriftart.Dispose()
        ' The footer uses the log's font two units smaller, measured in pixels.
        m_Druckparameter.FussSchriftart = New Font(m_AktivesKind.ETB00.Font.Name, m_AktivesKind.ETB00.Font.Size - 2, m_AktivesKind.ETB00.Font.Style, GraphicsUnit.Pixel)


    End Sub

    ''' <summary>
    ''' Prints one page of the active log from the saved character position, then draws a footer
    ''' with title, date and page text at the bottom margin.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal Sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage


        m_Druckparameter.SeitenNr += 1

        m_Druckparameter.Seite = "Seite " & m_Druckparameter.SeitenNr

        With m_AktivesKind.ETB00
            ' The value ETB00.Print returns becomes the start of the next page; pages continue
            ' while it is below TextLength.
            m_Druckparameter.checkPrint = .Print(m_Druckparameter.checkPrint,
                                                 .TextLength,
                                                 ev)
            If m_Druckparameter.checkPrint < .TextLength Then
                ' The page total is unknown until the last page, so earlier pages show "von ..."
                ' and only the last shows the count, such as "Seite 3 von 3".
                m_Druckparameter.Seite &= " von ..."
                ev.HasMorePages = True
            Else
                m_Druckparameter.Seite &= " von " & m_Druckparameter.SeitenNr
                ev.HasMorePages = False
            End If
        End With

        ' Widens both gaps one space at a time until the footer is wider than the margin area,
        ' then steps back one to spread the three parts across the line; z is first measured at 2
        ' and never ends below 1.
        Dim z As Integer = 1
        Do

            z += 1

            m_Druckparameter.FussText = m_Druckparameter.Titel & StrDup(z, " ") &
                    m_Druckparameter.Datum & StrDup(z, " ") &
                    m_Druckparameter.Seite

            If ev.Graphics.MeasureString(m_Druckparameter.FussText,
                                     m_Druckparameter.FussSchriftart).Width > ev.MarginBounds.Width Then
                z -= 1
                Exit Do
            End If
        Loop

        m_Druckparameter.FussText = m_Druckparameter.Titel & StrDup(z, " ") &
                    m_Druckparameter.Datum & StrDup(z, " ") &
                    m_Druckparameter.Seite

        ' The footer's top edge sits one font height above the bottom margin, inside the printable
        ' area.
        m_Druckparameter.FussYKoordinate = ev.MarginBounds.Bottom -
          m_Druckparameter.FussSchriftart.Height

        ev.Graphics.DrawString(m_Druckparameter.FussText, m_Druckparameter.FussSchriftart, Brushes.Black, ev.MarginBounds.Left, m_Druckparameter.FussYKoordinate)


    End Sub

    ''' <summary>
    ''' Prepares like f_Vorspann, without the warning; with no children it clears m_AktivesKind.
    ''' </summary>
    Private Sub s_Vorspann()

        If MdiChildren.Length > 0 Then
            UseWaitCursor = True
            m_AktivesKind = DirectCast(ActiveMdiChild, frm03Protokoll)

            Dim ff As frm03Protokoll
            For Each ff In MdiChildren
                With ff
                    .SuspendLayout()
                    .UseWaitCursor = True
                End With
            Next
        Else
            m_AktivesKind = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Marks the form and every child busy, suspends the children's layout and remembers the active
    ''' child; with no children it warns and returns False, so callers skip printing.
    ''' </summary>
    Private Function f_Vorspann() As Boolean

        If MdiChildren.Length > 0 Then
            UseWaitCursor = True
            m_AktivesKind = DirectCast(ActiveMdiChild, frm03Protokoll)

            Dim ff As frm03Protokoll
            For Each ff In MdiChildren
                With ff
                    .SuspendLayout()
                    .UseWaitCursor = True
                End With
            Next
            Return True
        Else
            MessageBox.Show("Bitte zuerst eine Datei öffnen.", _
                   "Nix offen!", _
                   MessageBoxButtons.OK, _
                   MessageBoxIcon.Warning, _
                   MessageBoxDefaultButton.Button1)
            Return False

        End If
    End Function

    Private Sub s_Abspann()
        ' Pending window messages are processed before the wait cursors and layout are restored.
        My.Application.DoEvents()

        Dim ff As frm03Protokoll
        For Each ff In MdiChildren
            With ff
                .UseWaitCursor = False
                .ResumeLayout()
            End With
        Next

        ' With no remembered child, the first child is activated; otherwise the child that was
        ' active in f_Vorspann gets the focus back.
        If IsNothing(m_AktivesKind) = True Then
            If MdiChildren.Length > 0 Then
                For Each ff In MdiChildren
                    ff.Activate()
                    Exit For
                Next
            End If
        Else

            m_AktivesKind.Activate()
        End If
        UseWaitCursor = False
    End Sub

#End Region



End Class
