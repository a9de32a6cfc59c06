Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports YARCGUI.nmsGlobales
Imports YARCGUI.nmsLogging
Imports YARCGUI.nmsZeitangaben_zu_Strings

Partial Public Class frm00Startformular

    ' The logs of the last run, for the log viewer.
    Private m_Protokolle As New klsProtokollliste
    ''' <summary>
    ''' Set for the whole of s_AuftraegeStarten. Its loops call DoEvents, so menu clicks are handled
    ''' mid-run, and this flag makes a second call return at once instead of starting a nested run.
    ''' </summary>
    Private m_Laeuft As Boolean = False

#Region "Lauf"

    Private Sub mnuStarten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuStarten.Click
        Me.s_AuftraegeStarten()
    End Sub

    Private Sub mnuAbbrechen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAbbrechen.Click
        ' Only raises the shared flag. The job loop, the robocopy wait loop and the autorun
        ' countdown each poll it and stop on their own.
        Mo_Logfunktionen.ppAbbruch = True
    End Sub

    ''' <summary>
    ''' Runs the checked jobs one after the other; the window stays responsive, and Abbrechen ends
    ''' the running robocopy and starts no further job.
    ''' </summary>
    Friend Sub s_AuftraegeStarten()
        ' Re-entry guard: DoEvents while robocopy runs can deliver another Starten click.
        If Me.m_Laeuft Then Return
        Me.m_Laeuft = True
        Me.mnuStarten.Enabled = False
        Me.mnuAbbrechen.Enabled = True
        Mo_Logfunktionen.ppAbbruch = False
        ' A fresh list, so the log viewer shows only the logs of this run.
        Me.m_Protokolle = New klsProtokollliste
        Dim Gelaufen As Integer = 0
        Dim Fehler As Integer = 0
        Try
            Dim Liste As New Kl_RCAuftragsliste
            Liste.vonListviewChecked(Me.lvwAuftraege)
            For Each Auftrag As KL_RCAuftrag In Liste
                If Mo_Logfunktionen.ppAbbruch Then Exit For
                ' Taken once per job and passed to both validation and the run. Placeholders such
                ' as %nn% then give the same target folder in both, even if a minute passes in
                ' between.
                Dim Zeit As Date = Now
                Dim Validiert As klsRCAuftrag_validiert = Me.f_AuftragValidieren(Auftrag, Zeit)
                If Validiert Is Nothing Then
                    Fehler += 1
                    Continue For
                End If
                Gelaufen += 1
                ' Only jobs that passed validation are counted as run. An exit code of 8 or more
                ' counts as an error, as in the log colouring of f_RobocopyAusfuehren.
                If Me.f_RobocopyAusfuehren(Auftrag, Validiert, Zeit) >= 8 Then Fehler += 1
            Next
        Catch ex As Exception
            Me.s_Fehler(ex)
            Fehler += 1
        End Try
        Dim Ergebnis As String = Gelaufen & " Aufträge ausgeführt, " & Fehler & " Fehler."
        If Mo_Logfunktionen.ppAbbruch Then Ergebnis &= " Abbruch durch den Benutzer."
        ' The summary is logged as a warning (kind 1) when there was any error or the user
        ' aborted, otherwise as information.
        Me.ppLogZeilen(New String() {Ergebnis}) = If(Fehler > 0 OrElse Mo_Logfunktionen.ppAbbruch, 1, 0)
        If Not Me.m_Einstellungen.pp_KeineBallontipps Then
            Me.nicTaskleiste.ShowBalloonTip(10000, Globales.ProduktBezeichnung, Ergebnis, If(Fehler > 0, ToolTipIcon.Warning, ToolTipIcon.Info))
        End If
        ' Shutdown is tried only when the menu item is checked. When f_Herunterfahren returns
        ' False, the error lines of Mo_Logfunktionen are logged with kind 2.
        If Me.mnuHerunterfahren.Checked AndAlso Not New klsHerunterfahren().f_Herunterfahren(False) Then
            Me.ppLogZeilen(Mo_Logfunktionen.ppFehlerzeilen) = 2
        End If
        Me.m_Laeuft = False
        Me.mnuStarten.Enabled = True
        Me.mnuAbbrechen.Enabled = False
    End Sub

    ''' <summary>
    ''' Replaces the placeholders that the job dialog offers, at the time Zeit.
    ''' </summary>
    Friend Function f_PlatzhalterErsetzen(ByVal Text As String, ByVal Auftrag As KL_RCAuftrag, ByVal Zeit As Date) As String
        ' ISO week: the week's Thursday decides the year, and the week starts on Monday.
        Dim Donnerstag As Date = Zeit.Date.AddDays(3 - (CInt(Zeit.DayOfWeek) + 6) Mod 7)
        ' Turns the source path into one name part. For example, C:\Daten\Fotos becomes
        ' C__Daten_Fotos.
        Dim Quelle As String = Auftrag.Quelle.Replace("\", "_").Replace(":", "_").Replace(Path.DirectorySeparatorChar, "_"c)
        ' %KW% counts weeks from the Thursday computed above: (DayOfWeek + 6) Mod 7 gives Monday 0
        ' to Sunday 6. For a Sunday that is 6, so the Thursday lies 3 days earlier; if that
        ' Thursday is day 8 of its year, (8 - 1) \ 7 + 1 gives week 02.
        Return Text.Replace("%AuftragsID%", Auftrag.AuftragsID).Replace("%POS%", Auftrag.Position.ToString).Replace("%Q%", Quelle) _
                   .Replace("%JJJJ%", Zeit.ToString("yyyy")).Replace("%JJ%", Zeit.ToString("yy")).Replace("%MM%", Zeit.ToString("MM")) _
                   .Replace("%TT%", Zeit.ToString("dd")).Replace("%hh%", Zeit.ToString("HH")).Replace("%nn%", Zeit.ToString("mm")) _
                   .Replace("%ss%", Zeit.ToString("ss")).Replace("%KW%", ((Donnerstag.DayOfYear - 1) \ 7 + 1).ToString("00")) _
                   .Replace("%TDJ%", Zeit.DayOfYear.ToString("000"))
    End Function

    ''' <summary>
    ''' The command line of one job, or Nothing, after a warning, when it cannot run.
    ''' </summary>
    Friend Function f_AuftragValidieren(ByVal Auftrag As KL_RCAuftrag, ByVal Zeit As Date) As klsRCAuftrag_validiert
        Dim Validiert As New klsRCAuftrag_validiert
        Dim Warnung As String = Nothing
        ' The same replacement with the same Zeit is repeated in f_RobocopyAusfuehren, so both see
        ' the same folder.
        Dim Ziel As String = Me.f_PlatzhalterErsetzen(Auftrag.Ziel, Auftrag, Zeit)
        ' A version not listed here sets no file name, and the first check below then reports it.
        Select Case Auftrag.RCVersion
            Case "XP010" : Validiert.RCDateiName = Me.m_Einstellungen.pp_XP010
            Case "XP026" : Validiert.RCDateiName = Me.m_Einstellungen.pp_XP026
            Case "XP027" : Validiert.RCDateiName = Me.m_Einstellungen.pp_XP027
        End Select
        ' The first true case wins, so the checks run in this order: robocopy file, source,
        ' existing target, permission to create. An existing target is the empty case that leaves
        ' Warnung unset.
        Select Case True
            Case Not File.Exists(Validiert.RCDateiName)
                Warnung = "keine robocopy.exe für die Version """ & Auftrag.RCVersion & """."
            Case Not Directory.Exists(Auftrag.Quelle)
                Warnung = "Quellordner """ & Auftrag.Quelle & """ existiert nicht."
            Case Directory.Exists(Ziel)
            Case Not Auftrag.ZielAnlegen
                Warnung = "Zielordner """ & Ziel & """ existiert nicht."
            Case Else
                ' CreateDirectory also creates any missing parent folders of Ziel.
                Directory.CreateDirectory(Ziel)
                Me.ppLogZeilen = New String() {"Auftrag " & Auftrag.AuftragsID & ": Zielordner """ & Ziel & """ angelegt."}
        End Select
        If Warnung IsNot Nothing Then
            Me.ppLogZeilen(New String() {"Auftrag " & Auftrag.AuftragsID & " übersprungen: " & Warnung}) = 1
            Return Nothing
        End If

        Dim Optionen As String = Me.f_PlatzhalterErsetzen(Auftrag.Optionen, Auftrag, Zeit)
        ' /GBFQ and /GBFZ are handled here and not by robocopy. They count only as whole words
        ' bounded by spaces or the ends. For example, "/MIR /GBFQ /R:3" sets GBFQ and becomes
        ' "/MIR /R:3" after the replace below.
        Validiert.GBFQ = Regex.IsMatch(Optionen, "(^| )/GBFQ(?= |$)")
        Validiert.GBFZ = Regex.IsMatch(Optionen, "(^| )/GBFZ(?= |$)")
        Optionen = Regex.Replace(Optionen, "(^| )/GBF[QZ](?= |$)", String.Empty).Trim
        ' Finds the first /LOG:, /LOG+:, /UNILOG: or /UNILOG+: switch. Group 2 is a quoted or an
        ' unquoted path, and group 1 is set only for the UNI forms. /UNILOG+:"C:\Logs\A1.txt"
        ' gives the path C:\Logs\A1.txt and code page 1200.
        Dim Protokoll As Match = Regex.Match(Optionen, "/(UNI)?LOG\+?:(""[^""]*""|\S+)")
        If Protokoll.Success Then
            Validiert.Protokoll = Protokoll.Groups(2).Value.Trim(""""c)
            If Protokoll.Groups(1).Success Then Validiert.ProtokollZeichensatz = 1200
        End If
        ' The source and target are quoted, while the file mask is passed as typed. Example:
        ' "C:\Q" "D:\Z" *.* /MIR.
        Validiert.Optionen = """" & Auftrag.Quelle & """ """ & Ziel & """ " & Auftrag.Dateien & " " & Optionen
        Return Validiert
    End Function

    ''' <summary>
    ''' Runs robocopy for one job, with the placeholders as at Zeit, and returns its exit code.
    ''' </summary>
    Private Function f_RobocopyAusfuehren(ByVal Auftrag As KL_RCAuftrag, ByVal Validiert As klsRCAuftrag_validiert, ByVal Zeit As Date) As Integer
        Dim Ziel As String = Me.f_PlatzhalterErsetzen(Auftrag.Ziel, Auftrag, Zeit)
        ' The source figures are written before robocopy starts; the target figures are written
        ' after it ends.
        If Validiert.GBFQ Then Me.s_Speicherplatz(Auftrag.Quelle, Validiert)
        Dim Info As New ProcessStartInfo(Validiert.RCDateiName, Validiert.Optionen)
        ' Must be False for RedirectStandardOutput to be allowed.
        Info.UseShellExecute = False
        Dim Ausgabe As Stream = Nothing
        If Me.m_Einstellungen.pp_KeinKonsolenfenster Then
            Info.CreateNoWindow = True
            Info.RedirectStandardOutput = True
            ' Console output goes to a new file in Ordner_Ausg, named from the job ID and the
            ' current time.
            Ausgabe = New FileStream(Path.Combine(Globales.Ordner_Ausg, Auftrag.AuftragsID & "_" & f_JJMMTThhmmss(Now) & ".txt"), FileMode.Create)
        End If
        Me.ppLogZeilen = New String() {"Auftrag " & Auftrag.AuftragsID & " gestartet.", Validiert.RCDateiName & " " & Validiert.Optionen}
        Dim Rueckgabe As Integer
        Using Prozess As Process = Process.Start(Info)
            Dim Kopie As Threading.Tasks.Task = Nothing
            ' Copies the output as it arrives. Without this reader a full pipe could stall
            ' robocopy, and the wait loop below would never end.
            If Ausgabe IsNot Nothing Then Kopie = Prozess.StandardOutput.BaseStream.CopyToAsync(Ausgabe)
            ' Waits in 50 ms steps and handles window messages between them, so the window stays
            ' responsive and Abbrechen can reach the check below.
            Do Until Prozess.WaitForExit(50)
                My.Application.DoEvents()
                If Mo_Logfunktionen.ppAbbruch AndAlso Not Prozess.HasExited Then Prozess.Kill()
            Loop
            If Kopie IsNot Nothing Then
                ' The copy must finish before the file is closed, or the last output would be
                ' lost.
                Kopie.Wait()
                Ausgabe.Close()
            End If
            Rueckgabe = Prozess.ExitCode
        End Using
        Me.ppLogZeilen(New String() {"Auftrag " & Auftrag.AuftragsID & " beendet, Exitcode " & Rueckgabe & "."}) = If(Rueckgabe >= 8, 2, 0)
        If Validiert.GBFZ Then Me.s_Speicherplatz(Ziel, Validiert)
        If Validiert.Protokoll <> String.Empty Then
            Dim Protokoll As New klsProtokoll
            With Protokoll
                .AuftragsID = Auftrag.AuftragsID
                .Protokoll = Validiert.Protokoll
                .Zeichensatz = Validiert.ProtokollZeichensatz
            End With
            Me.m_Protokolle.Add(Protokoll)
        End If
        Return Rueckgabe
    End Function

    ''' <summary>
    ''' Writes the figures of the drive that holds Ordner to the job's log, or to the log list
    ''' when the job has none.
    ''' </summary>
    Private Sub s_Speicherplatz(ByVal Ordner As String, ByVal Validiert As klsRCAuftrag_validiert)
        ' Works on the root of the full path. For example, D:\Backup\Heute gives D:\.
        Dim Platz As New klsSpeicherplatz(Path.GetPathRoot(Path.GetFullPath(Ordner)))
        Dim Zeilen As String() = {"Laufwerk " & Platz.ppLaufwerk & " (" & Ordner & "):",
                                  "  Gesamt: " & Platz.ppGesamt.ToString("N0") & " Bytes",
                                  "  Belegt: " & Platz.ppBelegt.ToString("N0") & " Bytes (" & Platz.ppBelegtProzent.ToString("P1") & ")",
                                  "  Frei:   " & Platz.ppFrei.ToString("N0") & " Bytes (" & Platz.ppFreiProzent.ToString("P1") & ")"}
        If Validiert.Protokoll = String.Empty Then
            Me.ppLogZeilen = Zeilen
        Else
            ' Appends with the code page chosen in f_AuftragValidieren, which is 1200 for a
            ' /UNILOG switch, so the lines match the log's encoding.
            Using Schreiber As New StreamWriter(Validiert.Protokoll, True, Encoding.GetEncoding(Validiert.ProtokollZeichensatz))
                For Each Zeile As String In Zeilen
                    Schreiber.WriteLine(Zeile)
                Next
            End Using
        End If
    End Sub

    Private Sub mnuProtokolle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuProtokolle.Click
        Dim Betrachter As New frm03ProtokolleMDI
        Betrachter.Show()
        For Each Protokoll As klsProtokoll In Me.m_Protokolle
            Dim Kind As New frm03Protokoll(Protokoll)
            Kind.MdiParent = Betrachter
            ' Each child gets the next number of the counter as its index.
            Betrachter.ppFensterAktiv += 1
            Kind.ppIDX = Betrachter.ppFensterAktiv
            Kind.Show()
        Next
    End Sub

#End Region

End Class
