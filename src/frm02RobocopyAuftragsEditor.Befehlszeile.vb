Imports YARCGUI.nmsLogging


Partial Public Class frm02RobocopyAuftragsEditor
    Inherits Form


#Region "Hilfe wählbarer Elemente"

#Region "Optionen"

    ''' <summary>Setzt Hilfetexte und Tooltips für die Protokollierungsoptionen.</summary>
    Private Sub s_Hilfe_Protokollierungsoptionen()
        Try
            ' Each control gets its help text here and the same text again as a tooltip below.
            With m_hlpJob
                .SetHelpString(btnLogClear, "no logging.")
                .SetHelpString(radLogOverwrite, "/LOG:Datei :: Gibt den Status der Protokolldatei aus (überschreibt das vorhandene Protokoll).")
                .SetHelpString(radLogAppend, "/LOG+:Datei :: Gibt den Status der Protokolldatei aus (wird an das vorhandene Protokoll angefügt).")
                .SetHelpString(radUniLogAppend, "/UNILOG+:Datei :: Gibt den Status der Protokolldatei als UNICODE aus (wird an das vorhandene Protokoll angefügt).")
                .SetHelpString(radUniLogOverwrite, "/UNILOG:Datei :: Gibt den Status der Protokolldatei als UNICODE aus (überschreibt das vorhandene Protokoll).")
                .SetHelpString(chkBerichtL, "/L :: Listet nur auf. Es werden keine Kopiervorgänge ausgeführt, Zeitstempel erstellt oder Dateien gelöscht.")
                .SetHelpString(chkBerichtX, "/X :: Meldet alle zusätzlichen Dateien, nicht nur die ausgewählten Dateien.")
                .SetHelpString(chkBerichtV, "/V :: Erstellt eine ausführliche Ausgabe mit ausgelassenen Dateien.")
                .SetHelpString(chkBerichtTS, "/TS :: Schließt Zeitstempel von Quelldateien in die Ausgabe ein.")
                .SetHelpString(chkBerichtFP, "/FP :: Schließt den vollständigen Pfadnamen von Dateien in die Ausgabe ein.")
                .SetHelpString(chkLog_BYTES, "/BYTES :: Gibt Größen in Bytes aus.")
                .SetHelpString(chkBerichtNS, "/NS :: Keine Größe - Dateigrößen werden nicht protokolliert.")
                .SetHelpString(chkBerichtNC, "/NC :: Keine Klasse - Dateiklassen werden nicht protokolliert.")
                .SetHelpString(chkBerichtNFL, "/NFL :: Keine Dateiliste - Dateinamen werden nicht protokolliert.")
                .SetHelpString(chkBerichtNDL, "/NDL :: Keine Verzeichnisliste - Verzeichnisnamen werden nicht protokolliert.")
                .SetHelpString(chkBerichtNP, "/NP :: Kein Prozentsatz - der Prozentsatz kopierter Elemente wird nicht angezeigt.")
                .SetHelpString(chkBerichtETA, "/ETA :: Zeigt die ungefähre Empfangszeit der kopierten Dateien an.")
                .SetHelpString(txtBerichtOrdner, "Protokollordner (Standard: [Programmverzeichnis]\Logs). Rechtsklicken für Platzhalter.")
                .SetHelpString(txtBerichtName, "Protokolldateiname (Standard: %AuftragsID%.txt). Rechtsklicken für Platzhalter.")
                .SetHelpString(btnBerichtOrdner, "Klicken um einen Protokollordner auszuwählen.")
                .SetHelpString(chkBerichtNJH, "/NJH :: Kein Auftragsheader.")
                .SetHelpString(chkBerichtNJS, "/NJS :: Keine Auftragszusammenfassung.")
                .SetHelpString(chkBerichtTEE, "/TEE :: Gibt die Daten in das Konsolenfenster und die Protokolldatei aus.")
                .SetHelpString(chkLog_UNICODE, "/UNICODE :: Gibt den Status als UNICODE aus.")
                .SetHelpString(grpYARCGUISpezifisch, "Diese Funktionen sind in YARCGUI implementiert, nicht in Robocopy.")
                .SetHelpString(chkGBFBytesQuelle, "Am Anfang des Protokolls die Gesamten, Belegten und Freien Bytes der Quelle auswerten.")
                .SetHelpString(chkGBFBytesZiel, "Am Ende des Protokolls die Gesamten, Belegten und Freien Bytes des Ziels auswerten.")
            End With '  m_hlpJob

#Region "TTP"

            ' These tooltip texts repeat the help texts above; when one list is edited, the other
            ' must be changed as well to keep them matching.
            With m_TTP
                .SetToolTip(btnLogClear, "no logging.")
                .SetToolTip(radLogOverwrite, "/LOG:Datei :: Gibt den Status der Protokolldatei aus (überschreibt das vorhandene Protokoll).")
                .SetToolTip(radLogAppend, "/LOG+:Datei :: Gibt den Status der Protokolldatei aus (wird an das vorhandene Protokoll angefügt).")
                .SetToolTip(radUniLogAppend, "/UNILOG+:Datei :: Gibt den Status der Protokolldatei als UNICODE aus (wird an das vorhandene Protokoll angefügt).")
                .SetToolTip(radUniLogOverwrite, "/UNILOG:Datei :: Gibt den Status der Protokolldatei als UNICODE aus (überschreibt das vorhandene Protokoll).")
                .SetToolTip(chkBerichtL, "/L :: Listet nur auf. Es werden keine Kopiervorgänge ausgeführt, Zeitstempel erstellt oder Dateien gelöscht.")
                .SetToolTip(chkBerichtX, "/X :: Meldet alle zusätzlichen Dateien, nicht nur die ausgewählten Dateien.")
                .SetToolTip(chkBerichtV, "/V :: Erstellt eine ausführliche Ausgabe mit ausgelassenen Dateien.")
                .SetToolTip(chkBerichtTS, "/TS :: Schließt Zeitstempel von Quelldateien in die Ausgabe ein.")
                .SetToolTip(chkBerichtFP, "/FP :: Schließt den vollständigen Pfadnamen von Dateien in die Ausgabe ein.")
                .SetToolTip(chkLog_BYTES, "/BYTES :: Gibt Größen in Bytes aus.")
                .SetToolTip(chkBerichtNS, "/NS :: Keine Größe - Dateigrößen werden nicht protokolliert.")
                .SetToolTip(chkBerichtNC, "/NC :: Keine Klasse - Dateiklassen werden nicht protokolliert.")
                .SetToolTip(chkBerichtNFL, "/NFL :: Keine Dateiliste - Dateinamen werden nicht protokolliert.")
                .SetToolTip(chkBerichtNDL, "/NDL :: Keine Verzeichnisliste - Verzeichnisnamen werden nicht protokolliert.")
                .SetToolTip(chkBerichtNP, "/NP :: Kein Prozentsatz - der Prozentsatz kopierter Elemente wird nicht angezeigt.")
                .SetToolTip(chkBerichtETA, "/ETA :: Zeigt die ungefähre Empfangszeit der kopierten Dateien an.")
                .SetToolTip(txtBerichtOrdner, "Protokollordner (Standard: [Programmverzeichnis]\Logs). Rechtsklicken für Platzhalter.")
                .SetToolTip(txtBerichtName, "Protokolldateiname (Standard: %AuftragsID%.txt). Rechtsklicken für Platzhalter.")
                .SetToolTip(btnBerichtOrdner, "Klicken um einen Protokollordner auszuwählen.")
                .SetToolTip(chkBerichtNJH, "/NJH :: Kein Auftragsheader.")
                .SetToolTip(chkBerichtNJS, "/NJS :: Keine Auftragszusammenfassung.")
                .SetToolTip(chkBerichtTEE, "/TEE :: Gibt die Daten in das Konsolenfenster und die Protokolldatei aus.")
                .SetToolTip(chkLog_UNICODE, "/UNICODE :: Gibt den Status als UNICODE aus.")
                .SetToolTip(grpYARCGUISpezifisch, "Diese Funktionen sind in YARCGUI implementiert, nicht in Robocopy..")
                .SetToolTip(chkGBFBytesQuelle, "Am Anfang des Protokolls die Gesamten, Belegten und Freien Bytes der Quelle auswerten.")
                .SetToolTip(chkGBFBytesZiel, "Am Ende des Protokolls die Gesamten, Belegten und Freien Bytes des Ziels auswerten.")
            End With '  m_TTP

#End Region ' TTP

        Catch ex As Exception
            ' The exception is logged and not rethrown. Help texts and tooltips after the failing
            ' call stay unset.
            Mo_Logfunktionen.s_EX(ex)
            frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try

    End Sub ' s_Hilfe_Protokollierungsoptionen


    ''' <summary>Setzt Hilfetexte und Tooltips für die Auftragsoptionen.</summary>
    Private Sub s_Hilfe_Auftragsoptionen()
        Try
            With m_hlpJob
                .SetHelpString(chkJob_JOB, "/JOB:Dateiname :: Übernimmt Parameter aus der angegebenen Auftragsdatei.")
                .SetHelpString(lblJob_JOB, "Auftragsdateiname.")
                .SetHelpString(chkJob_SAVE, "/SAVE:Dateiname :: Speichert Parameter in der angegebenen Auftragsdatei.")
                .SetHelpString(lblJob_SAVE, "Auftragsdateiname.")
                .SetHelpString(chkJob_QUIT, "/QUIT :: Beendet den Vorgang nach der Verarbeitung der Befehlszeile (zum Anzeigen von Parametern).")
                .SetHelpString(chkJob_NOSD, "/NOSD :: Es ist kein Quellverzeichnis angegeben.")
                .SetHelpString(chkJob_NODD, "/NODD :: Es ist kein Zielverzeichnis angegeben.")
                .SetHelpString(chkJob_IF, "/IF :: Schließt die folgenden Dateien ein.")
                .SetHelpString(livJob_IF, "Einzuschließende Dateien.")
            End With ' m_hlpJob

