Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports YARCGUI.nmsGlobales
Imports YARCGUI.nmsLogging

''' <summary>
''' The main window: the job list above, the log list below, the menus for everything else.
''' </summary>
Public Class frm00Startformular

    ''' <summary>
    ''' One settings dialog for the program's life; its pp_ properties are the settings in force.
    ''' </summary>
    Private m_Einstellungen As frm01EinstellungsEditor
    ' Jobs cut or copied, for Einfügen.
    Private m_Zwischenablage As New Kl_RCAuftragsliste
    ' The job list file that is open.
    Private m_AuftragslisteDatei As String = String.Empty
    ''' <summary>
    ''' Loaded at start when it exists, and offered as the file name when saving while no list is
    ''' open.
    ''' </summary>
    Private ReadOnly m_Standardliste As String = Path.Combine(Globales.Ordner_Konf_AuftragsListen, "Standard.YARCGUI")

#Region "Log"

    ''' <summary>
    ''' Information lines for the log list and the program log.
    ''' </summary>
    Public WriteOnly Property ppLogZeilen() As String()
        Set(ByVal Zeilen As String())
            ' Forwards to the indexed property with kind 0, information.
            Me.ppLogZeilen(Zeilen) = 0
        End Set
    End Property

    ''' <summary>
    ''' Lines of one kind (0 information, 1 warning, 2 error) for the log list and the program log.
    ''' </summary>
    Public WriteOnly Property ppLogZeilen(ByVal Zeilen As String()) As Integer
        Set(ByVal Art As Integer)
            ' Art selects the name by index, so any value outside 0 to 2 throws.
            Dim Artname As String = New String() {"Info", "Warnung", "Fehler"}(Art)
            Dim SB As New StringBuilder
            For Each Zeile As String In Zeilen
                ' Nothing-valued and empty lines get no row and are left out of the program log;
                ' if all lines are empty, the program log is not written at all.
                If String.IsNullOrEmpty(Zeile) Then Continue For
                Dim Eintrag As New ListViewItem(Now.ToLongTimeString)
                With Eintrag
                    .SubItems.Add(Artname)
                    .SubItems.Add(Zeile)
                    If Art = 1 Then .ForeColor = Color.DarkOrange
                    If Art = 2 Then .ForeColor = Color.Red
                End With
                Me.lvwLog.Items.Add(Eintrag).EnsureVisible()
                ' Joins the lines into one entry for the program log. Warnings and errors get
                ' their kind before each line, so {"a", "b"} with kind 1 gives "Warnung: a" and
                ' "Warnung: b" on two lines.
                If SB.Length > 0 Then SB.Append(Environment.NewLine)
                If Art > 0 Then SB.Append(Artname & ": ")
                SB.Append(Zeile)
            Next
            If SB.Length > 0 Then Mo_Logfunktionen.s_ZeilenSchreiben(SB)
        End Set
    End Property

    Private Sub s_Fehler(ByVal ex As Exception)
        Mo_Logfunktionen.s_EX(ex)
        ' Puts the lines held in Mo_Logfunktionen.ppFehlerzeilen into the log list as errors.
        Me.ppLogZeilen(Mo_Logfunktionen.ppFehlerzeilen) = 2
    End Sub

#End Region

