' Attaches German explanatory texts to the job editor's controls for file selection, exclusions
' and retries, and each text quotes the command-line switch that its control stands for. Three
' parameterless private routines share one layout. Each first registers a help string per control
' on m_hlpJob, then registers the same text as a tooltip on m_TTP, so both channels show the same
' wording. The routines share only those two objects and the form's controls, so they can run in
' any order. Each catches every exception, hands it to the log module and flags the start form.
Option Explicit On

Imports System.Windows.Forms
Imports YARCGUI.nmsLogging

Partial Public Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

#Region "Ereignisunabhängige Methoden"

    ''' <summary>
    ''' Covers the attribute radios, the include/exclude checkboxes, and the junction and timestamp
    ''' checkboxes. Every text here appears once in the help block and once, word for word, in the
    ''' tooltip block, so any wording change must be made in both places or the help and the tooltip
    ''' will drift apart.
    ''' </summary>
    Private Sub s_Hilfe_Dateiauswahloptionen()
        Try
            ' The help pass runs first. If any call here throws, control jumps straight to the
            ' Catch, so the tooltip pass below never runs and no control gets a tooltip from this
            ' routine.
            With m_hlpJob
                .SetHelpString(radAusnahmeA, "/A :: Kopiert nur Dateien mit dem Archivattribut.")

                .SetHelpString(radAusnahmeM, "/M :: Kopiert nur Dateien mit dem Archivattribut und setzt das Attribut zurück.")

                ' This button's text names no switch, unlike the radios around it.
                .SetHelpString(btnFileSelectionByAttributeClear, "Attribute nicht beachten.")
                ' Attributes come in Ex/In pairs for the same letter: the Ex radio gets the /XA:
                ' form and the In radio the /IA: form. For example, radAusnahmeArchiveEx shows
                ' /XA:A and radAusnahmeArchiveIn shows /IA:A. A new attribute needs both controls
                ' registered in both passes.
                .SetHelpString(radAusnahmeArchiveEx, "/XA:A :: Dateien mit gesetztem Archivattribut ausschliessen.")
                .SetHelpString(radAusnahmeArchiveIn, "/IA:A :: Dateien mit gesetztem Archivattribut einschliessen.")
                .SetHelpString(radAusnahmeCompressedEx, "/XA:C :: Dateien mit gesetztem Kompressiertattribut ausschliessen.")
                .SetHelpString(radAusnahmeCompressedIn, "/IA:C :: Dateien mit gesetztem Kompressiertattribut einschliessen.")
                .SetHelpString(radAusnahmeEncryptedEx, "/XA:E :: Dateien mit gesetztem Verschlüsseltattribut ausschliessen.")
                .SetHelpString(radAusnahmeEncryptedIn, "/IA:E :: Dateien mit gesetztem Verschlüsseltattribut einschliessen.")
                .SetHelpString(radAusnahmeHiddenEx, "/XA:H :: Dateien mit gesetztem Verstecktattribut ausschliessen.")
                .SetHelpString(radAusnahmeHiddenIn, "/IA:H :: Dateien mit gesetztem Verstecktattribut einschliessen.")

                .SetHelpString(radAusnahmeNotcontentindexedEx, "/XA:N :: Dateien mit gesetztem Inhalt-Unindiziert-Attribut ausschliessen.")
                .SetHelpString(radAusnahmeNotcontentindexedIn, "/IA:N :: Dateien mit gesetztem Inhalt-Unindiziert-Attribut einschliessen.")

                .SetHelpString(radAusnahmeOfflineEx, "/XA:O :: Dateien mit gesetztem Offlineattribut ausschliessen.")
                .SetHelpString(radAusnahmeOfflineIn, "/IA:O :: Dateien mit gesetztem Offlineattribut einschliessen.")
                .SetHelpString(radAusnahmeReadonlyEx, "/XA:R :: Dateien mit gesetztem Nur-Lesen-Attribut ausschliessen.")
                .SetHelpString(radAusnahmeReadonlyIn, "/IA:R :: Dateien mit gesetztem Nur-Lesen-Attribut einschliessen.")
                .SetHelpString(radAusnahmeSystemEx, "/XA:S :: Dateien mit gesetztem Systemattribut ausschliessen.")
                .SetHelpString(radAusnahmeSystemIn, "/IA:S :: Dateien mit gesetztem Systemattribut einschliessen.")
                .SetHelpString(radAusnahmeTemporaryEx, "/XA:T :: Dateien mit gesetztem Temporärattribut ausschliessen.")
                .SetHelpString(radAusnahmeTemporaryIn, "/IA:T :: Dateien mit gesetztem Temporärattribut einschliessen.")

                ' From here on, the texts go on checkboxes. IS and IT read as "include", while XC,
                ' XL, XN, XO and XX read as "exclude".
                .SetHelpString(chkAusnahmeIS, "/IS :: Schließt identische Dateien ein.")
                .SetHelpString(chkAusnahmeIT, "/IT :: Schließt optimierte Dateien ein.")
                .SetHelpString(chkAusnahmeXC, "/XC :: Schließt geänderte Dateien aus.")
                .SetHelpString(chkAusnahmeXL, "/XL :: Schließt einsame Dateien und Verzeichnisse aus.")
                .SetHelpString(chkAusnahmeXN, "/XN :: Schließt neuere Dateien aus.")
                .SetHelpString(chkAusnahmeXO, "/XO :: Schließt ältere Dateien aus.")
                .SetHelpString(chkAusnahmeXX, "/XX :: Schließt zusätzliche Dateien und Verzeichnisse aus.")

                ' There are three junction switches: the general /XJ and the narrower /XJD and
                ' /XJF, which limit the exclusion to directories and to files.
                .SetHelpString(chkFSOXJ, "/XJ :: Schließt Abzweigungspunkte aus (werden normalerweise standardmäßig eingeschlossen).")
                .SetHelpString(chkFSOXJD, "/XJD :: Schließt Abzweigungspunkte für Verzeichnisse aus.")
                .SetHelpString(chkFSOXJF, "/XJF :: Schließt Abzweigungspunkte für Dateien aus.")
                .SetHelpString(chkFSOFFT, "/FFT :: Geht von FAT-Uhrzeitangaben für Dateien aus (Granularität von zwei Sekunden).")
                .SetHelpString(chkFSODST, "/DST :: Kompensiert Zeitunterschiede von einer Stunden aufgrund der Sommerzeit.")
            End With

            ' The tooltip pass repeats the help pass line by line, with the same control, the same
            ' text and the same order. Keeping the order identical lets the two blocks be compared
            ' side by side to check that they still match.
            With m_TTP
                .SetToolTip(radAusnahmeA, "/A :: Kopiert nur Dateien mit dem Archivattribut.")

                .SetToolTip(radAusnahmeM, "/M :: Kopiert nur Dateien mit dem Archivattribut und setzt das Attribut zurück.")

                .SetToolTip(btnFileSelectionByAttributeClear, "Attribute nicht beachten.")
                .SetToolTip(radAusnahmeArchiveEx, "/XA:A :: Dateien mit gesetztem Archivattribut ausschliessen.")
                .SetToolTip(radAusnahmeArchiveIn, "/IA:A :: Dateien mit gesetztem Archivattribut einschliessen.")
                .SetToolTip(radAusnahmeCompressedEx, "/XA:C :: Dateien mit gesetztem Kompressiertattribut ausschliessen.")
                .SetToolTip(radAusnahmeCompressedIn, "/IA:C :: Dateien mit gesetztem Kompressiertattribut einschliessen.")
                .SetToolTip(radAusnahmeEncryptedEx, "/XA:E :: Dateien mit gesetztem Verschlüsseltattribut ausschliessen.")
                .SetToolTip(radAusnahmeEncryptedIn, "/IA:E :: Dateien mit gesetztem Verschlüsseltattribut einschliessen.")
                .SetToolTip(radAusnahmeHiddenEx, "/XA:H :: Dateien mit gesetztem Verstecktattribut ausschliessen.")
                .SetToolTip(radAusnahmeHiddenIn, "/IA:H :: Dateien mit gesetztem Verstecktattribut einschliessen.")

                .SetToolTip(radAusnahmeNotcontentindexedEx, "/XA:N :: Dateien mit gesetztem Inhalt-Unindiziert-Attribut ausschliessen.")
                .SetToolTip(radAusnahmeNotcontentindexedIn, "/IA:N :: Dateien mit gesetztem Inhalt-Unindiziert-Attribut einschliessen.")

                .SetToolTip(radAusnahmeOfflineEx, "/XA:O :: Dateien mit gesetztem Offlineattribut ausschliessen.")
                .SetToolTip(radAusnahmeOfflineIn, "/IA:O :: Dateien mit gesetztem Offlineattribut einschliessen.")
                .SetToolTip(radAusnahmeReadonlyEx, "/XA:R :: Dateien mit gesetztem Nur-Lesen-Attribut ausschliessen.")
                .SetToolTip(radAusnahmeReadonlyIn, "/IA:R :: Dateien mit gesetztem Nur-Lesen-Attribut einschliessen.")
                .SetToolTip(radAusnahmeSystemEx, "/XA:S :: Dateien mit gesetztem Systemattribut ausschliessen.")
                .SetToolTip(radAusnahmeSystemIn, "/IA:S :: Dateien mit gesetztem Systemattribut einschliessen.")
                .SetToolTip(radAusnahmeTemporaryEx, "/XA:T :: Dateien mit gesetztem Temporärattribut ausschliessen.")
                .SetToolTip(radAusnahmeTemporaryIn, "/IA:T :: Dateien mit gesetztem Temporärattribut einschliessen.")

                .SetToolTip(chkAusnahmeIS, "/IS :: Schließt identische Dateien ein.")
                .SetToolTip(chkAusnahmeIT, "/IT :: Schließt optimierte Dateien ein.")
                .SetToolTip(chkAusnahmeXC, "/XC :: Schließt geänderte Dateien aus.")
                .SetToolTip(chkAusnahmeXL, "/XL :: Schließt einsame Dateien und Verzeichnisse aus.")
                .SetToolTip(chkAusnahmeXN, "/XN :: Schließt neuere Dateien aus.")
                .SetToolTip(chkAusnahmeXO, "/XO :: Schließt ältere Dateien aus.")
                .SetToolTip(chkAusnahmeXX, "/XX :: Schließt zusätzliche Dateien und Verzeichnisse aus.")

                .SetToolTip(chkFSOXJ, "/XJ :: Schließt Abzweigungspunkte aus (werden normalerweise standardmäßig eingeschlossen).")
                .SetToolTip(chkFSOXJD, "/XJD :: Schließt Abzweigungspunkte für Verzeichnisse aus.")
                .SetToolTip(chkFSOXJF, "/XJF :: Schließt Abzweigungspunkte für Dateien aus.")
                .SetToolTip(chkFSOFFT, "/FFT :: Geht von FAT-Uhrzeitangaben für Dateien aus (Granularität von zwei Sekunden).")
                .SetToolTip(chkFSODST, "/DST :: Kompensiert Zeitunterschiede von einer Stunden aufgrund der Sommerzeit.")
            End With
        Catch ex As System.Exception
            Mo_Logfunktionen.s_EX(ex)       'Fehler anzeigen.
            ' After s_EX has reported the exception, the start form's ppLogZeilen entry indexed by
            ' ppFehlerzeilen is set to 2. The routine then returns normally, so the caller cannot
            ' tell from the call itself that registration stopped partway.
            frm00Startformular.ppLogZeilen(Mo_Logfunktionen.ppFehlerzeilen) = 2
        End Try
    End Sub

    ''' <summary>
    ''' Covers the age, last-access and size limits, plus the folder and file exclusion lists with
    ''' their buttons. It uses the same two-pass layout and the same error handling as the attribute
    ''' routine.
    ''' </summary>
    Private Sub s_Hilfe_Blacklist()
        Try
            With m_hlpJob
                ' The four age and access texts are each built from two literals joined with &
                ' across a line continuation, and the result is registered as a single string. The
                ' text states the rule for n: a value below 1900 counts days, so 30 means 30 days,
                ' while 1900 or higher is read as a date in JJJJMMTT form.
                .SetHelpString(chkAusnahmeMAXAGE, "/MAXAGE:n :: Maximales Dateialter - schließt Dateien aus, die älter als n Tage/Datum sind " & _
                                                  "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                .SetHelpString(chkAusnahmeMINAGE, "/MINAGE:n :: Minimales Dateialter - schließt Dateien aus, die neuer als n Tage/Datum sind " & _
                                                  "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                .SetHelpString(chkAusnahmeMAXLAD, "/MAXLAD:n :: Maximales Datum des letztes Zugriffs - schließt Dateien aus, die seit n nicht verwendet wurden " & _
                                                  "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                .SetHelpString(chkAusnahmeMINLAD, "/MINLAD:n :: Minimales Datum des letztes Zugriffs - schließt Dateien aus, die seit n verwendet wurden " & _
                                                  "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                ' /MAX and /MIN take a byte count and have no day/date rule. For example, n = 1024
                ' excludes files larger than 1024 bytes under /MAX and smaller than 1024 bytes
                ' under /MIN.
                .SetHelpString(chkAusnahmeMAX, "/MAX:n :: Maximale Dateigröße - schließt Dateien aus, die größer als n Bytes sind.")
                .SetHelpString(chkAusnahmeMIN, "/MIN:n :: Minimale Dateigröße - schließt Dateien aus, die kleiner als n Bytes sind.")
                ' The switch text goes only on the checkbox. The list view and its three buttons
                ' that follow get plain descriptions that name no switch.
                .SetHelpString(chkAusnahmeXD, "/XD Ordner [Ordner]:: Schließt Ordner aus, die mit den angegebenen Namen/Pfaden übereinstimmen.")
                .SetHelpString(livBL_Ordner, "Auszuschließende Ordner.")
                .SetHelpString(btnBL_Ordner_anlegen, "Auszuschließende Ordner auswählen.")
                .SetHelpString(btnBL_Ordner_bearbeiten, "Auszuschließende Ordner anlegen/bearbeiten.")
                .SetHelpString(btnBL_Ordner_loeschen, "Auszuschließende Ordner entfernen.")
                ' The file list mirrors the folder list: one checkbox carrying the switch text,
                ' then a list view and three buttons with plain descriptions.
                .SetHelpString(chkAusnahmeXF, "/XF Datei [Datei]:: Schließt Dateien aus, die mit den angegebenen Namen/Pfaden/Platzhaltern übereinstimmen.")
                .SetHelpString(livBL_Dateien, "Auszuschließende Dateien.")
                .SetHelpString(btnBL_Dateien_anlegen, "Auszuschließende Dateien auswählen.")
                .SetHelpString(btnBL_Dateien_bearbeiten, "Auszuschließende Dateien anlegen/bearbeiten.")
                .SetHelpString(btnBL_Dateien_loeschen, "Auszuschließende Dateien entfernen.")
            End With

            ' The tooltip block repeats the continuation-joined texts. If only one half of a split
            ' string is edited in one block, the help and the tooltip will differ.
            With m_TTP
                .SetToolTip(chkAusnahmeMAXAGE, "/MAXAGE:n :: Maximales Dateialter - schließt Dateien aus, die älter als n Tage/Datum sind " & _
                                               "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                .SetToolTip(chkAusnahmeMINAGE, "/MINAGE:n :: Minimales Dateialter - schließt Dateien aus, die neuer als n Tage/Datum sind " & _
                                               "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                .SetToolTip(chkAusnahmeMAXLAD, "/MAXLAD:n :: Maximales Datum des letztes Zugriffs - schließt Dateien aus, die seit n nicht verwendet wurden " & _
                                               "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                .SetToolTip(chkAusnahmeMINLAD, "/MINLAD:n :: Minimales Datum des letztes Zugriffs - schließt Dateien aus, die seit n verwendet wurden " & _
                                               "(Wenn n < 1900, dann ist n = n Tage, andernfalls ist n = Datum im Format JJJJMMTT).")
                .SetToolTip(chkAusnahmeMAX, "/MAX:n :: Maximale Dateigröße - schließt Dateien aus, die größer als n Bytes sind.")
                .SetToolTip(chkAusnahmeMIN, "/MIN:n :: Minimale Dateigröße - schließt Dateien aus, die kleiner als n Bytes sind.")
                .SetToolTip(chkAusnahmeXD, "/XD Ordner [Ordner]:: Schließt Ordner aus, die mit den angegebenen Namen/Pfaden übereinstimmen.")
                .SetToolTip(livBL_Ordner, "Auszuschließende Ordner.")
                .SetToolTip(btnBL_Ordner_anlegen, "Auszuschließende Ordner auswählen.")
                .SetToolTip(btnBL_Ordner_bearbeiten, "Auszuschließende Ordner anlegen/bearbeiten.")
                .SetToolTip(btnBL_Ordner_loeschen, "Auszuschließende Ordner entfernen.")
                .SetToolTip(chkAusnahmeXF, "/XF Datei [Datei]:: Schließt Dateien aus, die mit den angegebenen Namen/Pfaden/Platzhaltern übereinstimmen.")
                .SetToolTip(livBL_Dateien, "Auszuschließende Dateien.")
                .SetToolTip(btnBL_Dateien_anlegen, "Auszuschließende Dateien auswählen.")
                .SetToolTip(btnBL_Dateien_bearbeiten, "Auszuschließende Dateien anlegen/bearbeiten.")
                .SetToolTip(btnBL_Dateien_loeschen, "Auszuschließende Dateien entfernen.")
            End With
        Catch ex As System.Exception
            ' The same error path applies here. Once any call throws, every later registration in
            ' this routine is skipped, including the whole tooltip pass if the failure occurs in
            ' the help pass.
            Mo_Logfunktionen.s_EX(ex)       'Fehler anzeigen.
            frm00Startformular.ppLogZeilen(Mo_Logfunktionen.ppFehlerzeilen) = 2
        End Try
    End Sub

    ''' <summary>
    ''' Covers the retry settings. Each numeric field is registered right after the checkbox whose
    ''' switch it supplies n for, so the checkbox text names the switch and the numeric field's text
    ''' only names what the number means.
    ''' </summary>
    Private Sub s_Hilfe_Wiederholungsoptionen()
        Try
            With m_hlpJob
                ' The texts state the defaults that apply when the switch is not given: one
                ' million retries for /R:n and a 30-second wait for /W:n.
                .SetHelpString(chkVersucheRn, "/R:n :: Anzahl von Wiederholungsversuchen bei fehlerhaften Kopiervorgängen. Der Standardwert ist 1 Million.")
                .SetHelpString(numVersucheRn, "Anzahl von Wiederholungsversuchen.")
                ' numVersucheWn's text gives the unit as seconds, which matches the /W:n wording
                ' here.
                .SetHelpString(chkVersucheWn, "/W:n :: Wartezeit zwischen Wiederholungsversuchen. Der Standardwert ist 30 Sekunden.")
                .SetHelpString(numVersucheWn, "Wartezeit in Sekunden.")
                ' The doubled quotes inside the literal produce literal quote characters, so the
                ' displayed text shows /R:n and /W:n in quotation marks.
                .SetHelpString(chkRO_REG, "/REG :: Speichert ""/R:n"" und ""/W:n"" in der Registrierung als Standardeinstellungen.")
                .SetHelpString(chkRO_TBD, "/TBD :: Wartet darauf, dass Freigabenamen definiert werden (Wiederholungsfehler 67).")
            End With

            ' This pass holds six tooltip entries that mirror the six help entries above, with the
            ' same controls, texts and order.
            With m_TTP
                .SetToolTip(chkVersucheRn, "/R:n :: Anzahl von Wiederholungsversuchen bei fehlerhaften Kopiervorgängen. Der Standardwert ist 1 Million.")
                .SetToolTip(numVersucheRn, "Anzahl von Wiederholungsversuchen.")
                .SetToolTip(chkVersucheWn, "/W:n :: Wartezeit zwischen Wiederholungsversuchen. Der Standardwert ist 30 Sekunden.")
                .SetToolTip(numVersucheWn, "Wartezeit in Sekunden.")
                .SetToolTip(chkRO_REG, "/REG :: Speichert ""/R:n"" und ""/W:n"" in der Registrierung als Standardeinstellungen.")
                .SetToolTip(chkRO_TBD, "/TBD :: Wartet darauf, dass Freigabenamen definiert werden (Wiederholungsfehler 67).")
            End With
        Catch ex As System.Exception
            ' The failure handling is the same as in the two routines above. Because the help pass
            ' runs first, an exception there leaves all six tooltips unset.
            Mo_Logfunktionen.s_EX(ex)       'Fehler anzeigen.
            frm00Startformular.ppLogZeilen(Mo_Logfunktionen.ppFehlerzeilen) = 2
        End Try
    End Sub

#End Region     'Ereignisunabhängige Methoden

End Class