#Region "TTP"

            ' Same as above: these tooltips must be kept in step with the help texts set for the
            ' same controls.
            With m_TTP
                .SetToolTip(chkJob_JOB, "/JOB:Dateiname :: Übernimmt Parameter aus der angegebenen Auftragsdatei.")
                .SetToolTip(lblJob_JOB, "Auftragsdateiname.")
                .SetToolTip(chkJob_SAVE, "/SAVE:Dateiname :: Speichert Parameter in der angegebenen Auftragsdatei.")
                .SetToolTip(lblJob_SAVE, "Auftragsdateiname.")
                .SetToolTip(chkJob_QUIT, "/QUIT :: Beendet den Vorgang nach der Verarbeitung der Befehlszeile (zum Anzeigen von Parametern).")
                .SetToolTip(chkJob_NOSD, "/NOSD :: Es ist kein Quellverzeichnis angegeben.")
                .SetToolTip(chkJob_NODD, "/NODD :: Es ist kein Zielverzeichnis angegeben.")
                .SetToolTip(chkJob_IF, "/IF :: Schließt die folgenden Dateien ein.")
                .SetToolTip(livJob_IF, "Einzuschließende Dateien.")
            End With '  m_TTP

#End Region ' TTP

        Catch ex As Exception
            ' As in s_Hilfe_Protokollierungsoptionen, the exception is logged and not rethrown,
            ' and later texts stay unset.
            Mo_Logfunktionen.s_EX(ex)
            frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try

    End Sub ' s_Hilfe_Auftragsoptionen