#Region "Start und Ende"

    Private Sub frm00Startformular_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Globales.ProduktBezeichnung
        Me.nicTaskleiste.Text = Globales.ProduktBezeichnung
        Me.nicTaskleiste.Icon = Me.Icon
        Try
            Dim Position As New klsFensterPosition
            ' The saved bounds are applied only when the call returns 1. Manual is needed, or the
            ' form would ignore the Bounds set here.
            If New klsFensterPositionIO().f_FensterPositionAbrufen(Position) = 1 Then
                With Position
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Bounds = New Rectangle(.PosX, .PosY, .Breite, .Hoehe)
                    Me.WindowState = .Zustand
                End With
            End If

            ' Created once here. Shown, the run and the job dialog all read pp_ properties from
            ' it, so they depend on this step having succeeded.
            Me.m_Einstellungen = New frm01EinstellungsEditor
            Me.ppLogZeilen = New String() {Me.m_Einstellungen.f_Einstellungen_abrufen()}
            Me.ppLogZeilen = New String() {Me.m_Einstellungen.f_alte_LogDateien_loeschen()}

            If File.Exists(Me.m_Standardliste) Then Me.s_AuftragslisteLaden(Me.m_Standardliste)
        Catch ex As Exception
            Me.s_Fehler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With the tray setting the window starts hidden; with AutoLauf the checked jobs run after
    ''' 10 seconds in which Abbrechen stops it, and then the program ends.
    ''' </summary>
    Private Sub frm00Startformular_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The tray icon is made visible before any hiding, so a window started hidden can still be
        ' restored by double-clicking it.
        Me.nicTaskleiste.Visible = True
        If Me.m_Einstellungen.pp_Taskleistensymbolstart Then Me.Hide()
        If Not Me.m_Einstellungen.pp_AutoLauf Then Return
        Me.ppLogZeilen = New String() {"Autorun: die Aufträge starten in 10 Sekunden (Abbrechen bricht ab)."}
        ' Cleared so that a leftover abort does not end the countdown at once; Abbrechen is
        ' enabled so it can be used during the wait.
        Mo_Logfunktionen.ppAbbruch = False
        Me.mnuAbbrechen.Enabled = True
        Dim Ende As Date = Now.AddSeconds(10)
        ' Polls about every 50 ms for 10 seconds and lets clicks through with DoEvents.
        Do While Now < Ende AndAlso Not Mo_Logfunktionen.ppAbbruch
            My.Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Me.mnuAbbrechen.Enabled = False
        If Mo_Logfunktionen.ppAbbruch Then
            Me.ppLogZeilen(New String() {"Autorun abgebrochen."}) = 1
            Return
        End If
        ' Closing right after the run ends the program once autorun has finished.
        Me.s_AuftraegeStarten()
        Me.Close()
    End Sub

    Friend Sub nicTaskleiste_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles nicTaskleiste.DoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub frm00Startformular_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Lets any running loop see the abort and kill robocopy.
        Mo_Logfunktionen.ppAbbruch = True
        Dim Position As New klsFensterPosition
        ' Size and place of the normal window, whatever the state it is closed in.
        Dim Rahmen As Rectangle = If(Me.WindowState = FormWindowState.Normal, Me.Bounds, Me.RestoreBounds)
        With Position
            .PosX = Rahmen.X
            .PosY = Rahmen.Y
            .Breite = Rahmen.Width
            .Hoehe = Rahmen.Height
            .Zustand = Me.WindowState
            ' Stored as well as Zustand, which already holds the same state.
            .Maximiert = (Me.WindowState = FormWindowState.Maximized)
        End With
        Call New klsFensterPositionIO().f_FensterPositionSpeichern(Position)
        ' Hidden so the icon does not stay in the notification area after exit.
        Me.nicTaskleiste.Visible = False
    End Sub

#End Region

#Region "Menü"

    Private Sub mnuBeenden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBeenden.Click
        Me.Close()
    End Sub

    Private Sub mnuEinstellungen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEinstellungen.Click
        ' Only Yes and No are logged; any other result leaves the log unchanged.
        Select Case Me.m_Einstellungen.ShowDialog(Me)
            Case DialogResult.Yes
                Me.ppLogZeilen = New String() {"Einstellungen gespeichert."}
            Case DialogResult.No
                Me.ppLogZeilen(New String() {"Einstellungen wurden nicht gespeichert."}) = 1
        End Select
    End Sub

    Private Sub mnuLogAnzeigen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLogAnzeigen.Click
        Mo_Logfunktionen.s_ZeigeLog_mit_Standardanwendung()
    End Sub

    Private Sub mnuHilfe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHilfe.Click
        Using Hilfe As New frm03Hilfe
            Hilfe.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInfo.Click
        Using Info As New frm03LiesMichViewer(Globales.ProduktBezeichnung)
            Info.ShowDialog(Me)
        End Using
    End Sub

#End Region

