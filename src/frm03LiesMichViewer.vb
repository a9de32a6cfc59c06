' Shows an information dialog whose rich text box holds either a German readme or the change
' history, and writes the readme to a text file each time the dialog loads. The Load handler fills
' the product labels from assembly info, calls s_LiesMich, and then saves a header plus f_LiesMich
' to LiesMich.txt. Both views follow the same order: s_Modus_Normal sizes the form and clears the
' box, DetectUrls is switched back on, and the text is assigned from a StringBuilder. For the
' readme only, s_Fett then bolds the headings. Links detected in the text are passed to
' nmsLogging.Standardanwendung.f_Starten when clicked.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.IO
Imports System.Text
Imports YARCGUI.nmsGlobales

''' <summary>
''' All readme and history text is built in code by the string builders below, and the product
''' details come from the running assembly's attributes.
''' </summary>
Public NotInheritable Class frm03LiesMichViewer

#Region "Versionshinweise, LiesMich, Inbetriebnahme, Update, Deinstallation, Systemanforderungen, Anmerkung"

    ''' <summary>
    ''' Builds the change history, newest entry first. Each entry starts with a six-digit date and a
    ''' build.revision pair, and a blank line separates entries. The top entry takes its number from
    ''' Globales.ProduktVersion instead of a fixed one.
    ''' </summary>
    Private Function f_Versionshinweise() As StringBuilder

        ' One builder collects every entry, and each AppendLine adds a newline, so the rich text
        ' box shows one item per line.
        Dim lsb_Ergebnis As New StringBuilder

        With lsb_Ergebnis
            .AppendLine("101113 " & Globales.ProduktVersion & ":")
            .AppendLine("  - Hilfe aktualisiert.")
            .AppendLine("  - ""zum Abschluß herunterfahren"" implementiert.")
            .AppendLine("  - Quell- und Zielordnerangaben robocopygerecht anpassen.")
            .AppendLine("  - ""speichern unter"" vergibt jetzt auch automatisch neue AuftragsIDs.")
            .AppendLine("  - Geringfügige Layoutänderungen.")
            .AppendLine("  - ""Befehlszeile zum YARCGUI Autostart in die Zwischenablage kopieren"" implementiert.")
            .AppendLine("  - Sammeländerung von AuftragsID implementiert.")
            ' The empty line closes an entry. The oldest entry has none, so the text ends with a
            ' single line break and no blank line.
            .AppendLine(String.Empty)

            .AppendLine("100116 3668.18929:")
            .AppendLine("  - Sammeländerungen von Robocopyaufträgen implementiert.")
            .AppendLine("  - Anfügedialog nach Auftragsbearbeitung entfällt.")
            .AppendLine("  - Ausschneiden, Kopieren und Einfügen von Robocopyaufträgen implementiert.")
            .AppendLine(String.Empty)

            .AppendLine("091129 3620.22923:")
            .AppendLine("  - OOP Implementierung verstärkt (für geradlinigeres Codehandling).")
            .AppendLine("  - robocopy.exe Ermittlung überarbeitet.")
            .AppendLine("  - ""Standardliste laden"" repariert.")
            .AppendLine("  - Aktuelle Auftragsliste wird im Fenstertitel mit angezeigt (auf Vorschlag von M.B.).")
            .AppendLine("  - Einige GUI-Änderungen.")
            .AppendLine(String.Empty)

            .AppendLine("091107 3598.32197:")
            .AppendLine("  - Fehlerhafte Versionrestriktionen repariert.")
            .AppendLine("  - Kopieroption ""/MT:[n]"" eingepflegt (XP027 Win7).")
            .AppendLine("  - Etliche GUI-Änderungen.")
            .AppendLine("  - robocopy.exe Ermittlung: Standardinstallationspfade, YARGUI-Ordner (rekursiv), manuelle Angaben.")
            .AppendLine(String.Empty)

            .AppendLine("091011 3571.28602:")
            .AppendLine("  - Es wird jetzt auf ungespeicherte Änderungen hingewiesen (auf mehrfachen Wunsch).")
            .AppendLine("  - Ausführlichere Statusmeldung zum Auftrag.")
            .AppendLine("  - Misslungene Auftragsvalidierung wird jetzt als Warnung angezeigt.")
            .AppendLine(String.Empty)

            .AppendLine("090621 3459.18179:")
            .AppendLine("  - Befehlszeilenargumente wurden falsch interpretiert (Danke für den Hnweis an R.S.).")
            .AppendLine("  - Suchfunktion im Protokollbetrachter.")
            .AppendLine(String.Empty)

            .AppendLine("090322 3368.33326:")
            .AppendLine("  - ""FEHLER.Number: 5"" bei der Auftragsanlage behoben (Danke für die Hinweise an U.G. und M.H.).")
            .AppendLine(String.Empty)

            .AppendLine("090314 3360.22330:")
            .AppendLine("  - Geringfügige Layoutänderungen.")
            .AppendLine("  - Tooltips ""Quelle beobachten"" korrigiert (Auf mehrfachen Hinweis).")
            .AppendLine("  - Kopieroption: ""Attribute setzen"" /A+:C funktioniert nun (Danke für den Hinweis an G.F.).")
            .AppendLine(String.Empty)

            .AppendLine("081228 3284.20982:")
            .AppendLine("  - Einstellungen: Hinweis ""Kein Vista Betriebssystem."" entfällt (Danke für den Hinweis an C.S.).")
            .AppendLine("  - Doppelklick auf Quellordner öffnet diesen im Explorer.")
            .AppendLine("  - Doppelklick auf Zielordner öffnet diesen im Explorer.")
            .AppendLine(String.Empty)

            .AppendLine("080914 3179.31274:")
            .AppendLine("  - Dateiauswahloption: ""nach Attribut"" reagiert jetzt korrekt (Danke für den Hinweis an G.).")
            .AppendLine("  - Kopieroption: Kopietyp /Purge ist jetzt korrekt anwählbar (Danke für den Hinweis an G.).")
            .AppendLine("  - Hilfstexte ergänzt.")
            .AppendLine("  - Geringfügige Layoutänderungen.")
            .AppendLine("  - Neue Robocopyauftragsoption ""bei Nichtexistenz Zielordner versuchen anzulegen"".")
            .AppendLine("  - Neue Einstellung ""keine Ballontipps""")
            .AppendLine("  - Kopieroption: Kopietyp /Create ist jetzt zusätzlich anwählbar (Danke für den Hinweis an W.B.).")
            .AppendLine("  - Neue Einstellung ""keine Ballontipps""")
            .AppendLine("  - ausführlichere Laufzeitermittlung")
            .AppendLine("  - Neuer Kontextmenübefehl am Taskleistensymbol ""Auftragsliste abarbeiten"".")
            .AppendLine(String.Empty)

            .AppendLine("080817 3150.33854:")
            .AppendLine("  - Neue Einstellung ""zum Taskleistensymbol minimiert starten"" (auf Vorschlag von C.S.).")
            .AppendLine("  - Eigener Unterordner für Ausgabedateien.")
            .AppendLine("  - Einstellung ""Konsolenfenster unterdrückten"" generiert immer auch eine Ausgabedatei.")
            .AppendLine("  - Einstellung ""Ausgabe abfangen"" entfällt.")
            .AppendLine("  - Wiederherstellen der Fensterposition (auf Vorschlag von K.E.).")
            .AppendLine("  - Neuer Platzhalter %TDJ% (Tag des Jahres).")
            .AppendLine("  - Neuer Platzhalter %KW% (Kalenderwoche).")
            .AppendLine("  - Platzhalter für Ziel per Rechtsklick (auf Vorschlag von G.T.).")
            .AppendLine(String.Empty)

            .AppendLine("080531 3073.21090:")
            .AppendLine("  - Protokolloption: Platzhalter für Datei per Rechtsklick.")
            .AppendLine("  - Protokolloption: Platzhalter für Ordner per Rechtsklick.")
            .AppendLine("  - Protokolloption: /GBFBytesZiel.")
            .AppendLine("  - Protokolloption: /GBFBytesQuelle.")
            .AppendLine("  - Befehlszeilenoption: /AL:[AuftragslistenDatei].")
            .AppendLine("  - Befehlszeilenoption: /Auto.")
            .AppendLine("  - Auftragslistenspeicherung mit Dateinamensvergabe.")
            .AppendLine("  - Automatische Erfassung der robocopy.exe.")
            .AppendLine("  - Protokollanzeige überarbeitet.")
            .AppendLine("  - Einige Layoutänderungen.")
            .AppendLine("  - Piepsen nach Erledigung der Aufträge.")
            .AppendLine("  - In Taskbereich minimieren.")
            .AppendLine("  - Onlineanzeige Protokoll.")
            .AppendLine(String.Empty)

            .AppendLine("080405 3017.28499:")
            .AppendLine("  - Kopieroption ""/SL"" eingepflegt (XP027 ab Vista SP1).")
            .AppendLine("  - Robocopyversion der robocopy.exe ermitteln.")
            .AppendLine("  - Robocopyauftragsoptionen-ToolTipps (auf mehrfachen Wunsch).")
            .AppendLine(String.Empty)

            .AppendLine("080302 2983.29882:")
            .AppendLine("  - Ausführliche Hilfe angelegt.")
            .AppendLine("  - LiesMich überarbeitet.")
            .AppendLine("  - Einzelanzeige des selektierten Robocopyauftrags.")
            .AppendLine(String.Empty)

            .AppendLine("080224 2976.14456:")
            .AppendLine("  - Anzeige der Laufzeiten in der Statuszeile.")
            .AppendLine("  - Wegen 2k-Kompatibilität Marqueebalken entfernt.")
            .AppendLine("  - Min/Max-Schalter näher an übliche Position verlegt.")
            .AppendLine(String.Empty)

            .AppendLine("080216 2968.14899:")
            .AppendLine("  - Ohne Protokoll waren die Optionen unvollständig (Danke für den Hinweis an F.S.).")
            .AppendLine("  - Zielordner wird wenn nötig automatisch angelegt.")
            .AppendLine(String.Empty)

            .AppendLine("080131 2952.18362:")
            .AppendLine("  - Blacklistoption /XF funktionierte nicht (Danke für den Hinweis an H.W.).")
            .AppendLine(String.Empty)

            .AppendLine("080115 2936.23587:")
            .AppendLine("  - Autorun ließ YARCGUI geöffnet.")
            .AppendLine("  - Bei Abbruch durch Benutzer wurde zweimal gefragt.")
            .AppendLine(String.Empty)

            .AppendLine("071119 2879.32190:")
            .AppendLine("  - Schließendes Gänsefüsschen des Protokollnamens fehlte (Danke für den Hinweis an E.P.).")
            .AppendLine(String.Empty)

            .AppendLine("071101 2861.34301:")
            .AppendLine("  - Platzhalter bei Skriptausgabe auswerten.")
            .AppendLine("  - %AuftragsID% als Defaultprotokollname.")
            .AppendLine(String.Empty)

            .AppendLine("071027 2856.21008:")
            .AppendLine("  - Fenster maximieren/minimieren/normal (auf Vorschlag von A.P.).")
            .AppendLine(String.Empty)

            .AppendLine("071023 2852.35386:")
            .AppendLine("  - Rekursive Loglöschung.")
            .AppendLine("  - Zeichensatzkonvertierung in Logbetrachter.")
            .AppendLine("  - Validierung des Protokollbasisordners umgestellt.")
            .AppendLine("  - Bei Abbruch AuftragsID ausgeben.")
            .AppendLine("  - abfangene Ausgabe Kopfdaten > Optionen korrigiert.")
            .AppendLine("  - abfangene Ausgabe formatieren.")
            .AppendLine("  - Protokollformatierung.")
            .AppendLine(String.Empty)

            .AppendLine("071021 2850.20396:")
            .AppendLine("  - Protokolloptionen: Lognamensvorschlag = AuftragsID.txt.")
            .AppendLine(String.Empty)

            .AppendLine("071021 2850.16572:")
            .AppendLine("  - Debugging: Anzeige YARCGUI-Version.")
            .AppendLine("  - Bezeichnung Kopieroptionen > verschieben > Nein.")
            .AppendLine("  - Debugging: Protokollaufruf.")
            .AppendLine("  - Debugging: Robocopyauftrag anlegen/ändern.")
            .AppendLine(String.Empty)

            .AppendLine("071020 2849.40100:")
            .AppendLine("  - Debugging: Auftragsliste laden.")
            .AppendLine(String.Empty)

            .AppendLine("071020 2849.38042:")
            .AppendLine("  - letzten Protokollnamen speichern.")
            .AppendLine("  - eindeutige AuftragsID.")
            .AppendLine("  - ""Abbruch durch Benutzer""-Handhabung geändert.")
            .AppendLine("  - Exitcodes übersetzt.")
            .AppendLine("  - automatischer Logdateinamen.")
            .AppendLine("  - automatische Logablage.")
            .AppendLine("  - Auftragsliste als XML-Schema speichern.")
            .AppendLine("  - LiesMich ergänzt.")
            .AppendLine("  - Skriptausgabe in Westeuropäisch (DOS).")
            .AppendLine(String.Empty)

            .AppendLine("071017 2846.35626:")
            .AppendLine("  - Einstellungen als XML-Schema speichern.")
            .AppendLine("  - Kopieroption /EFSRAW funktionierte nicht.")
            .AppendLine("  - Kopieroption /SECFIX funktionierte nicht.")
            .AppendLine("  - Kopieroption /TIMFIX funktionierte nicht.")
            .AppendLine("  - Fortschrittsbalken für Win2k angepaßt.")
            .AppendLine("  - Layoutanpassungen.")
            .AppendLine("  - Standardwerte Blacklist geändert.")
            .AppendLine("  - Berechnung und Darstellung der Laufzeiten geändert.")
            .AppendLine("  - Bezeichner Kennung zu Klassifizierung geändert.")
            .AppendLine(String.Empty)

            .AppendLine("071011 2840.20401:")
            .AppendLine("  - LiesMich ergänzt.")
            .AppendLine(String.Empty)

            .AppendLine("071010 2839.34815:")
            .AppendLine("  - Autorun implementiert.")
            .AppendLine("  - Empfehlung Kopieroption /MON als Skript auszuführen.")
            .AppendLine("  - Empfehlung Kopieroption /MOT als Skript auszuführen.")
            .AppendLine("  - Empfehlung Kopieroption /RH als Skript auszuführen.")
            .AppendLine("  - Kopieroption /PURGE Optionstyp geändert.")
            .AppendLine("  - Controlbox und Helpbutton werden im Ruhezustand angezeigt.")
            .AppendLine("  - LiesMich ergänzt.")
            .AppendLine("  - Versionshinweise.")
            .AppendLine("  - Loggingformatierungen.")
            .AppendLine(String.Empty)

            .AppendLine("071008 2837.18416:")
            .AppendLine("  - Erstveröffentlichung.")

        End With

        ' The builder itself is returned, and callers call ToString on it when assigning the text.
        Return lsb_Ergebnis

    End Function

    ''' <summary>
    ''' Shows the readme. The title bar and heading come from assembly info, and s_Modus_Normal
    ''' clears and resizes before the text is set. The bolding must come after the Text assignment,
    ''' because s_Fett formats text already in the box and a later Text assignment would replace the
    ''' content and drop that formatting.
    ''' </summary>
    Private Sub s_LiesMich()

        Me.Text = "Informationen zu " & My.Application.Info.ProductName
        lblTitel.Text = My.Application.Info.ProductName & " (" & My.Application.Info.Description & ")"
        tlpBase.RowStyles(0).Height = 100
        ' This call must run before DetectUrls and Text are set. It clears the box and turns
        ' DetectUrls off, so reversing the order would leave the box empty and the links inactive.
        s_Modus_Normal()
        ' Link detection is turned back on before the text goes in, so the web and mailto lines in
        ' the remarks become links that raise LinkClicked.
        rtbBeschreibung.DetectUrls = True
        rtbBeschreibung.Text = f_LiesMich().ToString()

        ' Each call bolds the occurrences of the exact phrase that Find reaches. A phrase that
        ' does not appear in the text leaves the box unchanged.
        s_Fett("Besonderheiten von YARCGUI:")
        s_Fett("Copyright (c) 2007, Lorvolia Ixrafen.")

        ' These headings come from f_Inbetriebnahme, and each one starts its own line, so renaming
        ' a heading there needs the same change here or it stays in the regular font.
        s_Fett("Inbetriebnahme:")
        s_Fett("Update:")
        s_Fett("Deinstallation:")

        s_Fett("Systemanforderungen:")

        s_Fett("Anmerkung:")
        ' The warning appears in f_Anmerkungen after the prefix "Trotzdem: ", so the match lies in
        ' the middle of that line and only the sentence itself turns bold.
        s_Fett("Jeder der dieses Tool anwendet tut dies auf eigenes Risiko!")

    End Sub

    ''' <summary>
    ''' Joins the greeting with the requirements, setup and remarks blocks. Both the on-screen
    ''' readme and the file written in Load use it, so a change here affects both.
    ''' </summary>
    Private Function f_LiesMich() As StringBuilder

        Dim lsb_Ergebnis As New StringBuilder

        With lsb_Ergebnis
            .AppendLine("Moin, moin,")
            .AppendLine(String.Empty)
            ' Append is used rather than AppendLine, so the following AppendLine(String.Empty)
            ' ends this sentence's line. The three calls together give the line break plus two
            ' blank lines.
            .Append("bei diesem Programm handelt es sich um eine grafische Benutzeroberfläche für das Microsofts RoboCopy (Robust File Copy for Windows). ")
            .AppendLine(String.Empty)
            .AppendLine(String.Empty)
            .AppendLine(String.Empty)

            'f_Systemanforderungen
            .Append(f_Systemanforderungen())

            ' Each block ends with its own newline, so three more empty lines put three blank
            ' lines between blocks.
            .AppendLine(String.Empty)
            .AppendLine(String.Empty)
            .AppendLine(String.Empty)

            'f_Inbetriebnahme
            .Append(f_Inbetriebnahme())

            .AppendLine(String.Empty)
            .AppendLine(String.Empty)
            .AppendLine(String.Empty)

            'f_Anmerkungen
            .Append(f_Anmerkungen())

        End With

        Return lsb_Ergebnis

    End Function

    ''' <summary>
    ''' Returns three headed sections. Each heading is matched by text in s_LiesMich to be bolded.
    ''' </summary>
    Private Function f_Inbetriebnahme() As StringBuilder

        Dim lsb_Ergebnis As New StringBuilder

        With lsb_Ergebnis
            .AppendLine("Inbetriebnahme:")
            .AppendLine("In einen Ordner entpacken und die YARCGUI.Exe starten.")
            .AppendLine(String.Empty)
            .AppendLine("Update:")
            .AppendLine("In denselben Ordner entpacken.")
            .AppendLine(String.Empty)
            .AppendLine("Deinstallation:")
            .AppendLine("Diesen Ordner löschen.")
        End With

        Return lsb_Ergebnis

    End Function

    ''' <summary>
    ''' The product name comes from the assembly attributes, so the sentence follows the assembly's
    ''' product name without any edit here.
    ''' </summary>
    Private Function f_Systemanforderungen() As StringBuilder

        Dim lsb_Ergebnis As New StringBuilder

        With lsb_Ergebnis
            .AppendLine("Systemanforderungen:")
            .Append(My.Application.Info.ProductName)
            .AppendLine(" erfordert das .NET Framework 2.0.")
        End With

        Return lsb_Ergebnis

    End Function

    ''' <summary>
    ''' The closing remarks include two address lines that stay plain text in the builder. They
    ''' become clickable only because DetectUrls is on when the text is shown.
    ''' </summary>
    Private Function f_Anmerkungen() As StringBuilder

        Dim lsb_Ergebnis As New StringBuilder

        With lsb_Ergebnis
            .AppendLine("Anmerkung:")
            .AppendLine("Ich selber setze YARCGUI jeden Tag ein. Ich finde es sehr nützlich und habe mich deshalb entschlossen es zu veröffentlichen. ")
            .AppendLine("Für meinen Bedarf arbeitet es zuverlässig und ich gehe davon aus, das es das bei anderen auch tut.")
            .AppendLine(String.Empty)
            .AppendLine("Trotzdem: Jeder der dieses Tool anwendet tut dies auf eigenes Risiko!")

            .AppendLine(String.Empty)
            .AppendLine(String.Empty)
            .AppendLine(String.Empty)

            .AppendLine("Die aktuelle Programmversion findet man stets auf:")
            .AppendLine(String.Empty)
            .AppendLine("http://YARCGUI.ixrafen.example ")
            .AppendLine(String.Empty)

            .AppendLine("Fragen, Glückwünsche, Kritik, Ratschläge und ähnliches bitte per eMail an:")
            .AppendLine(String.Empty)
            .AppendLine("mailto:YARCGUI@ixrafen.example ")
            .AppendLine(String.Empty)

            .AppendLine(String.Empty)
            .AppendLine(String.Empty)
            .AppendLine("Bis denn und gutes Gelingen.")

        End With

        Return lsb_Ergebnis

    End Function

