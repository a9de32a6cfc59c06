' Loads a stored robocopy job into the editor's controls and turns the controls back into a job
' when the user confirms. s_Init copies the simple fields, then cuts the stored option string into
' m_Argumente, which each s_Init_* method scans on its own to tick the controls it knows.
' OK_Button_Click validates, then fills a fresh KL_RCAuftrag from the controls through the shared
' StringBuilder m_SB, which s_ErzeugungDatei and s_Erzeugung fill and which s_Erzeugung_JobOptions
' appends to. Every initialisation step catches its own exceptions, logs them with s_EX and sets
' an entry on the start form, so one bad option does not stop the other groups from loading.
Imports System.Guid
Imports YARCGUI.nmsLogging

Partial Public Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

    '###################################################################
    '## Ausgabe aller Optionen, um diese in der Befehlszeile anzeigen zu lassen.
    Private Sub s_Erzeugung_JobOptions()
        ' Appends the job-group switches to m_SB, each with a leading space so the pieces join
        ' into one command line; nothing is cleared here, so the caller must reset m_SB first if
        ' it wants a fresh string.
        Dim lviItem As ListViewItem

        With Me.m_SB
            ' Plain switches are written only when their check box is ticked, in the fixed order
            ' QUIT, NOSD, NODD, JOB, SAVE, IF.
            If Me.chkJob_QUIT.Checked Then
                .Append(" /QUIT")
            End If
            If Me.chkJob_NOSD.Checked Then
                .Append(" /NOSD")
            End If
            If Me.chkJob_NODD.Checked Then
                .Append(" /NODD")
            End If
            ' /JOB needs both the tick and a non-empty label; a ticked box with an empty label
            ' writes nothing, because s_Init_JobOptions clears the label and only refills it from
            ' a stored JOB: value.
            If Me.chkJob_JOB.Checked AndAlso
               Not (String.IsNullOrEmpty(Me.lblJob_JOB.Text)) Then
                ' The job name is wrapped in double quotes, so a name with spaces stays one
                ' argument, e.g. label "daily" gives /JOB:"daily".
                .Append(" /JOB:""" & Me.lblJob_JOB.Text & """")
            End If
            If Me.chkJob_SAVE.Checked AndAlso
               Not (String.IsNullOrEmpty(Me.lblJob_SAVE.Text)) Then
                .Append(" /SAVE:""" & Me.lblJob_SAVE.Text & """")
            End If
            ' /IF is written only when there is at least one list entry, so the ticked-but-empty
            ' case does not produce a bare /IF.
            If Me.chkJob_IF.Checked AndAlso Me.livJob_IF.Items.Count > 0 Then
                .Append(" /IF")
                For Each lviItem In Me.livJob_IF.Items
                    ' Each entry becomes a separate quoted token after /IF, e.g. items a.txt and
                    ' b.txt give /IF "a.txt" "b.txt"; s_Init_JobOptions reads this exact "IF "
                    ' layout back by splitting on the quote-space-quote sequence.
                    .Append(" """ & lviItem.Text & """")
                Next lviItem
            End If
        End With
    End Sub
    '###################################################################
    '## Initialisierung aller Steuerelemente zu aktuellen Auftrag
    Private Sub s_Init()
        ' Fills every control from m_RCAuftrag and the options parsed from it; the order matters
        ' because m_Argumente must be built before any s_Init_* method reads it.
        Dim arrDateien As String()
        Dim strDatei As String

        Try
            '## Initialisierung der Auftragnummer, falls leer, als GUID bzw. UUID
            '###############################################################
            If String.IsNullOrEmpty(Me.m_RCAuftrag.AuftragsID) Then
                With Me.m_RCAuftrag
                    .AuftragsID = NewGuid.ToString
                    Me.lblAuftragsID.Text = "AuftragsID: " & .AuftragsID
                End With
            Else
                Me.lblAuftragsID.Text = "AuftragsID: " & Me.m_RCAuftrag.AuftragsID
            End If

            ' Only the three listed version codes select a radio button, and only if that button
            ' is enabled; any other code, or a disabled button, leaves the version choice as it
            ' was, which f_AngabenValidierung then rejects if nothing is checked.
            Select Case Me.m_RCAuftrag.RCVersion
                Case "XP010"
                    If Me.radRCV_XP010.Enabled Then
                        Me.radRCV_XP010.Checked = True
                    End If
                Case "XP026"
                    If Me.radRCV_XP026.Enabled Then
                        Me.radRCV_XP026.Checked = True
                    End If
                Case "XP027"
                    If Me.radRCV_XP027.Enabled Then
                        Me.radRCV_XP027.Checked = True
                    End If
            End Select

            Me.txtQuellordner.Text = Me.m_RCAuftrag.Quelle
            Me.txtZielordner.Text = Me.m_RCAuftrag.Ziel
            Me.chkZielAnlegen.Checked = Me.m_RCAuftrag.ZielAnlegen
            ' The file list is stored as quoted names separated by spaces; an empty or blank
            ' string adds no entries.
            If Me.m_RCAuftrag.Dateien.Trim <> String.Empty Then
                ' Splitting on quote-space-quote leaves the outer quotes on the first and last
                ' pieces, e.g. "a.txt" "b c.txt" gives "a.txt and b c.txt", which the Trim of
                ' quote characters on the next line strips, so names with spaces stay whole.
                arrDateien = Split(Me.m_RCAuftrag.Dateien.Trim, """ """)
                For Each strDatei In arrDateien
                    Me.livFile.Items.Add(strDatei.Trim(""""c))
                Next strDatei
            End If
            ' m_Argumente becomes an empty array for an empty option string, so every s_Init_*
            ' loop then runs zero times and all option controls keep their designer defaults.
            If String.IsNullOrEmpty(Me.pp_RCAuftrag.Optionen) Then
                '## Die Optionen sind leer.
                Me.m_Argumente = {}
            Else
                '## Die Optionen haben einen Inhalt und werden zu Argumenten zerlegt.
                Me.m_Argumente = Split(Me.m_RCAuftrag.Optionen.Trim.Substring(1), " /")
            End If
            '###############################################################
            '## Initialisierung
            Call Me.s_Init_CopyOptions()                    '## Kopieroptionen
            ' Each group method walks the full m_Argumente array again and ignores names it does
            ' not know, so the order of these calls only changes which group's handler reports a
            ' failure first.
            Call Me.s_Init_FileSelectionOptions()           '## Dateiauswahloptionen
            Call Me.s_Init_Blacklist()                      '## Schwarze Liste
            Call Me.s_Init_RetryOptions()                   '## Fehleroptionen
            Call Me.s_Init_LoggingOptions()                 '## Protokollierung
            ' Job options are read last of the groups; this method also clears the JOB and SAVE
            ' labels before parsing.
            Call Me.s_Init_JobOptions()                     '## Jobs
            '## Darstellen der entsprechenden Version
            Call Me.s_Versionsfunktionen()
            '## Anzeige der Bemerkung
            Me.txtBemerkung.Text = Me.m_RCAuftrag.Bemerkung
            '## Anzeige der Blacklist - Dateien
            Call Me.s_BL_Dateien_Enabled()
            '## Anzeige der Blacklist - Ordner
            Call Me.s_BL_Ordner_Enabled()
        Catch ex As Exception
            ' Any error in the general fields or in the split is logged and recorded on the start
            ' form, and the group methods below it are skipped for this load.
            Call s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub
    '###################################################################
    '## Initialisierung der Kopieroptionen
    Private Sub s_Init_CopyOptions()
        ' Ticks the copy, data, mode, move, monitor, run-hours, attribute and other copy controls
        ' for each recognised argument; Select Case True runs only the first case whose test is
        ' true.
        Dim strOption As String
        Dim strModDCOPY As String
        Dim strModATTR_EX As String
        Dim strModATTR_RE As String

        Try
            With Me
                ' An option repeated in the list is simply applied again; for value options the
                ' last occurrence sets the control.
                For Each strOption In Me.m_Argumente
                    Select Case True
                        Case strOption.Equals("CREATE")
                            .chkTypCREATE.Checked = True
                        Case strOption.Equals("E")
                            .radTypE.Checked = True
                        ' The text after "LEV:" is converted with CDec; a non-numeric or
                        ' out-of-range value for the NumericUpDown throws, and the Catch below
                        ' then ends the scan for this group.
                        Case strOption.StartsWith("LEV:")
                            .radTypLEVn.Checked = True
                            .numTypLEVn.Value = CDec(strOption.Substring(4))
                        Case strOption.Equals("MIR")
                            .radTypMIR.Checked = True
                        Case strOption.Equals("PURGE")
                            .chkTyp_PURGE.Checked = True
                        Case strOption.Equals("S")
                            .radTypS.Checked = True

                        Case strOption.Equals("COPYALL")
                            .radDatenCOPYALL.Checked = True
                        Case strOption.Equals("NOCOPY")
                            .radDatenNOCOPY.Checked = True
                        Case strOption.Equals("SEC")
                            .radDatenSEC.Checked = True
                        ' "COPYALL" is matched by Equals above, and "DCOPY:T" does not start with
                        ' "COPY:", so only a real /COPY: flag string reaches here.
                        Case strOption.StartsWith("COPY:")
                            .radDatenCOPY.Checked = True
                            strModDCOPY = strOption.Substring(5)
                            ' Each flag letter ticks its own check box, e.g. "COPY:DAT" ticks D, A
                            ' and T; the comparison is case-sensitive, so only upper-case letters
                            ' count and unknown letters are ignored.
                            For Each cDCOPY As Char In strModDCOPY.ToCharArray
                                Select Case cDCOPY
                                    Case "A"c
                                        .chkDatenAFlag.Checked = True
                                    Case "D"c
                                        .chkDatenDFlag.Checked = True
                                    Case "O"c
                                        .chkDatenOFlag.Checked = True
                                    Case "S"c
                                        .chkDatenSFlag.Checked = True
                                    Case "T"c
                                        .chkDatenTFlag.Checked = True
                                    Case "U"c
                                        .chkDatenUFlag.Checked = True
                                End Select
                            Next cDCOPY
                        ' Only the exact form DCOPY:T is recognised; any other DCOPY value falls
                        ' through all cases and is dropped.
                        Case strOption.Equals("DCOPY:T")
                            .chkDatenDCopyT.Checked = True

                        Case strOption.Equals("B")
                            .radModusB.Checked = True
                        Case strOption.Equals("Z")
                            .radModusZ.Checked = True
                        Case strOption.Equals("ZB")
                            .radModusZB.Checked = True

                        Case strOption.Equals("MOV")
                            .radBewegenMOV.Checked = True
                        Case strOption.Equals("MOVE")
                            .radBewegenMOVE.Checked = True
                        ' MON: and MOT: carry a number after the four-character prefix, converted
                        ' with CDec the same way as LEV:.
                        Case strOption.StartsWith("MON:")
                            .chkMonitorMON.Checked = True
                            .numMonitorMON.Value = CDec(strOption.Substring(4))
                        Case strOption.StartsWith("MOT:")
                            .chkMonitorMOT.Checked = True
                            .numMonitorMOT.Value = CDec(strOption.Substring(4))

                        Case strOption.StartsWith("IPG:")
                            .chkIPG.Checked = True
                            .numIPG.Value = CDec(strOption.Substring(4))

                        Case strOption.StartsWith("RH:")
                            .chkRunHoursRH.Checked = True
                            ' The run-hours value is read by fixed positions in the form
                            ' RH:hhmm-hhmm, e.g. "RH:0800-1700" gives 0800 from index 3 and 1700
                            ' from index 8; a shorter string makes Substring throw.
                            .mtbRunHoursBegin.Text = strOption.Substring(3, 4)
                            .mtbRunHoursEnd.Text = strOption.Substring(8, 4)
                        Case strOption.Equals("PF")
                            .chkRunHoursPF.Checked = True

                            '## Attribute hinzufügen /A+:[rasghctnpe]
                        Case strOption.StartsWith("A+:")
                            ' Setting an attribute to add also selects the COPY data mode,
                            ' whatever data radio was set earlier in the list.
                            .radDatenCOPY.Checked = True
                            strModATTR_EX = strOption.Substring(3)
                            ' Each upper-case letter checks the matching add button; these are
                            ' radio buttons, so within one container group only one stays checked
                            ' when several letters are given.
                            For Each cATTR_ADD As Char In strModATTR_EX.ToCharArray
                                Select Case cATTR_ADD
                                    Case "A"c
                                        .radAttributAAdd.Checked = True
                                    Case "C"c
                                        .radAttributCAdd.Checked = True
                                    Case "E"c
                                        .radAttributEAdd.Checked = True
                                    Case "H"c
                                        .radAttributHAdd.Checked = True
                                    Case "N"c
                                        .radAttributNAdd.Checked = True
                                    Case "R"c
                                        .radAttributRAdd.Checked = True
                                    Case "S"c
                                        .radAttributSAdd.Checked = True
                                    Case "T"c
                                        .radAttributTAdd.Checked = True
                                End Select
                            Next cATTR_ADD
                            '## Attribute entfernen /A-:[rasghctnpe]
                        Case strOption.StartsWith("A-:")
                            ' Attribute removal likewise selects the COPY data mode before reading
                            ' its letters.
                            .radDatenCOPY.Checked = True
                            strModATTR_RE = strOption.Substring(3)
                            ' Same letter scan as for A+:, mapped to the remove buttons.
                            For Each cATTR_REM As Char In strModATTR_RE.ToCharArray
                                Select Case cATTR_REM
                                    Case "A"c
                                        .radAttributARem.Checked = True
                                    Case "C"c
                                        .radAttributCRem.Checked = True
                                    Case "E"c
                                        .radAttributERem.Checked = True
                                    Case "H"c
                                        .radAttributHRem.Checked = True
                                    Case "N"c
                                        .radAttributNRem.Checked = True
                                    Case "R"c
                                        .radAttributRRem.Checked = True
                                    Case "S"c
                                        .radAttributSRem.Checked = True
                                    Case "T"c
                                        .radAttributTRem.Checked = True
                                End Select
                            Next cATTR_REM

                        Case strOption.Equals("FAT")
                            .chkFATFAT.Checked = True
                        ' The argument is the literal text 256, compared exactly.
                        Case strOption.Equals("256")
                            .chk256.Checked = True

                        Case strOption.Equals("SECFIX")
                            .chkCOO_SECFIX.Checked = True
                        Case strOption.Equals("TIMFIX")
                            .chkCOO_TIMFIX.Checked = True
                        Case strOption.Equals("EFSRAW")
                            .chkCOO_EFSRAW.Checked = True
                        Case strOption.Equals("SL")
                            .chkCOO_SL.Checked = True
                        ' The thread count after "MT:" goes through CDec into the NumericUpDown; a
                        ' bare "MT" without a colon matches no case.
                        Case strOption.StartsWith("MT:")
                            .chkCOO_MT.Checked = True
                            .numCOO_MT.Value = CDec(strOption.Substring(3))
                    End Select
                Next strOption
            End With
        Catch ex As Exception
            Call s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub
    '###################################################################
    '## Initialisierung der Dateiauswahl-Optionen
    Private Sub s_Init_FileSelectionOptions()
        ' Sets the file-selection controls: archive-bit mode, attribute include and exclude sets,
        ' the X* exclusion boxes and file-system options.
        Dim strOption As String
        Dim strXRAttr_IN As String
        Dim strXRAttr_EX As String

        Try
            For Each strOption In Me.m_Argumente
                Select Case True
                    ' "A" and "M" must match exactly, so longer names starting with these letters
                    ' fall to their own cases.
                    Case strOption.Equals("A")
                        Me.radAusnahmeA.Checked = True
                    Case strOption.Equals("M")
                        Me.radAusnahmeM.Checked = True
                        '## Anzugebene Attribute [rasghcteo]
                    Case strOption.StartsWith("IA:")
                        ' Letters after "IA:" each select an include-attribute radio button;
                        ' comparison is case-sensitive and other letters are ignored.
                        strXRAttr_IN = strOption.Substring(3)
                        For Each cAttr As Char In strXRAttr_IN.ToCharArray
                            Select Case cAttr
                                Case "A"c
                                    Me.radAusnahmeArchiveIn.Checked = True
                                Case "C"c
                                    Me.radAusnahmeCompressedIn.Checked = True
                                Case "E"c
                                    Me.radAusnahmeEncryptedIn.Checked = True
                                Case "H"c
                                    Me.radAusnahmeHiddenIn.Checked = True
                                Case "N"c
                                    Me.radAusnahmeNotcontentindexedIn.Checked = True
                                Case "O"c
                                    Me.radAusnahmeOfflineIn.Checked = True
                                Case "R"c
                                    Me.radAusnahmeReadonlyIn.Checked = True
                                Case "S"c
                                    Me.radAusnahmeSystemIn.Checked = True
                                Case "T"c
                                    Me.radAusnahmeTemporaryIn.Checked = True
                            End Select
                        Next cAttr
                        '## Auszuschließende Attribute [rasghcteo]
                    Case strOption.StartsWith("XA:")
                        ' Letters after "XA:" select the matching exclude-attribute buttons by the
                        ' same rule.
                        strXRAttr_EX = strOption.Substring(3)
                        For Each cAttr As Char In strXRAttr_EX.ToCharArray
                            Select Case cAttr
                                Case "A"c
                                    Me.radAusnahmeArchiveEx.Checked = True
                                Case "C"c
                                    Me.radAusnahmeCompressedEx.Checked = True
                                Case "E"c
                                    Me.radAusnahmeEncryptedEx.Checked = True
                                Case "H"c
                                    Me.radAusnahmeHiddenEx.Checked = True
                                Case "N"c
                                    Me.radAusnahmeNotcontentindexedEx.Checked = True
                                Case "O"c
                                    Me.radAusnahmeOfflineEx.Checked = True
                                Case "R"c
                                    Me.radAusnahmeReadonlyEx.Checked = True
                                Case "S"c
                                    Me.radAusnahmeSystemEx.Checked = True
                                Case "T"c
                                    Me.radAusnahmeTemporaryEx.Checked = True
                            End Select
                        Next cAttr

                    Case strOption.Equals("IS")
                        Me.chkAusnahmeIS.Checked = True
                    Case strOption.Equals("IT")
                        Me.chkAusnahmeIT.Checked = True
                        '## Alle auszuschließenden Optionen XC, XL, ... , XX
                    Case strOption.Equals("XC")
                        Me.chkAusnahmeXC.Checked = True
                    Case strOption.Equals("XL")
                        Me.chkAusnahmeXL.Checked = True
                    Case strOption.Equals("XN")
                        Me.chkAusnahmeXN.Checked = True
                    Case strOption.Equals("XO")
                        Me.chkAusnahmeXO.Checked = True
                    Case strOption.Equals("XX")
                        Me.chkAusnahmeXX.Checked = True
                        '## Dateisystemoptionen
                    Case strOption.Equals("XJ")
                        Me.chkFSOXJ.Checked = True
                    Case strOption.Equals("XJD")
                        Me.chkFSOXJD.Checked = True
                    Case strOption.Equals("XJF")
                        Me.chkFSOXJF.Checked = True
                    Case strOption.Equals("FFT")
                        Me.chkFSOFFT.Checked = True
                    Case strOption.Equals("DST")
                        Me.chkFSODST.Checked = True
                End Select
            Next strOption
        Catch ex As Exception
            Call s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub
    '###################################################################
    '## Initialisierung der schwarzen Liste
    Private Sub s_Init_Blacklist()
        ' Fills the age, access-date, size and folder/file exclusion controls from the matching
        ' arguments.
        Dim strOption As String                             '## aktuelle Option
        Dim strMINAGE, strMAXAGE As String                  '## Angabe für das Alter:  Datum oder [nnnn][m|d]
        Dim strMINLAD, strMAXLAD As String                  '## Angabe für das letzte Zugriffdatum: Datum oder [nnnn][m|d]
        Dim strMIN, strMAX As String                        '## Angabe für die Dateigröße: Bytes
        Dim arrXD() As String                               '## String-Array mit Unterverzeichnissen
        Dim strXD As String                                 '## Element aus arrXD
        Dim arrXF() As String                               '## String-Array mit auszuschließenden Dateien
        Dim strXF As String                                 '## Element aus arrXF

        Try
            With Me
                For Each strOption In Me.m_Argumente
                    Select Case True
                        '#######################################################
                        Case strOption.StartsWith("MINAGE:")
                            '## Begrenzung des Alters (Erstelldatum) der zu kopierenden Dateien nach unten auf n Tage.
                            .chkAusnahmeMINAGE.Checked = True
                            ' The seven characters "MINAGE:" are skipped and the rest is converted
                            ' with CDec; a date written there instead of a day count throws and
                            ' ends the scan for this group through the Catch.
                            strMINAGE = strOption.Substring(7)
                            .numBL_MINAGE.Value = CDec(strMINAGE)
                            '#######################################################
                        Case strOption.StartsWith("MAXAGE:")
                            '## Begrenzung des Alters (Erstelldatum) der zu kopierenden Dateien nach oben auf n Tage.
                            .chkAusnahmeMAXAGE.Checked = True
                            strMAXAGE = strOption.Substring(7)
                            .numBL_MAXAGE.Value = CDec(strMAXAGE)
                            '#######################################################
                        Case strOption.StartsWith("MINLAD:")
                            '## Begrenzung des letzten Zugriffdatums der zu kopierenden Dateien nach unten auf n Tage.
                            .chkAusnahmeMINLAD.Checked = True
                            strMINLAD = strOption.Substring(7)
                            .numBL_MINLAD.Value = CDec(strMINLAD)
                            '#######################################################
                        Case strOption.StartsWith("MAXLAD:")
                            '## Begrenzung des letzten Zugriffdatums der zu kopierenden Dateien nach oben auf n Tage.
                            .chkAusnahmeMAXLAD.Checked = True
                            strMAXLAD = strOption.Substring(7)
                            .numBL_MAXLAD.Value = CDec(strMAXLAD)
                            '#######################################################
                        Case strOption.StartsWith("MIN:")
                            '## MIN Schwarze Liste - Minimale Grössen - von Dateien
                            .chkAusnahmeMIN.Checked = True
                            ' "MIN:" is four characters, so the byte count starts at index 4;
                            ' "MINAGE:" and "MINLAD:" never reach here because they do not start
                            ' with "MIN:".
                            strMIN = strOption.Substring(4)
                            .numBL_MIN.Value = CDec(strMIN)
                            '#######################################################
                        Case strOption.StartsWith("MAX:")
                            '## MAX Schwarze Liste - Maximale Grössen - von Dateien
                            .chkAusnahmeMAX.Checked = True
                            ' Converted the same way as MIN:; a value above the NumericUpDown
                            ' Maximum throws.
                            strMAX = strOption.Substring(4)
                            .numBL_MAX.Value = CDec(strMAX)
                            '#######################################################
                        Case strOption.StartsWith("XD ")
                            '## XD Schwarze Liste - Ausschluss von Verzeichnissen
                            .chkAusnahmeXD.Checked = True
                            ' The list after "XD " is split on quote-space-quote and each piece
                            ' has its remaining quotes trimmed, giving C:\a and C:\b.
                            arrXD = Split(strOption.Substring(3).Trim, """ """)
                            For Each strXD In arrXD
                                .livBL_Ordner.Items.Add(strXD.Trim(""""c))
                            Next strXD
                            '#######################################################
                        Case strOption.StartsWith("XF ")
                            '## XF Schwarze Liste - Ausschluss von Dateien
                            .chkAusnahmeXF.Checked = True
                            ' Excluded files use the same quoted-list format and splitting as XD.
                            arrXF = Split(strOption.Substring(3).Trim, """ """)
                            For Each strXF In arrXF
                                .livBL_Dateien.Items.Add(strXF.Trim(""""c))
                            Next strXF
                    End Select
                Next strOption
            End With
        Catch ex As Exception
            Call s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub
    '###################################################################
    '## Initialisierung der Fehlerbehandlungsoptionen
    Private Sub s_Init_RetryOptions()
        ' Sets retry count, wait time and the REG and TBD boxes.
        Dim strOption As String

        Try
            For Each strOption In Me.m_Argumente
                Select Case True
                    Case strOption.StartsWith("R:")
                        Me.chkVersucheRn.Checked = True
                        ' "R:" is two characters, so "R:3" gives the value 3 after CDec.
                        Me.numVersucheRn.Value = CDec(strOption.Substring(2))
                    Case strOption.StartsWith("W:")
                        Me.chkVersucheWn.Checked = True
                        Me.numVersucheWn.Value = CDec(strOption.Substring(2))
                    ' REG and TBD are matched by StartsWith, so any argument beginning with these
                    ' letters also ticks the box.
                    Case strOption.StartsWith("REG")
                        Me.chkRO_REG.Checked = True
                    Case strOption.StartsWith("TBD")
                        Me.chkRO_TBD.Checked = True
                End Select
            Next strOption
        Catch ex As Exception
            Call s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub
    '###################################################################
    '## Initialisierung der Protokollierungsoptionen
    Private Sub s_Init_LoggingOptions()
        ' Ticks the report and log check boxes and, for a log-file option, picks the write mode
        ' and splits the path into folder and name.
        Dim strOption As String                 '## aktuelle Option
        Dim strDateiname As String

        Try
            For Each strOption In Me.m_Argumente
                Select Case True
                    Case strOption.Equals("ETA")
                        Me.chkBerichtETA.Checked = True
                    Case strOption.Equals("FP")
                        Me.chkBerichtFP.Checked = True
                    Case strOption.Equals("L")
                        Me.chkBerichtL.Checked = True
                    Case strOption.Equals("NC")
                        Me.chkBerichtNC.Checked = True
                    Case strOption.Equals("NDL")
                        Me.chkBerichtNDL.Checked = True
                    Case strOption.Equals("NFL")
                        Me.chkBerichtNFL.Checked = True
                    Case strOption.Equals("NJH")
                        Me.chkBerichtNJH.Checked = True
                    Case strOption.Equals("NJS")
                        Me.chkBerichtNJS.Checked = True
                    Case strOption.Equals("NP")
                        Me.chkBerichtNP.Checked = True
                    Case strOption.Equals("NS")
                        Me.chkBerichtNS.Checked = True
                    Case strOption.Equals("TEE")
                        Me.chkBerichtTEE.Checked = True
                    Case strOption.Equals("TS")
                        Me.chkBerichtTS.Checked = True
                    Case strOption.Equals("V")
                        Me.chkBerichtV.Checked = True
                    Case strOption.Equals("X")
                        Me.chkBerichtX.Checked = True

                    Case strOption.Equals("BYTES")
                        Me.chkLog_BYTES.Checked = True
                    Case strOption.Equals("UNICODE")
                        Me.chkLog_UNICODE.Checked = True
                    Case strOption.Equals("GBFQ")
                        Me.chkGBFBytesQuelle.Checked = True
                    Case strOption.Equals("GBFZ")
                        Me.chkGBFBytesZiel.Checked = True
                    ' All four log forms share one case; the inner Select then picks the mode from
                    ' the prefix, and UNILOG never matches the LOG tests because it does not start
                    ' with "LOG".
                    Case strOption.StartsWith("LOG:") OrElse
                         strOption.StartsWith("LOG+:") OrElse
                         strOption.StartsWith("UNILOG:") OrElse
                         strOption.StartsWith("UNILOG+:")
                        ' Reset so that the path split below always works on the value of the
                        ' current argument.
                        strDateiname = String.Empty
                        Select Case True
                            Case strOption.StartsWith("LOG:")
                                Me.radLogOverwrite.Checked = True
                                ' The prefix length decides where the path starts, e.g.
                                ' LOG+:"C:\t\r.log" drops five characters and the quotes, leaving
                                ' C:\t\r.log.
                                strDateiname = strOption.Substring(4).Trim(""""c)
                            Case strOption.StartsWith("LOG+:")
                                Me.radLogAppend.Checked = True
                                strDateiname = strOption.Substring(5).Trim(""""c)
                            Case strOption.StartsWith("UNILOG:")
                                Me.radUniLogOverwrite.Checked = True
                                strDateiname = strOption.Substring(7).Trim(""""c)
                            Case strOption.StartsWith("UNILOG+:")
                                Me.radUniLogAppend.Checked = True
                                strDateiname = strOption.Substring(8).Trim(""""c)
                        End Select
                        ' GetDirectoryName and GetFileName split the path, giving C:\t and r.log
                        ' for the example; a name without a folder leaves the folder box empty.
                        Me.txtBerichtOrdner.Text = IO.Path.GetDirectoryName(strDateiname)
                        Me.txtBerichtName.Text = IO.Path.GetFileName(strDateiname)
                End Select
            Next strOption
        Catch ex As Exception
            Call s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub
    '###################################################################
    '## Initialisierung der Jobs
    Private Sub s_Init_JobOptions()
        ' Clears the JOB and SAVE labels, then fills the job check boxes, labels and IF list from
        ' the arguments.
        Dim strOption As String
        Dim arrJ_IF() As String
        Dim strJ_IF As String

        Try
            ' Clearing first means a job without JOB: or SAVE: shows empty labels, which
            ' s_Erzeugung_JobOptions treats as not set.
            Me.lblJob_JOB.Text = String.Empty
            Me.lblJob_SAVE.Text = String.Empty
            '## Auswertung der Job Optionen
            '##################################################################
            For Each strOption In Me.m_Argumente
                Select Case True
                    Case strOption.Equals("QUIT")
                        Me.chkJob_QUIT.Checked = True
                    Case strOption.Equals("NOSD")
                        Me.chkJob_NOSD.Checked = True
                    Case strOption.Equals("NODD")
                        Me.chkJob_NODD.Checked = True
                    Case strOption.StartsWith("JOB:")
                        Me.chkJob_JOB.Checked = True
                        Me.lblJob_JOB.Text = strOption.Substring(4).Trim(""""c)
                    Case strOption.StartsWith("SAVE:")
                        Me.chkJob_SAVE.Checked = True
                        Me.lblJob_SAVE.Text = strOption.Substring(5).Trim(""""c)
                    ' "IF " with a trailing space marks the quoted list written by
                    ' s_Erzeugung_JobOptions.
                    Case strOption.StartsWith("IF ")
                        Me.chkJob_IF.Checked = True
                        ' Split on quote-space-quote, then each piece has outer quotes trimmed,
                        ' e.g. IF "a.txt" "b.txt" gives a.txt and b.txt.
                        arrJ_IF = Split(strOption.Substring(3).Trim, """ """)
                        For Each strJ_IF In arrJ_IF
                            Me.livJob_IF.Items.Add(strJ_IF.Trim(""""c))
                        Next strJ_IF
                End Select
            Next strOption
        Catch ex As Exception
            Call s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub
    '###################################################################
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '#########################################################################################
        '## Eintragungen des Benutzers werden validiert.
        If Me.f_AngabenValidierung Then
            ' A fresh job object replaces the one loaded at start, so only the fields set below
            ' carry over.
            Me.m_RCAuftrag = New KL_RCAuftrag
            With Me.m_RCAuftrag
                .Quelle = Me.txtQuellordner.Text
                .Ziel = Me.txtZielordner.Text
                .ZielAnlegen = Me.chkZielAnlegen.Checked
                ' s_ErzeugungDatei and s_Erzeugung both leave their text in the shared m_SB, so
                ' each result is read straight after its call and before the next call.
                Call Me.s_ErzeugungDatei()
                .Dateien = Me.m_SB.ToString.Trim
                Call Me.s_Erzeugung()
                .Optionen = Me.m_SB.ToString.Trim
                .Bemerkung = Me.txtBemerkung.Text
                ' f_AngabenValidierung has already ensured one version button is checked, so one
                ' of these cases always applies.
                Select Case True
                    Case Me.radRCV_XP010.Checked
                        .RCVersion = "XP010"
                    Case Me.radRCV_XP026.Checked
                        .RCVersion = "XP026"
                    Case Me.radRCV_XP027.Checked
                        .RCVersion = "XP027"
                End Select
                '## AuftragsID übernehmen
                .AuftragsID = Me.lblAuftragsID.Text.Substring(12)
            End With
            '#########################################################################################
            '## Damit in Frm_Auftragsübersicht gespeichert wird.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            ' DialogResult is set before Close so the caller sees OK.
            Me.Close()
        End If
    End Sub
    '###################################################################
    Private Sub btnBefOptErz_Click(sender As Object, e As EventArgs) Handles btnBefOptErz.Click
        '## Anzeige von SB
        Call Me.s_Erzeugung()
    End Sub
    '###################################################################
    Private Function f_AngabenValidierung() As Boolean
        ' Returns True only when a version is chosen and neither folder box is empty, checking in
        ' that order; the first failure shows its message, focuses the related control and stops.
        Dim blnRCV As Boolean
        Dim blnValidierung As Boolean

        Try
            blnValidierung = False
            '## Prüfen der Auswahl der RoboCopy Version
            blnRCV = Me.radRCV_XP010.Checked Or Me.radRCV_XP026.Checked Or Me.radRCV_XP027.Checked
            Select Case True
                Case Not blnRCV
                    MessageBox.Show("Bitte zuerst eine Robocopyversion auswählen.", "Keine Robocopyversion ausgewählt.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Me.grpRCVersion.Focus()
                ' Only an exactly empty text fails; a folder box holding spaces passes.
                Case Me.txtQuellordner.Text.Equals(String.Empty)
                    MessageBox.Show("Bitte zuerst einen Quellordner auswählen.", "Kein Quellordner ausgewählt.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Me.btnQuellOrdner.Focus()
                Case Me.txtZielordner.Text.Equals(String.Empty)
                    MessageBox.Show("Bitte zuerst einen Zielordner auswählen.", "Kein Zielordner ausgewählt.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Me.btnZielOrdner.Focus()
                Case Else
                    blnValidierung = True
            End Select
        Catch ex As Exception
            s_EX(ex)
            My.Forms.frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
            ' An exception during the checks also yields False, so the dialog stays open.
            blnValidierung = False
        End Try

        Return blnValidierung
    End Function
    '###################################################################
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        '###########################################
        Me.DialogResult = DialogResult.Cancel
        ' Closing with Cancel leaves m_RCAuftrag as it was loaded.
        Me.Close()
    End Sub
    '###################################################################
End Class