#Region "Auftragsliste"

    ''' <summary>
    ''' Opens the job dialog for Auftrag, with only the robocopy versions that the settings found.
    ''' Returns the edited job, or Nothing when the dialog was cancelled.
    ''' </summary>
    Private Function f_AuftragBearbeiten(ByVal Auftrag As KL_RCAuftrag) As KL_RCAuftrag
        Using Editor As New frm02RobocopyAuftragsEditor
            With Editor
                .radRCV_XP010.Enabled = Me.m_Einstellungen.pp_XP010_found
                .radRCV_XP026.Enabled = Me.m_Einstellungen.pp_XP026_found
                .radRCV_XP027.Enabled = Me.m_Einstellungen.pp_XP027_found
                .pp_RCAuftrag = Auftrag
                ' The edited job is taken only on OK. The Using block disposes the dialog after
                ' the return.
                If .ShowDialog(Me) = DialogResult.OK Then Return .pp_RCAuftrag
            End With
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' False, after a message, when no row is selected.
    ''' </summary>
    Private Function f_AuswahlVorhanden() As Boolean
        If Me.lvwAuftraege.SelectedItems.Count > 0 Then Return True
        MessageBox.Show(My.Resources.KeinAuftragSelektiert, Globales.ProduktBezeichnung, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

    Private Sub mnuNeu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNeu.Click
        Dim Auftrag As KL_RCAuftrag = Me.f_AuftragBearbeiten(New KL_RCAuftrag)
        If Auftrag IsNot Nothing Then Me.lvwAuftraege.Items.Add(Auftrag.zuListviewItem)
    End Sub

    Private Sub mnuBearbeiten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBearbeiten.Click, lvwAuftraege.DoubleClick
        If Not Me.f_AuswahlVorhanden() Then Return
        Dim Zeile As ListViewItem = Me.lvwAuftraege.SelectedItems(0)
        ' The editor works on a new job built from the row. The row is replaced only when the
        ' editor returns a job.
        Dim Auftrag As KL_RCAuftrag = Me.f_AuftragBearbeiten(New KL_RCAuftrag(Zeile))
        If Auftrag Is Nothing Then Return
        ' The check mark is copied over from the old row, so editing a job does not uncheck it.
        Auftrag.Markiert = Zeile.Checked
        Dim NeueZeile As ListViewItem = Auftrag.zuListviewItem
        ' Replacing by index keeps the job's place in the list.
        Me.lvwAuftraege.Items(Zeile.Index) = NeueZeile
        NeueZeile.Selected = True
    End Sub

    Private Sub mnuLoeschen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLoeschen.Click
        If Me.f_AuswahlVorhanden() Then Me.s_AuswahlEntfernen()
    End Sub

    Private Sub s_AuswahlEntfernen()
        ' Copies the selection first, because removing rows changes SelectedItems while it is
        ' being walked.
        For Each Zeile As ListViewItem In New ArrayList(Me.lvwAuftraege.SelectedItems)
            Zeile.Remove()
        Next
    End Sub

    ''' <summary>
    ''' Shared by Kopieren and Ausschneiden. Ausschneiden first copies, then removes the selected
    ''' rows.
    ''' </summary>
    Private Sub mnuKopieren_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKopieren.Click, mnuAusschneiden.Click
        If Not Me.f_AuswahlVorhanden() Then Return
        ' A new list, so earlier clipboard contents are dropped.
        Me.m_Zwischenablage = New Kl_RCAuftragsliste
        Me.m_Zwischenablage.vonListviewSelect(Me.lvwAuftraege)
        If sender Is Me.mnuAusschneiden Then Me.s_AuswahlEntfernen()
    End Sub

    Private Sub mnuEinfuegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEinfuegen.Click
        Me.m_Zwischenablage.imListviewEinfuegen(Me.lvwAuftraege)
    End Sub

    Friend Sub s_AuftragslisteLaden(ByVal Datei As String)
        Try
            Using Leser As New FileStream(Datei, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' The list is filled only after the whole file has been deserialized, so a file
                ' that fails to deserialize leaves the current rows as they were.
                Dim Liste As Kl_RCAuftragsliste = CType(New XmlSerializer(GetType(Kl_RCAuftragsliste)).Deserialize(Leser), Kl_RCAuftragsliste)
                Liste.zuListview(Me.lvwAuftraege)
            End Using
            ' Remembered only after a successful load, so a failed load keeps the earlier file
            ' name for saving.
            Me.m_AuftragslisteDatei = Datei
            Me.ppLogZeilen = New String() {"Auftragsliste """ & Datei & """ geladen."}
        Catch ex As Exception
            Me.s_Fehler(ex)
        End Try
    End Sub

    Friend Sub s_AuftragslisteSpeichern(ByVal Datei As String)
        Try
            Dim Liste As New Kl_RCAuftragsliste
            Liste.vonListview(Me.lvwAuftraege)
            ' Writes UTF-16 and overwrites any existing file.
            Using Schreiber As New StreamWriter(Datei, False, Encoding.Unicode)
                Dim x As New XmlSerializer(GetType(Kl_RCAuftragsliste))
                x.Serialize(Schreiber, Liste)
            End Using
            Me.m_AuftragslisteDatei = Datei
            Me.ppLogZeilen = New String() {"Auftragsliste """ & Datei & """ gespeichert."}
        Catch ex As Exception
            Me.s_Fehler(ex)
        End Try
    End Sub

    Private Sub mnuAuftragslisteOeffnen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAuftragslisteOeffnen.Click
        Using Dialog As New OpenFileDialog
            With Dialog
                .InitialDirectory = Globales.Ordner_Konf_AuftragsListen
                .Filter = "Auftragslisten (*.YARCGUI)|*.YARCGUI|Alle Dateien (*.*)|*.*"
                If .ShowDialog(Me) = DialogResult.OK Then Me.s_AuftragslisteLaden(.FileName)
            End With
        End Using
    End Sub

    Private Sub mnuAuftragslisteSpeichern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAuftragslisteSpeichern.Click
        Using Dialog As New SaveFileDialog
            With Dialog
                .InitialDirectory = Globales.Ordner_Konf_AuftragsListen
                .Filter = "Auftragslisten (*.YARCGUI)|*.YARCGUI|Alle Dateien (*.*)|*.*"
                ' Suggests the open file, or the standard list when none is open.
                .FileName = If(Me.m_AuftragslisteDatei = String.Empty, m_Standardliste, Me.m_AuftragslisteDatei)
                If .ShowDialog(Me) = DialogResult.OK Then Me.s_AuftragslisteSpeichern(.FileName)
            End With
        End Using
    End Sub

#End Region

End Class
