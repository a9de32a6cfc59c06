' Attaches German explanatory texts to the Robocopy copy-option controls of the job editor form.
' Each text is registered twice: once through SetHelpString on m_hlpJob and once through
' SetToolTip on m_TTP. The method goes through the option groups in a fixed order: scope, file
' data, copy method, moving, monitoring and run hours, attributes, and system. It changes no job
' settings, only the help shown for the controls. Both helper objects and every listed control
' must exist before it runs. Any exception stops the remaining assignments and is logged rather
' than passed to the caller.
Partial Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both With blocks share one Try. A failure anywhere in the help block, such as m_hlpJob or a
    ''' control still being Nothing, therefore also skips every tooltip in the second block.
    ''' </summary>
    Private Sub s_Hilfe_Kopieroptionen()
        Try
            ' With evaluates m_hlpJob once. If it is Nothing, the first SetHelpString call raises
            ' a NullReferenceException that goes straight to the Catch, so no help text or tooltip
            ' is set at all.
            With m_hlpJob

                ' Optionen: Typ - Robocopy
                .SetHelpString(radTypDefault, "Kopiert nur die Dateien im Quellordner.")
                ' The default radio above gets no switch in its text because it stands for copying
                ' only the top-level files. /PURGE and /CREATE are checkboxes, so their texts sit
                ' beside the mutually exclusive scope radios rather than among them.
                .SetHelpString(chkTyp_PURGE, "/PURGE :: Löscht Zieldateien/-verzeichnisse, die in der Quelle nicht mehr vorhanden sind.")
                .SetHelpString(chkTypCREATE, "/CREATE :: Erstellt eine Verzeichnisstruktur und nur Dateien mit einer Länge von Null.")
                .SetHelpString(radTypE, "/E :: Kopiert Unterverzeichnisse, einschließlich leerer Unterverzeichnisse.")
                .SetHelpString(radTypLEVn, "/LEV:n :: Kopiert nur die obersten Ebenen der Quellverzeichnisstruktur.")
                ' numTypLEVn holds the n of /LEV:n. Its text only names what the number means; no
                ' range is stated or applied here.
                .SetHelpString(numTypLEVn, "Anzahl der obersten Ebenen.")
                ' The /MIR text describes it as /E combined with /PURGE, which tells the user how
                ' this radio relates to radTypE and chkTyp_PURGE.
                .SetHelpString(radTypMIR, "/MIR :: Spiegelt eine Verzeichnisstruktur (Entspricht ""/E"" mit ""/PURGE"").")
                .SetHelpString(radTypS, "/S :: Kopiert Unterverzeichnisse, jedoch keine leeren Unterverzeichnisse.")
                ' Optionen: Datei - Robocopy
                .SetHelpString(radDatenDefault, "Der Standard ist ""/COPY:DAT"".")
                ' radDatenCOPY stands for a custom flag set. The six checkboxes that follow each
                ' explain one letter of that copyflags string (A, D, O, S, T, U), the same letters
                ' the /COPYALL text later spells out as DATSOU.
                .SetHelpString(radDatenCOPY, "/COPY:copyflags :: Gibt an, welche Inhalte für Dateien kopiert werden sollen.")
                .SetHelpString(chkDatenAFlag, "Kopierflag: A=Attribute")
                .SetHelpString(chkDatenDFlag, "Kopierflag: D=Daten.")
                .SetHelpString(chkDatenOFlag, "Kopierflag: O=Besitzerinformationen.")
                .SetHelpString(chkDatenSFlag, "Kopierflag: S=Sicherheit=NTFS-ACLs.")
                .SetHelpString(chkDatenTFlag, "Kopierflag: T=Zeitstempel.")
                .SetHelpString(chkDatenUFlag, "Kopierflag: U=Überwachungsinformationen.")
                ' The preset radios are explained by their flag equivalents: /COPYALL is DATSOU,
                ' /SEC is DATS, and the default radio's text names DAT. A user comparing presets
                ' can therefore map each one onto the checkboxes above.
                .SetHelpString(radDatenCOPYALL, "/COPYALL :: Kopiert alle Dateiinformationen (entspricht ""/COPY:DATSOU"").")
                .SetHelpString(radDatenNOCOPY, "/NOCOPY :: Kopiert keine Dateiinformationen (eignet sich für die Verwendung mit ""/PURGE"").")
                .SetHelpString(radDatenSEC, "/SEC :: Kopiert Dateien mit Sicherheitsinformationen (entspricht ""/COPY:DATS"").")
                ' chkDatenDCopyT is a separate checkbox, so its directory-timestamp text is
                ' described independently of whichever file-data radio is selected.
                .SetHelpString(chkDatenDCopyT, "/DCOPY:T :: Kopiert Verzeichniszeitstempel.")
                ' Optionen: Methode - Robocopy
                .SetHelpString(radModusNormal, "Misslungene Kopieen werden vom Anfang wiederholt.")
                ' radModusNormal, set just above, stands for no mode switch. /B, /Z and /ZB then
                ' cover backup mode, restartable mode, and restartable mode that falls back to
                ' backup mode when access is denied.
                .SetHelpString(radModusB, "/B :: Kopiert Dateien im Sicherungsmodus.")
                .SetHelpString(radModusZ, "/Z :: Kopiert Dateien im Wiederaufnahmemodus.")
                .SetHelpString(radModusZB, "/ZB :: Verwendet den Wiederaufnahmemodus. Im Fall einer Zugriffsverweigerung wird der Sicherungsmodus verwendet.")
                ' Optionen: Bewegen - Robocopy
                .SetHelpString(radBewegenNichts, "Kein verschieben.")
                ' The two move texts differ only in scope: files alone for /MOV, files and
                ' directories for /MOVE. radBewegenNichts stands for using neither switch.
                .SetHelpString(radBewegenMOV, "/MOV :: Verschiebt Dateien (löscht Dateien nach dem Kopieren an der Quelle).")
                .SetHelpString(radBewegenMOVE, "/MOVE :: Verschiebt Dateien UND Verzeichnisse (löscht sie nach dem Kopieren an der Quelle).")
                ' Optionen: Überwachen + IPG + Ausführungsstunden - Robocopy
                .SetHelpString(chkMonitorMON, "/MON:m :: Überwacht die Quelle. Wird erneut ausgeführt, wenn mehr als n Änderungen gefunden werden.")
                ' Each switch checkbox in this group is followed by its numeric control, whose
                ' text gives the unit. That unit is a count of changes for /MON, minutes for /MOT
                ' and milliseconds for /IPG.
                .SetHelpString(numMonitorMON, "Anzahl der Änderungen.")
                .SetHelpString(chkMonitorMOT, "/MOT:n :: Überwacht die Quelle. Wird bei einer Änderung erneut ausgeführt in m Minuten.")
                .SetHelpString(numMonitorMOT, "Zeitraum in Minuten.")
                .SetHelpString(chkIPG, "/IPG:n :: Abstand zwischen Paketen (ms), um bei langsamen Verbindungen Bandbreite freizugeben.")
                .SetHelpString(numIPG, "Zeitraum in Millisekunden.")
                ' /RH takes a window written as hhmm-hhmm. mtbRunHoursBegin and mtbRunHoursEnd
                ' supply its two ends, and their texts describe the start and end of the period in
                ' which new copies may begin.
                .SetHelpString(chkRunHoursRH, "/RH:hhmm-hhmm :: Ausführungsstunden - Steuert, wann neue Kopiervorgänge gestartet werden können.")
                .SetHelpString(mtbRunHoursBegin, "Von diesem Zeitpunkt an können neue Kopiervorgänge gestartet werden.")
                .SetHelpString(mtbRunHoursEnd, "Bis zu diesem Zeitpunkt können neue Kopiervorgänge gestartet werden.")
                ' /PF is explained as moving the run-hours check from once per pass to once per
                ' file, so its text only makes sense together with chkRunHoursRH.
                .SetHelpString(chkRunHoursPF, "/PF :: Überprüft die Ausführungsstunden pro einzelne Datei (nicht pro Durchgang).")
                ' Optionen: Attributes - Robocopy
                .SetHelpString(btnAttributesClear, "Attribute nicht ändern.")
                ' Each attribute letter has an Add radio for /A+:x and a Rem radio for /A-:x. The
                ' letters are A archive, C compressed, E encrypted, H hidden, N not content
                ' indexed, R read-only, S system and T temporary. btnAttributesClear, set just
                ' above, is described as leaving attributes unchanged.
                .SetHelpString(radAttributAAdd, "/A+:A :: Fügt das Archivattribut allen kopierten Dateien hinzu.")
                .SetHelpString(radAttributARem, "/A-:A :: Entfernt vorhandene Archivattribute von den kopierten Dateien.")
                .SetHelpString(radAttributCAdd, "/A+:C :: Fügt das Kompressiertattribut allen kopierten Dateien hinzu.")
                .SetHelpString(radAttributCRem, "/A-:C :: Entfernt vorhandene Kompressiertattribute von den kopierten Dateien.")
                .SetHelpString(radAttributEAdd, "/A+:E :: Fügt das Verschlüsseltattribut allen kopierten Dateien hinzu.")
                .SetHelpString(radAttributERem, "/A-:E :: Entfernt vorhandene Verschlüsseltattribute von den kopierten Dateien.")
                .SetHelpString(radAttributHAdd, "/A+:H :: Fügt das Verstecktattribut allen kopierten Dateien hinzu.")
                .SetHelpString(radAttributHRem, "/A-:H :: Entfernt vorhandene Verstecktattribute von den kopierten Dateien.")
                .SetHelpString(radAttributNAdd, "/A+:N :: Fügt das Inhalt-Unindiziert-Attribut allen kopierten Dateien hinzu.")
                .SetHelpString(radAttributNRem, "/A-:N :: Entfernt vorhandene Inhalt-Unindiziert-Attribute von den kopierten Dateien.")
                .SetHelpString(radAttributRAdd, "/A+:R :: Fügt das Nur-Lesen-Attribut allen kopierten Dateien hinzu.")
                .SetHelpString(radAttributRRem, "/A-:R :: Entfernt vorhandene Nur-Lesen-Attribute von den kopierten Dateien.")
                .SetHelpString(radAttributSAdd, "/A+:S :: Fügt das Systemattribut allen kopierten Dateien hinzu.")
                .SetHelpString(radAttributSRem, "/A-:S :: Entfernt vorhandene Systemattribute von den kopierten Dateien.")
                .SetHelpString(radAttributTAdd, "/A+:T :: Fügt das Temporärattribut allen kopierten Dateien hinzu.")
                ' The Temporary pair is the last of the attribute pairs. Adding a new attribute
                ' letter needs both an Add and a Rem entry here and the same two entries in the
                ' tooltip block.
                .SetHelpString(radAttributTRem, "/A-:T :: Entfernt vorhandene Temporärattribute von den kopierten Dateien.")
                ' Optionen: System - Robocopy
                .SetHelpString(chkFATFAT, "/FAT :: Erstellt Zieldateien nur unter Verwendung von 8.3 FAT-Dateinamen.")
                .SetHelpString(chk256, "/256 :: Deaktiviert die Unterstützung für sehr lange Pfade (> 256 Zeichen).")
                .SetHelpString(chkCOO_SECFIX, "/SECFIX :: Korrigiert die Dateisicherheit in allen Dateien, auch in ausgelassenen Dateien.")
                .SetHelpString(chkCOO_TIMFIX, "/TIMFIX :: Korrigiert die Uhrzeitangaben für Dateien in allen Dateien, auch in ausgelassenen Dateien.")
                .SetHelpString(chkCOO_EFSRAW, "/EFSRAW :: Kopiert alle verschlüsselten Dateien im EFS RAW-Modus.")
                .SetHelpString(chkCOO_SL, "/SL :: Kopiert symbolische Verknüpfungen auf das Ziel.")
                ' The /MT text names /IPG and /EFSRAW as incompatible. This method only assigns
                ' text, though; it does not disable chkIPG or chkCOO_EFSRAW when chkCOO_MT is
                ' ticked.
                .SetHelpString(chkCOO_MT, "/MT :: Multithreadkopien mit n Threads erstellen. Die Option ist nicht mit ""/IPG"" und ""/EFSRAW"" kompatibel. Die Ausgabe kann mit ""/LOG"" umgeleitet werden, um eine bessere Leistung zu erzielen.")
                ' The range of 1 to 128 and the default of 8 appear only in the help text. No
                ' minimum, maximum or value is set on numCOO_MT here.
                .SetHelpString(numCOO_MT, "Muss zwischen 1 und 128 (jeweils einschließlich) liegen (Standardwert: 8).")
            End With

            ' The tooltip block lists the same controls in the same order as the help block, with
            ' matching wording for nearly every entry. Adding, renaming or rewording an option
            ' control therefore means editing both blocks, or the hover text and the help text
            ' will describe it differently.
            With m_TTP

                ' Optionen: Typ - Robocopy
                .SetToolTip(radTypDefault, "Kopiert nur die Dateien im Quellordner.")
                .SetToolTip(chkTyp_PURGE, "/PURGE :: Löscht Zieldateien/-verzeichnisse, die in der Quelle nicht mehr vorhanden sind.")
                .SetToolTip(chkTypCREATE, "/CREATE :: Erstellt eine Verzeichnisstruktur und nur Dateien mit einer Länge von Null.")
                .SetToolTip(radTypE, "/E :: Kopiert Unterverzeichnisse, einschließlich leerer Unterverzeichnisse.")
                .SetToolTip(radTypLEVn, "/LEV:n :: Kopiert nur die obersten Ebenen der Quellverzeichnisstruktur.")
                ' As with the help text, the tooltip for numTypLEVn explains only what the number
                ' means and gives no allowed range.
                .SetToolTip(numTypLEVn, "Anzahl der obersten Ebenen.")
                .SetToolTip(radTypMIR, "/MIR :: Spiegelt eine Verzeichnisstruktur (Entspricht ""/E"" mit ""/PURGE"").")
                .SetToolTip(radTypS, "/S :: Kopiert Unterverzeichnisse, jedoch keine leeren Unterverzeichnisse.")
                ' Optionen: Datei - Robocopy
                .SetToolTip(radDatenDefault, "Der Standard ist ""/COPY:DAT"".")
                .SetToolTip(radDatenCOPY, "/COPY:copyflags :: Gibt an, welche Inhalte für Dateien kopiert werden sollen.")
                .SetToolTip(chkDatenAFlag, "Kopierflag: A=Attribute")
                .SetToolTip(chkDatenDFlag, "Kopierflag: D=Daten.")
                .SetToolTip(chkDatenOFlag, "Kopierflag: O=Besitzerinformationen.")
                .SetToolTip(chkDatenSFlag, "Kopierflag: S=Sicherheit=NTFS-ACLs.")
                .SetToolTip(chkDatenTFlag, "Kopierflag: T=Zeitstempel.")
                .SetToolTip(chkDatenUFlag, "Kopierflag: U=Überwachungsinformationen.")
                .SetToolTip(radDatenCOPYALL, "/COPYALL :: Kopiert alle Dateiinformationen (entspricht ""/COPY:DATSOU"").")
                .SetToolTip(radDatenNOCOPY, "/NOCOPY :: Kopiert keine Dateiinformationen (eignet sich für die Verwendung mit ""/PURGE"").")
                .SetToolTip(radDatenSEC, "/SEC :: Kopiert Dateien mit Sicherheitsinformationen (entspricht ""/COPY:DATS"").")
                .SetToolTip(chkDatenDCopyT, "/DCOPY:T :: Kopiert Verzeichniszeitstempel.")
                ' Optionen: Methode - Robocopy
                .SetToolTip(radModusNormal, "Misslungene Kopieen werden vom Anfang wiederholt.")
                .SetToolTip(radModusB, "/B :: Kopiert Dateien im Sicherungsmodus.")
                .SetToolTip(radModusZ, "/Z :: Kopiert Dateien im Wiederaufnahmemodus.")
                .SetToolTip(radModusZB, "/ZB :: Verwendet den Wiederaufnahmemodus. Im Fall einer Zugriffsverweigerung wird der Sicherungsmodus verwendet.")
                ' Optionen: Bewegen - Robocopy
                .SetToolTip(radBewegenNichts, "Kein verschieben.")
                .SetToolTip(radBewegenMOV, "/MOV :: Verschiebt Dateien (löscht Dateien nach dem Kopieren an der Quelle).")
                .SetToolTip(radBewegenMOVE, "/MOVE :: Verschiebt Dateien UND Verzeichnisse (löscht sie nach dem Kopieren an der Quelle).")
                ' Optionen: Überwachen + IPG + Ausführungsstunden - Robocopy
                .SetToolTip(chkMonitorMON, "/MON:n :: Überwacht die Quelle. Wird erneut ausgeführt, wenn mehr als n Änderungen gefunden werden.")
                .SetToolTip(numMonitorMON, "Anzahl der Änderungen.")
                ' The /MON and /MOT tooltips are the places that name the change count and the
                ' minute interval. Keep their letters in step with the numeric-control texts that
                ' follow them.
                .SetToolTip(chkMonitorMOT, "/MOT:m :: Überwacht die Quelle. Wird bei einer Änderung erneut ausgeführt in m Minuten.")
                .SetToolTip(numMonitorMOT, "Zeitraum in Minuten.")
                .SetToolTip(chkIPG, "/IPG:n :: Abstand zwischen Paketen (ms), um bei langsamen Verbindungen Bandbreite freizugeben.")
                .SetToolTip(numIPG, "Zeitraum in Millisekunden.")
                .SetToolTip(chkRunHoursRH, "/RH:hhmm-hhmm :: Ausführungsstunden - Steuert, wann neue Kopiervorgänge gestartet werden können.")
                .SetToolTip(mtbRunHoursBegin, "Von diesem Zeitpunkt an können neue Kopiervorgänge gestartet werden.")
                .SetToolTip(mtbRunHoursEnd, "Bis zu diesem Zeitpunkt können neue Kopiervorgänge gestartet werden.")
                .SetToolTip(chkRunHoursPF, "/PF :: Überprüft die Ausführungsstunden pro einzelne Datei (nicht pro Durchgang).")
                ' Optionen: Attributes - Robocopy
                .SetToolTip(btnAttributesClear, "Attribute nicht ändern.")
                ' Each attribute tooltip repeats its Add or Rem help text word for word, so a
                ' hover shows the full switch, such as /A+:A, together with its effect.
                .SetToolTip(radAttributAAdd, "/A+:A :: Fügt das Archivattribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributARem, "/A-:A :: Entfernt vorhandene Archivattribute von den kopierten Dateien.")
                .SetToolTip(radAttributCAdd, "/A+:C :: Fügt das Kompressiertattribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributCRem, "/A-:C :: Entfernt vorhandene Kompressiertattribute von den kopierten Dateien.")
                .SetToolTip(radAttributEAdd, "/A+:E :: Fügt das Verschlüsseltattribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributERem, "/A-:E :: Entfernt vorhandene Verschlüsseltattribute von den kopierten Dateien.")
                .SetToolTip(radAttributHAdd, "/A+:H :: Fügt das Verstecktattribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributHRem, "/A-:H :: Entfernt vorhandene Verstecktattribute von den kopierten Dateien.")
                .SetToolTip(radAttributNAdd, "/A+:N :: Fügt das Inhalt-Unindiziert-Attribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributNRem, "/A-:N :: Entfernt vorhandene Inhalt-Unindiziert-Attribute von den kopierten Dateien.")
                .SetToolTip(radAttributRAdd, "/A+:R :: Fügt das Nur-Lesen-Attribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributRRem, "/A-:R :: Entfernt vorhandene Nur-Lesen-Attribute von den kopierten Dateien.")
                .SetToolTip(radAttributSAdd, "/A+:S :: Fügt das Systemattribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributSRem, "/A-:S :: Entfernt vorhandene Systemattribute von den kopierten Dateien.")
                .SetToolTip(radAttributTAdd, "/A+:T :: Fügt das Temporärattribut allen kopierten Dateien hinzu.")
                .SetToolTip(radAttributTRem, "/A-:T :: Entfernt vorhandene Temporärattribute von den kopierten Dateien.")
                ' Optionen: System - Robocopy
                .SetToolTip(chkFATFAT, "/FAT :: Erstellt Zieldateien nur unter Verwendung von 8.3 FAT-Dateinamen.")
                .SetToolTip(chk256, "/256 :: Deaktiviert die Unterstützung für sehr lange Pfade (> 256 Zeichen).")
                .SetToolTip(chkCOO_SECFIX, "/SECFIX :: Korrigiert die Dateisicherheit in allen Dateien, auch in ausgelassenen Dateien.")
                .SetToolTip(chkCOO_TIMFIX, "/TIMFIX :: Korrigiert die Uhrzeitangaben für Dateien in allen Dateien, auch in ausgelassenen Dateien.")
                .SetToolTip(chkCOO_EFSRAW, "/EFSRAW :: Kopiert alle verschlüsselten Dateien im EFS RAW-Modus.")
                .SetToolTip(chkCOO_SL, "/SL :: Kopiert symbolische Verknüpfungen auf das Ziel.")
                ' This tooltip is far longer than the others because it carries the /MT
                ' incompatibility notes and the /LOG hint, so it is also the widest text the user
                ' sees when hovering over chkCOO_MT.
                .SetToolTip(chkCOO_MT, "/MT :: Multithreadkopien mit n Threads erstellen. Die Option ist nicht mit ""/IPG"" und ""/EFSRAW"" kompatibel. Die Ausgabe kann mit ""/LOG"" umgeleitet werden, um eine bessere Leistung zu erzielen.")
                ' This is the last assignment. If every earlier call succeeds, every control named
                ' in both blocks ends up with a help text and a tooltip.
                .SetToolTip(numCOO_MT, "Muss zwischen 1 und 128 (jeweils einschließlich) liegen (Standardwert: 8).")
            End With

        Catch ex As Exception
            ' The exception is logged through s_EX and then swallowed. The caller carries on with
            ' whatever texts were assigned before the failure, and the controls after it get none.
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            ' The fixed value 2 is assigned to the entry of frm00Startformular.ppLogZeilen at
            ' index ppFehlerzeilen, not added to it. Repeated failures in this method therefore
            ' leave that entry at 2 rather than accumulating.
            frm00Startformular.ppLogZeilen(nmsLogging.Mo_Logfunktionen.ppFehlerzeilen) = 2
        End Try
    End Sub ' s_Hilfe_Kopieroptionen

End Class