#End Region 'Optionen

#End Region 'Hilfe wählbarer Elemente


#Region "Erzeugung der Befehlszeile"

#Region "komplett"


    ''' <summary>Erzeugung von Parametern für die Befehlszeile aus steuerbarer Datei</summary>
    Private Sub s_ErzeugungDatei()
        ' This replaces m_SB, so calling it discards any command line being built. Each entry is
        ' quoted and followed by a space; items a.txt and my file.doc give "a.txt" "my file.doc"
        ' with a trailing space. An empty list leaves m_SB empty, and txtBefehlszeile is not
        ' touched.
        m_SB = New Text.StringBuilder

        If Me.livFile.Items.Count > 0 Then

            With m_SB

                For Each t_LVI As ListViewItem In Me.livFile.Items
                    .Append("""")
                    .Append(t_LVI.Text)
                    .Append(""" ")
                Next 't_LVI As ListViewItem

            End With '  m_SB

        End If ' Me.livFile.Items.Count > 0


    End Sub ' s_ErzeugungDatei


    ''' <summary>Erzeugung von Parametern für die Befehlszeile</summary>
    Private Sub s_Erzeugung()
        ' The box is cleared first, so an exception from a group that does not catch its own
        ' leaves it empty instead of showing the previous command line.
        txtBefehlszeile.Text = String.Empty
        ' m_SB is shared by all group methods. A new instance here discards whatever
        ' s_ErzeugungDatei or an earlier run left in it.
        m_SB = New Text.StringBuilder

        ' All groups append to the same m_SB in this order, and that order fixes the order of
        ' switches in the command line.
        s_Erzeugung_CopyOptions()
        s_Erzeugung_FileSelectionOptions()
        s_Erzeugung_Blacklist()
        s_Erzeugung_RetryOptions()
        s_Erzeugung_LoggingOptions()
        s_Erzeugung_JobOptions()

        ' Every group puts a space before each switch, and Trim removes the leading one. Example:
        ' " /MIR /R:3" becomes "/MIR /R:3".
        txtBefehlszeile.Text = m_SB.ToString.Trim

    End Sub ' s_Erzeugung

#End Region ' komplett

#Region "Optionsgruppen"

