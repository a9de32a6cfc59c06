Imports System.Text
Imports YARCGUI
Imports YARCGUI.nmsLogging

<Collection("Programm")>
Public Class LaufTests

    <Fact>
    Public Sub Platzhalter_werden_zur_Startzeit_ersetzt()
        ' With this source, %Q% yields "_daten_quelle": each "/" becomes "_".
        Dim Neu As KL_RCAuftrag = Auftrag("/daten/quelle", String.Empty, String.Empty)
        Neu.Position = 3
        ' A Sunday that still belongs to ISO week 53 of the year before.
        Dim Zeit As New Date(2021, 1, 3, 7, 8, 9)
        ' Trace: %JJJJ% gives 2021, %JJ% 21, %MM% 01 and %TT% 03. %KW% gives the ISO week 53, and
        ' %TDJ% gives the day of the year, 3, padded to "003".
        Dim Ergebnis As String = Hauptfenster().f_PlatzhalterErsetzen("%AuftragsID%|%POS%|%Q%|%JJJJ%-%JJ%-%MM%-%TT% %hh%:%nn%:%ss%|%KW%|%TDJ%", Neu, Zeit)
        Assert.Equal(Neu.AuftragsID & "|3|_daten_quelle|2021-21-01-03 07:08:09|53|003", Ergebnis)
        ' 30 December 2024 is a Monday in ISO week 1 of 2025, written as two digits, "01".
        Assert.Equal("01", Hauptfenster().f_PlatzhalterErsetzen("%KW%", Neu, New Date(2024, 12, 30)))
    End Sub

    <Fact>
    Public Sub Auftraege_die_nicht_laufen_koennen_werden_mit_Warnung_uebersprungen()
        Dim Fenster As frm00Startformular = Hauptfenster()
        Dim Ordner As String = NeuerOrdner()
        ' The three orders cover a missing source, a missing target with ZielAnlegen off, and an
        ' RC version of "XP010".
        Dim Fehlend As KL_RCAuftrag = Auftrag(Path.Combine(Ordner, "fehlt"), Ordner, String.Empty)
        Dim OhneZiel As KL_RCAuftrag = Auftrag(Ordner, Path.Combine(Ordner, "neu"), String.Empty)
        OhneZiel.ZielAnlegen = False
        Dim OhneVersion As KL_RCAuftrag = Auftrag(Ordner, Ordner, String.Empty)
        OhneVersion.RCVersion = "XP010"
        For Each Falsch As KL_RCAuftrag In New KL_RCAuftrag() {Fehlend, OhneZiel, OhneVersion}
            ' Each invalid order yields Nothing and adds a warning whose text (sub-item 2)
            ' contains its order ID.
            Assert.Null(Fenster.f_AuftragValidieren(Falsch, Now))
            Dim Letzte As ListViewItem = Fenster.lvwLog.Items(Fenster.lvwLog.Items.Count - 1)
            Assert.Contains(Falsch.AuftragsID, Letzte.SubItems(2).Text)
            Assert.Equal("Warnung", Letzte.SubItems(1).Text)
        Next
        ' With ZielAnlegen off, validation must not create the target. Once it is switched on,
        ' validation creates the target and returns a result.
        Assert.False(Directory.Exists(Path.Combine(Ordner, "neu")))
        OhneZiel.ZielAnlegen = True
        Assert.NotNull(Fenster.f_AuftragValidieren(OhneZiel, Now))
        Assert.True(Directory.Exists(Path.Combine(Ordner, "neu")))
    End Sub

    <Fact>
    Public Sub Eigene_Optionen_und_Protokoll_werden_aus_der_Befehlszeile_gezogen()
        Dim Ordner As String = NeuerOrdner()
        ' /GBFQ and /GBFZ are taken out of the options and become flags. The /UNILOG+ path becomes
        ' the log file of the run.
        Dim Neu As KL_RCAuftrag = Auftrag(Ordner, Ordner, "/E /GBFQ /GBFZ /UNILOG+:""" & Ordner & "/%AuftragsID%.txt"" /R:1")
        Neu.Dateien = """*.txt"""
        Dim Validiert As klsRCAuftrag_validiert = Hauptfenster().f_AuftragValidieren(Neu, Now)
        Assert.True(Validiert.GBFQ)
        Assert.True(Validiert.GBFZ)
        Assert.EndsWith("robocopy.exe", Validiert.RCDateiName)
        ' %AuftragsID% is replaced and the quotes around the path are removed.
        Assert.Equal(Ordner & "/" & Neu.AuftragsID & ".txt", Validiert.Protokoll)
        ' Code page 1200 is UTF-16, the encoding of a /UNILOG log.
        Assert.Equal(1200, Validiert.ProtokollZeichensatz)
        ' The command line is the quoted source, quoted target and file list, then the remaining
        ' options with the resolved log path. The two switches handled by the program itself are
        ' removed.
        Assert.Equal("""" & Ordner & """ """ & Ordner & """ ""*.txt"" /E /UNILOG+:""" & Validiert.Protokoll & """ /R:1", Validiert.Optionen)
    End Sub

    <Fact>
    Public Sub Markierte_Auftraege_laufen_mit_Protokollen_fuer_den_Betrachter()
        Dim Fenster As frm00Startformular = Hauptfenster()
        Dim Ordner As String = NeuerOrdner()
        Directory.CreateDirectory(Path.Combine(Ordner, "q1", "unter"))
        File.WriteAllText(Path.Combine(Ordner, "q1", "unter", "a.txt"), "a")
        File.WriteAllText(Path.Combine(Ordner, "q1", "b.dat"), "b")
        Directory.CreateDirectory(Path.Combine(Ordner, "q2"))
        File.WriteAllText(Path.Combine(Ordner, "q2", "c.txt"), "c")
        Dim Erster As KL_RCAuftrag = Auftrag(Path.Combine(Ordner, "q1"), Path.Combine(Ordner, "z1"),
                                             "/E /GBFQ /GBFZ /LOG+:""" & Ordner & "/%AuftragsID%_%JJJJ%.txt""")
        Erster.Dateien = """*.txt"""
        ' The second target lies under a folder that does not exist yet. The run creates it and
        ' mirrors q2 into it.
        Dim Zweiter As KL_RCAuftrag = Auftrag(Path.Combine(Ordner, "q2"), Path.Combine(Ordner, "neu", "z2"), "/MIR /LOG:""" & Ordner & "/zwei.txt""")
        ' The third order has no source, so it is skipped and counted as an error. The fourth is
        ' unchecked and does not run at all.
        Dim Dritter As KL_RCAuftrag = Auftrag(Path.Combine(Ordner, "fehlt"), Path.Combine(Ordner, "z3"), String.Empty)
        Dim Ausgelassen As KL_RCAuftrag = Auftrag(Path.Combine(Ordner, "q2"), Path.Combine(Ordner, "z4"), String.Empty)
        Ausgelassen.Markiert = False
        Fenster.lvwAuftraege.Items.Clear()
        For Each Neu As KL_RCAuftrag In New KL_RCAuftrag() {Erster, Zweiter, Dritter, Ausgelassen}
            Fenster.lvwAuftraege.Items.Add(Neu.zuListviewItem)
        Next

        Fenster.s_AuftraegeStarten()

        ' /E copies the subfolder, and the "*.txt" file list leaves b.dat behind.
        Assert.True(File.Exists(Path.Combine(Ordner, "z1", "unter", "a.txt")))
        Assert.False(File.Exists(Path.Combine(Ordner, "z1", "b.dat")))
        Assert.True(File.Exists(Path.Combine(Ordner, "neu", "z2", "c.txt")))
        Assert.False(Directory.Exists(Path.Combine(Ordner, "z4")))
        ' %JJJJ% in the log name is resolved at start to the current year. The log is read as code
        ' page 850.
        Dim Protokoll As String = File.ReadAllText(Path.Combine(Ordner, Erster.AuftragsID & "_" & Now.Year & ".txt"), Encoding.GetEncoding(850))
        Assert.StartsWith("Laufwerk ", Protokoll)
        ' With /GBFQ and /GBFZ both set, the log starts with "Laufwerk " and contains it exactly
        ' twice.
        Assert.Equal(2, Split(Protokoll, "Laufwerk ").Length - 1)
        Dim Texte As List(Of String) = Meldungen(Fenster)
        ' Both runs that copied files end with robocopy's exit code 1.
        Assert.Contains("Auftrag " & Erster.AuftragsID & " beendet, Exitcode 1.", Texte)
        Assert.Contains("Auftrag " & Zweiter.AuftragsID & " beendet, Exitcode 1.", Texte)
        Assert.Contains(Texte, Function(T) T.StartsWith("Auftrag " & Dritter.AuftragsID & " übersprungen"))
        ' The last log line sums up the run: two orders run, and the skipped one counted as one
        ' error.
        Assert.Equal("2 Aufträge ausgeführt, 1 Fehler.", Texte(Texte.Count - 1))

        Fenster.mnuProtokolle.PerformClick()
        ' The newest viewer is taken, since earlier tests may have left others open. It holds one
        ' child per log written, and one of them lists c.txt.
        Dim Betrachter As frm03ProtokolleMDI = Application.OpenForms.OfType(Of frm03ProtokolleMDI).Last
        Assert.Equal(2, Betrachter.MdiChildren.Length)
        Assert.Contains(Betrachter.MdiChildren, Function(Kind) DirectCast(Kind, frm03Protokoll).ETB00.Text.Contains("c.txt"))
        Betrachter.Close()
    End Sub

End Class