#End Region

    ''' <summary>
    ''' Shows the change history with the same sizing and clearing as s_LiesMich but without any
    ''' bolding, so all of it appears in the regular font set by s_Modus_Normal.
    ''' </summary>
    Private Sub tooBtn_Versionshinweise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tooBtn_Versionshinweise.Click

        Me.Text = "Informationen zu " & My.Application.Info.ProductName
        lblTitel.Text = My.Application.Info.ProductName & "-Versionshinweise"
        tlpBase.RowStyles(0).Height = 100
        s_Modus_Normal()
        rtbBeschreibung.DetectUrls = True
        rtbBeschreibung.Text = f_Versionshinweise().ToString()

        ' Focus moves to OK after the text is swapped, so that Enter or Space activates OK instead
        ' of acting on the toolbar or the text box.
        btnOK.Focus()

    End Sub

    ''' <summary>
    ''' The readme is rebuilt from scratch each time, so switching back from the history view
    ''' restores the bold headings.
    ''' </summary>
    Private Sub tooBtn_LiesMich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tooBtn_LiesMich.Click

        s_LiesMich()

        btnOK.Focus()

    End Sub

    ''' <summary>
    ''' Initialised to an empty string. The constructor overwrites it with its argument, which may
    ''' itself be Nothing.
    ''' </summary>
    Private m_YARCGUI As String = String.Empty

    ''' <summary>
    ''' InitializeComponent creates the controls that Load and the helper methods use, so it must
    ''' stay ahead of any code that touches them.
    ''' </summary>
    Sub New(ByVal strYARCGUI As String)
        MyBase.New()

        ' Dieser Aufruf wird vom Windows Form-Designer benötigt.
        InitializeComponent()

        m_YARCGUI = strYARCGUI

    End Sub

    ''' <summary>
    ''' Fills the labels, shows the readme and then writes the readme file. The write runs last, so
    ''' if WriteAllText throws, the dialog content has already been set.
    ''' </summary>
    Private Sub frm03LiesMichViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        LabelProductName.Text = "Produkt: " & My.Application.Info.ProductName & " (" & My.Application.Info.Description & ")"
        ' The label shows Build.Revision, not Major.Minor, which matches the number format of the
        ' change history entries.
        LabelVersion.Text = "Version: " & _
                            My.Application.Info.Version.Build.ToString & "." & _
                            My.Application.Info.Version.Revision.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = "Tüftler: " & My.Application.Info.CompanyName

        s_LiesMich()

        'Als File speichern
        Dim lsb_LiesMich As New StringBuilder
        ' The header line names the product and the same Build.Revision version, followed by two
        ' blank lines before the readme text.
        With lsb_LiesMich
            .Append("LiesMich.txt des Programms ")
            .Append(My.Application.Info.ProductName)
            .Append(", Programmversion ")
            .Append(My.Application.Info.Version.Build)
            .Append(".")
            .Append(My.Application.Info.Version.Revision)
            .AppendLine(".")
            .AppendLine(String.Empty)
            .AppendLine(String.Empty)
            .Append(f_LiesMich())
        End With
        ' Overwrites LiesMich.txt in Globales.Ordner on every load (append is False). The file holds
        ' the readme only, not the change history.
        My.Computer.FileSystem.WriteAllText(Path.Combine(Globales.Ordner, "LiesMich.txt"), lsb_LiesMich.ToString, False)

    End Sub

    ''' <summary>
    ''' Setting DialogResult before Close lets a caller that used ShowDialog read OK as the result.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Resizes the form to half the working-area width, centred and almost full height. It then
    ''' resets the box by clearing its content, turning off link detection and setting the regular
    ''' base font from which s_Fett derives its bold font.
    ''' </summary>
    Private Sub s_Modus_Normal()

        ' CInt rounds the halved width using banker's rounding. For example, a width of 1365 gives
        ' 682.5, which becomes 682.
        Me.Width = CInt(My.Computer.Screen.WorkingArea.Width / 2)
        ' Centres the form at the width just set. For example, 1920 gives 480.
        Me.Left = CInt((My.Computer.Screen.WorkingArea.Width - Me.Width) / 2)
        ' The top sits 22 pixels below the working area and the height is 22 less, so the bottom
        ' edge stays on the working area's bottom. For example, a working area with top 0 and
        ' height 1040 gives top 22, height 1018 and bottom 1040.
        Me.Top = My.Computer.Screen.WorkingArea.Top + 22
        Me.Height = My.Computer.Screen.WorkingArea.Height - 22

        With rtbBeschreibung
            .Clear()
            .DetectUrls = False
            .Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular)
        End With

    End Sub

    ''' <summary>
    ''' Bolds occurrences of Str by calling Find repeatedly, starting from the top of the text.
    ''' </summary>
    Private Sub s_Fett(ByVal Str As String)

        With rtbBeschreibung

            ' The caret goes back to 0 so the search begins near the top, wherever an earlier call
            ' left the selection.
            .SelectionStart = 0
            .SelectionLength = 0

            ' A bold variant of the current base font is built once and reused for every match.
            Dim lfn_Font As New Font(.Font, FontStyle.Bold)

            ' Find selects the match it returns, so SelectionFont bolds exactly that text, and the
            ' next search starts one character after the match's start. The loop stops once Find
            ' returns -1 for no further match, or 0.
            Do Until .Find(Str, .SelectionStart + 1, RichTextBoxFinds.None) <= 0
                .SelectionFont = lfn_Font
            Loop

            ' Collapsing the selection to the top and scrolling there shows the reader the
            ' beginning of the text instead of the last match.
            .SelectionStart = 0
            .SelectionLength = 0
            .ScrollToCaret()

        End With

    End Sub

    ''' <summary>
    ''' Uses the same search loop as s_Fett with an underlined font. SelectionStart is not reset
    ''' first, so the search starts from wherever the selection currently is, and the box receives
    ''' focus at the end.
    ''' </summary>
    Private Sub s_Unterstrichen(ByVal Str As String)

        With rtbBeschreibung

            Dim lfn_Font As New Font(.Font, FontStyle.Underline)

            Do Until .Find(Str, .SelectionStart + 1, RichTextBoxFinds.None) <= 0
                .SelectionFont = lfn_Font
            Loop

            .SelectionStart = 0
            .SelectionLength = 0
            .ScrollToCaret()
            .Focus()

        End With

    End Sub

    ''' <summary>
    ''' This event fires only while DetectUrls is on. The clicked link text, such as a web or mailto
    ''' address, is passed unchanged to f_Starten.
    ''' </summary>
    Private Sub s_Rtb_LinkClicked(ByVal Sender As Object, ByVal Ev As System.Windows.Forms.LinkClickedEventArgs) Handles rtbBeschreibung.LinkClicked

        nmsLogging.Standardanwendung.f_Starten(Ev.LinkText)

    End Sub

End Class