#Region "Copy Options"

    ''' <summary>Erzeugung von Parametern für die Befehlszeile aus Optionen zum Kopieren.</summary>
    Private Sub s_Erzeugung_CopyOptions()

        With m_SB
            '    1: I:T     /S      :: copy Subdirectories, but not empty ones (nicht leere Unterverzeichnisse kopieren).
            '    2: I:A     /E      :: copy subdirectories, including Empty ones (leere Unterverzeichnisse ebenfalls kopieren).
            '    3: I:A     /LEV:n  :: copy only the top n LEVels of the source directory tree.
            ' /LEV:n hat niedrigere Priorität als /S oder /E.
            If radTypMIR.Checked Then
                .Append(" /MIR")
            Else
                If radTypE.Checked Then
                    .Append(" /E")
                Else
                    If radTypS.Checked Then
                        .Append(" /S")
                    Else
                        If radTypLEVn.Checked Then
                            .Append(" /LEV:")
                            .Append(numTypLEVn.Value.ToString)
                        End If
                    End If
                End If
            End If

            '    4: n: :T     /CREATE :: CREATE directory tree and zero-length files only.
            If chkTypCREATE.Checked Then
                .Append(" /CREATE")
            End If ' chkTypCREATE.Checked = True

            '    5: n: :T     /PURGE  :: delete dest dirs/files that no longer exist in source.
            If chkTyp_PURGE.Checked Then
                .Append(" /PURGE")
            End If ' chkTyp_PURGE.Checked = True

            '    6: I:O     /COPYALL     ::                     same as /COPY:DATSOU (entspricht /COPY:DATSOU)
            '    7: I:OD    /COPY:copyflag[s]   :: what to COPY for files (welche Eigenschaften beim Kopieren von Dateien kopiert werden: (default is /COPY:DAT).
            ' (standard ist /COPY:DAT).
            ' (D)ata, (A)ttributes, (T)imestamps,
            ' (S)ecurity = NTFS ACLs, (O)wner info      , (U)audit info
            '    8: I:F     /NOCOPY      :: COPY NO (file info) (kopiert keine Dateiinformationen, 
            '9: X:    /SEC         :: copy files with SECurity (Dateien mit Sicherheitsinformation(Access-Control-List - ACL) kopieren) (same as /COPY:DATS).
            If radDatenCOPYALL.Checked Then
                .Append(" /COPYALL")
            Else
                If radDatenCOPY.Checked Then
                    ' If no flag box is checked, the switch is written as /COPY: with no letters.
                    ' The letters always come in the order D, A, T, S, O, U, whatever order they
                    ' were ticked in.
                    .Append(" /COPY:")
                    If chkDatenDFlag.Checked Then .Append("D")
                    If chkDatenAFlag.Checked Then .Append("A")
                    If chkDatenTFlag.Checked Then .Append("T")
                    If chkDatenSFlag.Checked Then .Append("S")
                    If chkDatenOFlag.Checked Then .Append("O")
                    If chkDatenUFlag.Checked Then .Append("U")
                Else
                    If radDatenNOCOPY.Checked Then
                        .Append(" /NOCOPY")
                    Else
                        If radDatenSEC.Checked Then
                            .Append(" /SEC")
                        End If
                    End If
                End If
            End If

            '   11: /DCOPY:copyflag[s] :: what to COPY for directories (default is /DCOPY:DA).
            ' (standard ist /DCOPY:DA).
            ' (D)ata, (A)ttributes, (T)imestamps
            If chkDatenDCopyT.Checked Then
                ' Only the T flag is offered. When the box is unchecked, no /DCOPY switch is
                ' written and the tool's default applies.
                .Append(" /DCOPY:T")
            End If ' chkDatenDCopyT


            '   22: X:D    /B          :: copy files in Backup mode (im Backup-Modus kopieren).
            '   24: X:D     /Z          :: copy files in restartable mode (im wiederstartbaren Modus kopieren).
            '   23: X:L     /ZB         :: copy files in restartable mode; if access denied use Backup mode
            If radModusB.Checked Then
                .Append(" /B")
            Else
                If radModusZ.Checked Then
                    .Append(" /Z")
                Else
                    If radModusZB.Checked Then
                        .Append(" /ZB")
                    End If
                End If
            End If

            '   14: S:M     /MOV        :: MOVe files (quelldateien verschieben: löschen nach dem kopieren).
            '   12: S:M     /MOVE       :: MOVE files and dirs (quelldateien verschieben: löschen nach dem kopieren).
            If radBewegenMOV.Checked Then
                .Append(" /MOV")
            Else
                If radBewegenMOVE.Checked Then
                    .Append(" /MOVE")
                End If
            End If

            '   20: S:MA    /MON:n      :: MONitor source; run again when more than n changes seen
            '   19: S:MA    /MOT:m      :: MOnitor source; run again in m minutes Time, if changed

            ' Beide können parallel ausgewählt werden.
            ' Wenn MON angegeben ist, ist /IT implizit
            If chkMonitorMON.Checked Then
                .Append(" /MON:")
                .Append(numMonitorMON.Value.ToString)
            End If
            If chkMonitorMOT.Checked Then
                .Append(" /MOT:")
                .Append(numMonitorMOT.Value.ToString)
            End If

            '  42: X    /IPG:n      :: Inter-Packet Gap (ms), to free bandwidth on slow lines
            If chkIPG.Checked Then
                .Append(" /IPG:")
                .Append(numIPG.Value.ToString)
            End If

            ' 13: X    /RH:time    :: copy only between run-hours. time format = HHMM-HHMM (24hour)
            If chkRunHoursRH.Checked Then
                ' The colons of the masked times are removed to get HHMM. Example: 08:00 and 17:30
                ' give /RH:0800-1730.
                .Append(" /RH:")
                .Append(Replace(mtbRunHoursBegin.Text, ":", String.Empty))
                .Append("-")
                .Append(Replace(mtbRunHoursEnd.Text, ":", String.Empty))
            End If

            ' 37: X    /PF          :: run /RH checks on each individual Parent Folder
            'Ist nur in Zusammenhang mit /RH: gültig.
            If chkRunHoursPF.Checked Then
                ' /PF is written whether or not /RH is checked.
                .Append(" /PF")
            End If ' chkRunHoursPF.Checked = True

            ' 15: F:    /A+:[RASHCNET] :: add the given Attributes to copied files.
            ' 16: F:    /A-:[RASHCNET] :: remove the given Attributes from copied files.
            ' R = Read only.
            ' A = Archive.
            ' S = System.
            ' H = Hidden.
            ' C = Compressed.
            ' N = Not content indexed.
            ' E = Encrypted.
            ' T = Temporary.
            Select Case True
                ' The Case matches when any add box is checked. The letters then follow in the
                ' fixed order A, C, E, H, N, R, S, T, not the RASHCNET order of the comment above.
                ' With none checked, no /A+: is written.
                Case radAttributAAdd.Checked, radAttributCAdd.Checked, _
                     radAttributEAdd.Checked, radAttributHAdd.Checked, _
                     radAttributNAdd.Checked, radAttributRAdd.Checked, _
                     radAttributSAdd.Checked, radAttributTAdd.Checked
                    .Append(" /A+:")
                    If radAttributAAdd.Checked Then .Append("A")
                    If radAttributCAdd.Checked Then .Append("C")
                    If radAttributEAdd.Checked Then .Append("E")
                    If radAttributHAdd.Checked Then .Append("H")
                    If radAttributNAdd.Checked Then .Append("N")
                    If radAttributRAdd.Checked Then .Append("R")
                    If radAttributSAdd.Checked Then .Append("S")
                    If radAttributTAdd.Checked Then .Append("T")
            End Select ' /A+:

            Select Case True
                ' The same rule applies to removal: any checked box writes /A-:, with letters in
                ' the order A, C, E, H, N, R, S, T.
                Case radAttributARem.Checked, radAttributCRem.Checked, _
                     radAttributERem.Checked, radAttributHRem.Checked, _
                     radAttributNRem.Checked, radAttributRRem.Checked, _
                     radAttributSRem.Checked, radAttributTRem.Checked
                    .Append(" /A-:")
                    If radAttributARem.Checked Then .Append("A")
                    If radAttributCRem.Checked Then .Append("C")
                    If radAttributERem.Checked Then .Append("E")
                    If radAttributHRem.Checked Then .Append("H")
                    If radAttributNRem.Checked Then .Append("N")
                    If radAttributRRem.Checked Then .Append("R")
                    If radAttributSRem.Checked Then .Append("S")
                    If radAttributTRem.Checked Then .Append("T")
            End Select ' /A-:

            ' 17: F:    /FAT        :: create destination files using 8.3 FAT file names only.
            If chkFATFAT.Checked Then
                .Append(" /FAT")
            End If ' chkFATFAT.Checked = True

            ' 36:    /256        :: turn off very long path (> 256 characters) support.
            ' /256 funktioniert richtig, wenn unter Dateiinformationen (Details) die Angabe l 256 Hex für /256 steht.
            '(Sprache auf Englisch einstellen, sonst steht das entsprechende deutsche Wort.)
            If chk256.Checked Then
                .Append(" /256")
            End If ' chk256.Checked = True

            'Kopieren
            'S:  /SECFIX     :: FIX file SECurity on all files, even skipped files
            If chkCOO_SECFIX.Checked Then
                .Append(" /SECFIX")
            End If ' chkCOO_SECFIX.Checked = True

            'S:  /TIMFIX     :: FIX file TIMes on all files, even skipped files
            If chkCOO_TIMFIX.Checked Then
                .Append(" /TIMFIX")
            End If ' chkCOO_TIMFIX.Checked = True

            ' /EFSRAW: verschlüsselte Dateien im RAW-Modus kopieren.
            If chkCOO_EFSRAW.Checked Then
                .Append(" /EFSRAW")
            End If ' chkCOO_EFSRAW.Checked = True

            ' /SL: symbolischen Link als Link kopieren anstatt die verbundene Datei zu kopieren.
            If chkCOO_SL.Checked Then
                .Append(" /SL")
            End If ' chkCOO_SL.Checked = True

            ' 30: F:     /MT[:n]     :: do Multi-Threaded copies with n threads (default 8)
            If chkCOO_MT.Checked Then
                ' The thread count is always written explicitly, so the default named above never
                ' applies while this box is checked.
                .Append(" /MT:")
                .Append(numCOO_MT.Value.ToString)
            End If 'chkCOO_MT.Checked = True

        End With '  m_SB

    End Sub ' s_Erzeugung_CopyOptions


#End Region ' Copy Options

#Region "File Selection Options"

    ''' <summary>Erzeugung von Parametern für die Befehlszeile aus Optionen zur Auswahl von Datein.</summary>
    Private Sub s_Erzeugung_FileSelectionOptions()

        With m_SB

            '    9: X:    /A          :: copy only files with the Archive attribute set.
            '   10: X:    /M          :: copy only files with the Archive attribute and reset it
            If radAusnahmeA.Checked Then
                ' /A and /M are tested by separate If statements, so both are written when both
                ' are checked.
                .Append(" /A")
            End If
            If radAusnahmeM.Checked Then
                .Append(" /M")
            End If

            ' 18: F:    /IA:[RASHCNETO] :: Include only files with any of the given Attributes set.
            ' 19: F:    /XA:[RASHCNETO] :: eXclude files with any of the given Attributes set.
            ' R = Read only.
            ' A = Archive.
            ' S = System.
            ' H = Hidden.
            ' C = Compressed.
            ' N = Not content indexed.
            ' E = Encrypted.
            ' T = Temporary.
            ' O = Offline. 
            Select Case True
                ' Any checked include box writes /IA:, with letters in the order A, C, E, H, N, O,
                ' R, S, T. With none checked, no /IA: appears.
                Case radAusnahmeArchiveIn.Checked, radAusnahmeCompressedIn.Checked, radAusnahmeEncryptedIn.Checked, _
                                radAusnahmeHiddenIn.Checked, radAusnahmeNotcontentindexedIn.Checked, _
                                radAusnahmeOfflineIn.Checked, radAusnahmeReadonlyIn.Checked, radAusnahmeSystemIn.Checked, _
                                radAusnahmeTemporaryIn.Checked
                    .Append(" /IA:")
                    If radAusnahmeArchiveIn.Checked Then .Append("A")
                    If radAusnahmeCompressedIn.Checked Then .Append("C")
                    If radAusnahmeEncryptedIn.Checked Then .Append("E")
                    If radAusnahmeHiddenIn.Checked Then .Append("H")
                    If radAusnahmeNotcontentindexedIn.Checked Then .Append("N")
                    If radAusnahmeOfflineIn.Checked Then .Append("O")
                    If radAusnahmeReadonlyIn.Checked Then .Append("R")
                    If radAusnahmeSystemIn.Checked Then .Append("S")
                    If radAusnahmeTemporaryIn.Checked Then .Append("T")
            End Select ' /IA:

            Select Case True
                ' The same rule applies to /XA: and the exclude boxes.
                Case radAusnahmeArchiveEx.Checked, radAusnahmeCompressedEx.Checked, radAusnahmeEncryptedEx.Checked, _
                                radAusnahmeHiddenEx.Checked, radAusnahmeNotcontentindexedEx.Checked, _
                                radAusnahmeOfflineEx.Checked, radAusnahmeReadonlyEx.Checked, radAusnahmeSystemEx.Checked, _
                                radAusnahmeTemporaryEx.Checked
                    .Append(" /XA:")
                    If radAusnahmeArchiveEx.Checked Then .Append("A")
                    If radAusnahmeCompressedEx.Checked Then .Append("C")
                    If radAusnahmeEncryptedEx.Checked Then .Append("E")
                    If radAusnahmeHiddenEx.Checked Then .Append("H")
                    If radAusnahmeNotcontentindexedEx.Checked Then .Append("N")
                    If radAusnahmeOfflineEx.Checked Then .Append("O")
                    If radAusnahmeReadonlyEx.Checked Then .Append("R")
                    If radAusnahmeSystemEx.Checked Then .Append("S")
                    If radAusnahmeTemporaryEx.Checked Then .Append("T")
            End Select ' /XA:

            ' 11: X:    /IS         :: Includes Same files.
            If chkAusnahmeIS.Checked Then
                .Append(" /IS")
            End If ' chkAusnahmeIS.Checked = True

            ' 12: X:    /IT         :: Includes Tweaked files.
            If chkAusnahmeIT.Checked Then
                .Append(" /IT")
            End If ' chkAusnahmeIT.Checked = True

            ' 13: X:    /XC         :: eXclude Changed files.
            If chkAusnahmeXC.Checked Then
                .Append(" /XC")
            End If ' chkAusnahmeXC.Checked = True

            ' 14: X:    /XL         :: eXclude Lonely files.
            If chkAusnahmeXL.Checked Then
                .Append(" /XL")
            End If ' chkAusnahmeXL.Checked = True

            ' 15: X:    /XN         :: eXclude Newer files.
            If chkAusnahmeXN.Checked Then
                .Append(" /XN")
            End If ' chkAusnahmeXN.Checked = True

            ' 16: X:    /XO         :: eXclude Older files.
            If chkAusnahmeXO.Checked Then
                .Append(" /XO")
            End If ' chkAusnahmeXO.Checked = True

            ' 17: X:    /XX         :: eXclude eXtra files and dirs.
            If chkAusnahmeXX.Checked Then
                .Append(" /XX")
            End If ' chkAusnahmeXX.Checked = True

            ' 17: S:    /XJ         :: eXclude Junction points. (default: include)
            If chkFSOXJ.Checked Then
                .Append(" /XJ")
            End If ' chkFSOXJ.Checked = True

            ' 17: S:    /XJD        :: eXclude Junction points for Directories.
            If chkFSOXJD.Checked Then
                .Append(" /XJD")
            End If ' chkFSOXJD.Checked = True

            ' 17: S:    /XJF        :: eXclude Junction points for Files.
            If chkFSOXJF.Checked Then
                .Append(" /XJF")
            End If ' chkFSOXJF.Checked = True

            ' 39: X:    /FFT        :: assume FAT File Times (2-second granularity).
            If chkFSOFFT.Checked Then
                .Append(" /FFT")
            End If ' chkFSOFFT.Checked = True

            ' 40: X:    /DST        :: compensate for one-hour DST time differences.
            If chkFSODST.Checked Then
                .Append(" /DST")
            End If ' chkFSODST.Checked = True

        End With '  m_SB

    End Sub ' s_Erzeugung_FileSelectionOptions


