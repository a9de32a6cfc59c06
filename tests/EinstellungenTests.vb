Imports YARCGUI
Imports YARCGUI.nmsGlobales

<Collection("Programm")>
Public Class EinstellungenTests

    ''' <summary>
    ''' Both paths are the program's real configuration files. Every test that writes them deletes
    ''' them in Finally, so that later windows start with default settings and no default list.
    ''' </summary>
    Private Shared ReadOnly m_Einstellungsdatei As String = Path.Combine(Globales.Ordner_Konf, "Einstellungen.YARCGUI")
    Private Shared ReadOnly m_Standardliste As String = Path.Combine(Globales.Ordner_Konf_AuftragsListen, "Standard.YARCGUI")

    ''' <summary>
    ''' Writes the settings file as the settings dialog saves it.
    ''' </summary>
    Private Shared Sub Einstellungen(ByVal Werte As Kl_Einstellungen)
        ' The settings file is overwritten (False), not appended, and written as UTF-16.
        Using Schreiber As New StreamWriter(m_Einstellungsdatei, False, System.Text.Encoding.Unicode)
            Call New Xml.Serialization.XmlSerializer(GetType(Kl_Einstellungen)).Serialize(Schreiber, Werte)
        End Using
    End Sub

    <Fact>
    Public Sub Einstellungen_werden_im_Dialog_gespeichert_und_beim_naechsten_Start_gelesen()
        Try
            ' A new window is used instead of the shared default instance, so it can be closed at
            ' the end.
            Dim Fenster As New frm00Startformular
            Fenster.Show()
            BeiDialog(Of frm01EinstellungsEditor)(Sub(Editor)
                                                      ' Controls.Find with True also searches nested
                                                      ' containers. Indexing (0) throws if no control of
                                                      ' that name exists.
                                                      DirectCast(Editor.Controls.Find("numLogAlter", True)(0), NumericUpDown).Value = 30
                                                      DirectCast(Editor.Controls.Find("chkKeineBallontipps", True)(0), CheckBox).Checked = True
                                                      DirectCast(Editor.Controls.Find("btnSpeichern", True)(0), Button).PerformClick()
                                                  End Sub)
            ' PerformClick returns only after the modal editor is closed. By then the save message
            ' is already in the log list.
            Fenster.mnuEinstellungen.PerformClick()
            Assert.Contains("Einstellungen gespeichert.", Meldungen(Fenster))
            Fenster.Close()
            Using Neu As New frm01EinstellungsEditor
                ' A fresh editor reads the file back. AutoLauf was never changed, so it stays
                ' False.
                Assert.Equal("Einstellungen wiederhergestellt.", Neu.f_Einstellungen_abrufen())
                Assert.Equal(30D, DirectCast(Neu.Controls.Find("numLogAlter", True)(0), NumericUpDown).Value)
                Assert.True(Neu.pp_KeineBallontipps)
                Assert.False(Neu.pp_AutoLauf)
            End Using
        Finally
            File.Delete(m_Einstellungsdatei)
        End Try
    End Sub

    <Fact>
    Public Sub Autorun_laeuft_nach_10_Sekunden_und_beendet_das_Programm_ausser_bei_Abbruch()
        Dim Ordner As String = NeuerOrdner()
        Dim Quelle As String = Path.Combine(Ordner, "quelle")
        Directory.CreateDirectory(Quelle)
        File.WriteAllText(Path.Combine(Quelle, "a.txt"), "a")
        Dim Ziel As String = Path.Combine(Ordner, "ziel")
        Try
            ' The settings are written before any window is created, because each window started
            ' afterwards picks up autorun from them.
            Einstellungen(New Kl_Einstellungen With {.AutoLauf = True})
            Dim Fenster As frm00Startformular = Hauptfenster()
            Fenster.lvwAuftraege.Items.Clear()
            Fenster.lvwAuftraege.Items.Add(Auftrag(Quelle, Ziel, "/E").zuListviewItem)
            ' The default list is the one the autorun starts. It holds one order that copies a.txt
            ' into Ziel.
            Fenster.s_AuftragslisteSpeichern(m_Standardliste)

            Dim Abgebrochen As New frm00Startformular
            ' The wait runs its own message loop, so the click comes from a timer within it.
            Dim Zeitgeber As New Timer With {.Interval = 1000}
            AddHandler Zeitgeber.Tick, Sub()
                                           ' Stopping the timer first makes the cancel click
                                           ' happen only once.
                                           Zeitgeber.Stop()
                                           Abgebrochen.mnuAbbrechen.PerformClick()
                                       End Sub
            Zeitgeber.Start()
            Abgebrochen.Show()
            ' The click comes after one second, well before the ten-second delay. Once cancelled,
            ' the window stays open and nothing has been copied.
            Warten(Function() Meldungen(Abgebrochen).Contains("Autorun abgebrochen."), 15)
            Assert.False(Abgebrochen.IsDisposed)
            Assert.False(Directory.Exists(Ziel))
            Abgebrochen.Close()

            ' The start time is taken before Show, so the check below covers the whole autorun
            ' delay.
            Dim Beginn As Date = Now
            Dim Auto As New frm00Startformular
            Auto.Show()
            ' The second window runs the list and then closes itself. The wait is capped at 30
            ' seconds.
            Warten(Function() Auto.IsDisposed, 30)
            Assert.True(Auto.IsDisposed)
            Assert.True(Now >= Beginn.AddSeconds(10))
            Assert.True(File.Exists(Path.Combine(Ziel, "a.txt")))
        Finally
            File.Delete(m_Einstellungsdatei)
            File.Delete(m_Standardliste)
        End Try
    End Sub

    <Fact>
    Public Sub Start_zum_Taskleistensymbol_versteckt_das_Fenster_bis_zum_Doppelklick()
        Try
            Einstellungen(New Kl_Einstellungen With {.Taskleistensymbolstart = True})
            Dim Fenster As New frm00Startformular
            Fenster.Show()
            ' The window hides itself only after it has been shown, so messages are pumped for up
            ' to five seconds until it does.
            Warten(Function() Not Fenster.Visible, 5)
            Assert.False(Fenster.Visible)
            Assert.True(Fenster.nicTaskleiste.Visible)
            ' The handler is called directly, since a double click on a NotifyIcon cannot be
            ' performed from code.
            Fenster.nicTaskleiste_DoubleClick(Fenster.nicTaskleiste, EventArgs.Empty)
            Assert.True(Fenster.Visible)
            Fenster.Close()
        Finally
            File.Delete(m_Einstellungsdatei)
        End Try
    End Sub

    <Fact>
    Public Sub Herunterfahren_am_Ende_des_Laufs()
        Dim Spur As String = Path.Combine(NeuerOrdner(), "spur.txt")
        ' The environment variable gives the shutdown call a trace file to write.
        Environment.SetEnvironmentVariable("YARCGUI_HERUNTERFAHREN_SPUR", Spur)
        Dim Fenster As New frm00Startformular
        Fenster.Show()
        ' With the menu entry unchecked, a run requests no shutdown and writes no trace.
        Fenster.s_AuftraegeStarten()
        Assert.False(File.Exists(Spur))
        Fenster.mnuHerunterfahren.Checked = True
        Fenster.s_AuftraegeStarten()
        Assert.Equal("ExitWindowsEx uFlags=0x8 dwReason=0xABBAABBA", File.ReadAllText(Spur).Trim)
        ' A refused shutdown (the stand-in cannot write its trace) ends the run with an error line.
        Environment.SetEnvironmentVariable("YARCGUI_HERUNTERFAHREN_SPUR", Path.Combine(Spur, "fehlt.txt"))
        ' Spur is a file, so a path beneath it cannot be written.
        Fenster.s_AuftraegeStarten()
        ' Sub-item 1 of a log row holds its level.
        Assert.Equal("Fehler", Fenster.lvwLog.Items(Fenster.lvwLog.Items.Count - 1).SubItems(1).Text)
        Fenster.Close()
    End Sub

    <Fact>
    Public Sub Alte_Protokolle_werden_beim_Start_entfernt()
        ' A unique subfolder in the real logs folder holds one file dated 30 days back. A loose
        ' file next to it keeps the current date.
        Dim Unterordner As String = Path.Combine(Globales.Ordner_Logs, "alt-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Unterordner)
        Dim Alt As String = Path.Combine(Unterordner, "alt.txt")
        Dim Jung As String = Path.Combine(Globales.Ordner_Logs, "jung-" & Guid.NewGuid.ToString("N") & ".txt")
        File.WriteAllText(Alt, "alt")
        File.WriteAllText(Jung, "jung")
        File.SetLastWriteTime(Alt, Now.AddDays(-30))
        Using Editor As New frm01EinstellungsEditor
            ' Deleting old logs removes the whole subfolder, leaves the young file, and reports a
            ' text ending with the folder message.
            Assert.EndsWith("Ordner gelöscht.", Editor.f_alte_LogDateien_loeschen())
        End Using
        Assert.False(Directory.Exists(Unterordner))
        Assert.True(File.Exists(Jung))
    End Sub

End Class