#End Region ' File Selection Options

#Region "Blacklist"

    ''' <summary>Erzeugung von Parametern für die Befehlszeile aus Optionen zur Blacklist.</summary>
    Private Sub s_Erzeugung_Blacklist()

        Dim t_LVI As ListViewItem
        Dim t_LVI2 As ListViewItem

        With m_SB

            ' 20: X:    /MAX:n      :: MAXimum file size (see below)
            ' siehe MAX;MAXAGE;MAXLAD
            If chkAusnahmeMAX.Checked Then
                .Append(" /MAX:")
                ' Append takes the Decimal value directly; like Value.ToString elsewhere, it is
                ' formatted with the current culture.
                .Append(numBL_MAX.Value)
            End If ' chkAusnahmeMAX.Checked = True

            'Dateien älter als [UL]/MAXAGE als Tage[dflt] oder Datumswert      
            If chkAusnahmeMAXAGE.Checked Then
                .Append(" /MAXAGE:")
                .Append(numBL_MAXAGE.Value)
            End If ' chkAusnahmeMAXAGE.Checked = True
            If chkAusnahmeMAXLAD.Checked Then
                .Append(" /MAXLAD:")
                .Append(numBL_MAXLAD.Value)
            End If ' chkAusnahmeMAXLAD.Checked = True

            ' 20: X:    /MIN:n      :: MINimum file size (see below)
            ' siehe MIN;MINAGE;MINLAD
            If chkAusnahmeMIN.Checked Then
                .Append(" /MIN:")
                .Append(numBL_MIN.Value)
            End If ' chkAusnahmeMIN.Checked = True

            ' 32: D:    /MINLAD:n   :: MINimum Last Access Date (see below)
            'Dateien, die nicht /MINLAD seit Tage[dflt] oder Datumswert nicht mehr verwendet wurden 
            If chkAusnahmeMINAGE.Checked Then
                .Append(" /MINAGE:")
                .Append(numBL_MINAGE.Value)
            End If ' chkAusnahmeMINAGE.Checked = True
            If chkAusnahmeMINLAD.Checked Then
                .Append(" /MINLAD:")
                .Append(numBL_MINLAD.Value)
            End If ' chkAusnahmeMINLAD.Checked = True

            'Checke XD
            If chkAusnahmeXD.Checked = True AndAlso Me.livBL_Ordner.Items.Count > 0 Then
                ' The switch is written only when the box is checked and the list has entries, so
                ' an empty list never produces a bare /XD. Each entry follows as its own quoted
                ' argument; Temp and Old Files give /XD "Temp" "Old Files".
                .Append(" /XD")
                'Gehe alle Listeneinträge in der BlacklistOrdnerListe durch.
                For Each t_LVI In Me.livBL_Ordner.Items
                    .Append(" """)
                    .Append(t_LVI.Text)
                    .Append("""")
                Next 't_LVI As ListViewItem
            End If ' chkAusnahmeXD.Checked = True AndAlso Me.livBL_Ordner.Items.Count > 0

            'Checke XF
            If chkAusnahmeXF.Checked AndAlso Me.livBL_Dateien.Items.Count > 0 Then
                ' The same rule applies to /XF and the file list.
                .Append(" /XF")
                'Gehe alle Listeneinträge in der BlacklistDateienListe durch.
                For Each t_LVI2 In Me.livBL_Dateien.Items
                    .Append(" """)
                    .Append(t_LVI2.Text)
                    .Append("""")
                Next ' t_LVI2 As ListViewItem In Me.livBL_Dateien.Items
            End If ' chkAusnahmeXF.Checked AndAlso Me.livBL_Dateien.Items.Count > 0

        End With

    End Sub ' s_Erzeugung_Blacklist


#End Region ' Blacklist

#Region "Retry Options"

    ''' <summary>Erzeugung von Parametern für die Befehlszeile aus Optionen zur Auswahl wie oft und 
    '''  wie lange kopiert werden soll, wenn das Kopieren fehlschlägt.</summary>
    Private Sub s_Erzeugung_RetryOptions()

        With m_SB

            '    1: F:     /R:n        :: number of Retries on failed copies: default 1 million.
            If chkVersucheRn.Checked Then
                ' When this box is unchecked, no /R switch is written and the tool's own default
                ' applies.
                .Append(" /R:")
                .Append(numVersucheRn.Value.ToString)
            End If ' chkVersucheRn.Checked = True

            '    2: F:     /W:n        :: Wait time between retries: default is 30 seconds.
            If chkVersucheWn.Checked Then
                .Append(" /W:")
                .Append(numVersucheWn.Value.ToString)
            End If ' numVersucheWn.Checked = True

            '    6: G      /REG        :: Save /R:n and /W:n in the Registry as default settings.
            If chkRO_REG.Checked Then
                .Append(" /REG")
            End If ' chkRO_REG.Checked = True

            '    7: G:     /TBD        :: wait for sharenames To Be Defined (retry error 67).
            If chkRO_TBD.Checked Then
                .Append(" /TBD")
            End If ' chkRO_TBD.Checked = True

        End With

    End Sub ' s_Erzeugung_RetryOptions


#End Region ' Retry Options

#Region "Logging Options"

    ''' <summary>Erzeugung von Parametern für die Befehlszeile aus Optionen zum Loggen.</summary>
    ''' <remarks>
    ''' EX.:    /LOG:"C:\Logs\Backup%NN2.txt"
    ''' </remarks>
    Private Sub s_Erzeugung_LoggingOptions()
        Dim t_Path As String
        Dim t_FN As String
        Dim t_Ext As String
        Dim t_Laenge As Integer = -1

        Try

            With m_SB
                'Berichteinstellungen
                '83: X    /ETA         ::show Estimated Time of Arrival of copied files
                If chkBerichtETA.Checked Then .Append(" /ETA")

                '72: F    /FP          ::include Full Pathname of files in the output.
                If chkBerichtFP.Checked Then .Append(" /FP")

                '99:  /L             :: List only - don"t copy, set timestamps or delete any files.
                If chkBerichtL.Checked Then .Append(" /L")

                '  /NC             :: No Class - don"t log file classes.
                If chkBerichtNC.Checked Then .Append(" /NC")

                '  /NDL            :: No Directory List - don"t log directory names.
                If chkBerichtNDL.Checked Then .Append(" /NDL")

                '  /NFL            :: No File List - don"t log file names.
                If chkBerichtNFL.Checked Then .Append(" /NFL")

                '85: G/W  /NJH        :: No Job Header.
                If chkBerichtNJH.Checked Then .Append(" /NJH")

                '  /NJS            :: No Job Summary.
                If chkBerichtNJS.Checked Then .Append(" /NJS")

                '  /NP             :: No Progress - don"t display percentage copied.
                If chkBerichtNP.Checked Then .Append(" /NP")

                '  /NS             :: No Size - don"t log file sizes.
                If chkBerichtNS.Checked Then .Append(" /NS")

                '88: G/W  /TEE        ::output to console window, as well as the log file.
                If chkBerichtTEE.Checked Then .Append(" /TEE")

                '74: F    /TS          ::include source file Time Stamps in the output.
                If chkBerichtTS.Checked Then .Append(" /TS")

                '73: D    /V           :: produce Verbose output, showing skipped directories.
                If chkBerichtV.Checked Then .Append(" /V")

                '75: F    /X           :: report all eXtra files, not just those selected.
                If chkBerichtX.Checked Then .Append(" /X")

                '  /BYTES          :: print sizes as bytes.
                If chkLog_BYTES.Checked Then .Append(" /BYTES")

                '  /UNICODE        :: output status as UNICODE.
                If chkLog_UNICODE.Checked Then .Append(" /UNICODE")

                'Quelle und Ziel
                If chkGBFBytesQuelle.Checked Then .Append(" /GBFQ")
                ' The help text for this group marks /GBFQ, written above, and /GBFZ as functions
                ' of this program, not of Robocopy.
                If chkGBFBytesZiel.Checked Then .Append(" /GBFZ")

                'Logdatei
                Select Case True
                    ' The outer Case matches when any log option is checked. With none checked,
                    ' neither a log switch nor a path is written.
                    Case radLogAppend.Checked, radLogOverwrite.Checked, radUniLogAppend.Checked, _
                                    radUniLogOverwrite.Checked
                        ' Only one log switch is written. If several of these options were
                        ' checked, the first in the order LOG+, LOG, UNILOG+, UNILOG wins.
                        t_Laenge = .Length
                        Select Case True
                            Case radLogAppend.Checked
                                .Append(" /LOG+:""")
                            Case radLogOverwrite.Checked
                                .Append(" /LOG:""")
                            Case radUniLogAppend.Checked
                                .Append(" /UNILOG+:""")
                            Case radUniLogOverwrite.Checked
                                .Append(" /UNILOG:""")
                        End Select ' radLogOverwrite.Checked

                        t_Path = txtBerichtOrdner.Text
                        t_FN = "%AuftragsID%"
                        t_Ext = String.Empty
                        If Not String.IsNullOrEmpty(txtBerichtName.Text) Then
                            t_FN = IO.Path.GetFileNameWithoutExtension(txtBerichtName.Text)
                            t_Ext = IO.Path.GetExtension(txtBerichtName.Text)
                        End If ' Not String.IsNullOrEmpty(txtBerichtName.Text)

                        ' A name without an extension gets .txt. An empty name field therefore
                        ' yields the default name %AuftragsID%.txt in the log folder.
                        If String.IsNullOrEmpty(t_Ext) Then
                            t_Ext = ".txt"
                        End If ' String.IsNullOrEmpty(t_Ext)

                        t_FN &= t_Ext
                        ' GetFileNameWithoutExtension drops any folder typed into the name field,
                        ' so the folder always comes from txtBerichtOrdner. Example: folder
                        ' C:\Logs and name Backup give /LOG:"C:\Logs\Backup.txt"; the name Job.log
                        ' keeps its .log extension.
                        .Append(IO.Path.Combine(t_Path, t_FN))

                        ' The opening quote was appended together with the switch, so this closing
                        ' quote must follow the path. If a path method throws on characters that
                        ' are invalid in a path, the catch cuts the switch off again.
                        .Append(ChrW(34))   '"
                End Select ' radLogOverwrite.Checked

            End With ' m_SB

        Catch ex As Exception
            ' The exception is logged and not rethrown. s_Erzeugung goes on with the next group,
            ' so the switches already appended stay and the rest of this group is lost. An
            ' unfinished log switch is removed.
            If t_Laenge >= 0 Then m_SB.Length = t_Laenge
            Mo_Logfunktionen.s_EX(ex)
            frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try

    End Sub ' s_Erzeugung_LoggingOptions


#End Region 'Logging Options

#End Region ' Optionsgruppen

#End Region ' Erzeugung der Befehlszeile

End Class 'frm02RobocopyAuftragsEditor
