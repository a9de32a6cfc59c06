' Handles the events of the Robocopy job editor form. Folder and file pickers fill the source,
' target and log fields and the file, blacklist and job lists, and small helpers keep related
' options consistent. Source and target paths go through s_QuellordnerAnpassen or
' s_ZielordnerAnpassen both after a folder dialog and when their text box loses focus. Those
' helpers offer to drop trailing backslashes and to rewrite a bare drive such as "D:" to "D:\.".
' Choosing a Robocopy version radio runs s_Versionsfunktionen, which clears and disables options
' that version lacks and lists each change in one message box.
Imports System.IO
Imports System.Text

Imports YARCGUI.nmsGlobales.Globales
Imports YARCGUI.nmsLogging.Mo_Logfunktionen
Imports YARCGUI.nmsZeitangaben_zu_Strings

Partial Public Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a folder dialog for the source folder. It starts at the current text if that folder
    ''' exists, otherwise at the desktop. On OK it writes the choice back and runs
    ''' s_QuellordnerAnpassen, so a picked drive root gets the same prompt as a typed one.
    ''' </summary>
    Private Sub btnQuellOrdner_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnQuellOrdner.Click
        '*Verzeichnis* Quellordner *Öffnen*

        Try
            '-- Vorbereiten 
            Dim lstrStartordnerText As String = Me.txtQuellordner.Text
            ' Dots are trimmed before backslashes so that a "\." suffix added by
            ' s_QuellordnerAnpassen is fully removed. "D:\." becomes "D:\" and then "D:". Only the
            ' end is trimmed, so the leading backslashes of a share such as "\\Server\Freigabe" stay.
            lstrStartordnerText = lstrStartordnerText.TrimEnd("."c)
            lstrStartordnerText = lstrStartordnerText.TrimEnd("\"c)

            '-- Dialog konfigurieren 
            Using lfbdSucheStart As New FolderBrowserDialog
                With lfbdSucheStart

                    ' An empty text, or one naming a missing folder, fails Directory.Exists, so
                    ' the dialog falls back to the desktop.
                    If Directory.Exists(lstrStartordnerText) Then
                        .SelectedPath = lstrStartordnerText
                    Else
                        .SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    End If

                    '-- Dialog anzeigen
                    If lfbdSucheStart.ShowDialog = DialogResult.OK Then
                        '-- Ergebnis übernehmen 
                        Me.txtQuellordner.Text = lfbdSucheStart.SelectedPath
                        ' The adjust step runs here directly because setting Text does not raise
                        ' Leave, so otherwise the prompt would wait until focus passes through the
                        ' box.
                        Call s_QuellordnerAnpassen()
                    End If
                End With
            End Using
        Catch ex As Exception
            ' Besides calling s_EX, the click handlers copy ppFehlerzeilen to the start form's
            ' ppLogZeilen; the two adjust helpers below only call s_EX.
            s_EX(ex)
            frm00Startformular.ppLogZeilen = ppFehlerzeilen
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same check when focus leaves the box, so typed paths are covered too; a text
    ''' already in the rewritten form causes no change and no prompt.
    ''' </summary>
    Private Sub txtQuellordner_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtQuellordner.Leave
        Call s_QuellordnerAnpassen()
    End Sub

    ''' <summary>
    ''' Builds the form Robocopy expects and asks before replacing the text. Examples: "C:\Daten\"
    ''' becomes "C:\Daten"; "D:\" becomes "D:" and then "D:\."; "D:\." and "C:\Daten" stay as they
    ''' are. Empty text matches neither test, so nothing is asked. The text changes only on Yes; on
    ''' No it stays as typed and the prompt returns on the next Leave.
    ''' </summary>
    Private Sub s_QuellordnerAnpassen()
        Try
            Dim lstrQuelle As String = Me.txtQuellordner.Text
            Dim lstrRobocopyQuelle As String = lstrQuelle

            If lstrRobocopyQuelle.EndsWith("\") Then
                ' TrimEnd removes every trailing backslash, so "E:\\\" also reduces to "E:", while
                ' a share such as "\\Server\Freigabe\" keeps its leading backslashes.
                lstrRobocopyQuelle = lstrRobocopyQuelle.TrimEnd("\"c)
            End If
            ' This test runs after the trim, so "D:\" reaches it as "D:" and is extended; the
            ' result ends in neither a backslash nor a colon.
            If lstrRobocopyQuelle.EndsWith(":") Then
                lstrRobocopyQuelle &= "\."
            End If

            ' The prompt appears only when the rewrite differs from the input, which keeps the
            ' Leave handler quiet for paths already in shape.
            If Not lstrQuelle = lstrRobocopyQuelle Then

                Dim strMsgBoxMessage As String = "Als Quellordner wurde" & vbCrLf &
                                                 """" & lstrQuelle & """" & vbCrLf &
                                                 "angegeben. Soll diese Angabe robocopygerecht zu" & vbCrLf &
                                                 """" & lstrRobocopyQuelle & """" & vbCrLf &
                                                 "angepasst werden?"
                Dim strMsgBoxTitel As String = "Quellordnerangabe robocopygerecht anpassen?"
                Dim btnMsgBox As MessageBoxButtons = MessageBoxButtons.YesNo
                Dim icoMsgBox As MessageBoxIcon = MessageBoxIcon.Question
                Dim MsgBoxStandardschaltfläche As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1

                ' Yes is the default button. Writing the text does not start the check again, and
                ' a second run would find nothing to change.
                If MessageBox.Show(strMsgBoxMessage, strMsgBoxTitel, btnMsgBox, icoMsgBox, MsgBoxStandardschaltfläche) = DialogResult.Yes Then
                    Me.txtQuellordner.Text = lstrRobocopyQuelle
                End If
            End If
        Catch ex As Exception
            s_EX(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Target counterpart of btnQuellOrdner_Click, with the same start folder rule and desktop
    ''' fallback; on OK the choice goes through s_ZielordnerAnpassen.
    ''' </summary>
    Private Sub btnZielOrdner_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnZielOrdner.Click
        '*Verzeichnis* Zielordner *Öffnen*

        Try
            '-- Vorbereiten 
            Dim lstrStartordnerText As String = Me.txtZielordner.Text
            ' Dots first, then backslashes, so a "\." suffix from s_ZielordnerAnpassen is removed
            ' before the existence check. Only the end is trimmed, so a share keeps its "\\".
            lstrStartordnerText = lstrStartordnerText.TrimEnd("."c)
            lstrStartordnerText = lstrStartordnerText.TrimEnd("\"c)

            '-- Dialog konfigurieren 
            Using lfbdSucheStart As New FolderBrowserDialog
                With lfbdSucheStart

                    If Directory.Exists(lstrStartordnerText) Then
                        .SelectedPath = lstrStartordnerText
                    Else
                        .SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    End If

                    '-- Dialog anzeigen
                    If lfbdSucheStart.ShowDialog = DialogResult.OK Then
                        '-- Ergebnis übernehmen 
                        Me.txtZielordner.Text = lfbdSucheStart.SelectedPath
                        Call s_ZielordnerAnpassen()
                    End If
                End With
            End Using
        Catch ex As Exception
            s_EX(ex)
            frm00Startformular.ppLogZeilen = ppFehlerzeilen
        End Try

    End Sub

    Private Sub txtZielordner_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtZielordner.Leave
        Call s_ZielordnerAnpassen()
    End Sub

    ''' <summary>
    ''' Applies the rules of s_QuellordnerAnpassen to the target box: trailing backslashes are
    ''' dropped, a bare drive such as "F:" becomes "F:\.", and the Yes/No prompt appears only when
    ''' the result differs.
    ''' </summary>
    Private Sub s_ZielordnerAnpassen()
        Try
            Dim lstrZiel As String = Me.txtZielordner.Text
            Dim lstrRobocopyZiel As String = lstrZiel

            If lstrRobocopyZiel.EndsWith("\") Then
                lstrRobocopyZiel = lstrRobocopyZiel.TrimEnd("\"c)
            End If
            If lstrRobocopyZiel.EndsWith(":") Then
                lstrRobocopyZiel &= "\."
            End If

            If Not lstrZiel = lstrRobocopyZiel Then
                Dim strMsgBoxMessage As String = "Als Zielordner wurde" & vbCrLf &
                                                 """" & lstrZiel & """" & vbCrLf &
                                                 "angegeben. Soll diese Angabe robocopygerecht zu" & vbCrLf &
                                                 """" & lstrRobocopyZiel & """" & vbCrLf &
                                                 "angepasst werden?"
                Dim strMsgBoxTitel As String = "Zielordnerangabe robocopygerecht anpassen?"
                Dim btnMsgBox As MessageBoxButtons = MessageBoxButtons.YesNo
                Dim icoMsgBox As MessageBoxIcon = MessageBoxIcon.Question
                Dim MsgBoxStandardschaltfläche As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1

                If MessageBox.Show(strMsgBoxMessage, strMsgBoxTitel, btnMsgBox, icoMsgBox, MsgBoxStandardschaltfläche) = DialogResult.Yes Then
                    Me.txtZielordner.Text = lstrRobocopyZiel
                End If
            End If
        Catch ex As Exception
            s_EX(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the log folder. Unlike the source and target pickers, it starts at Ordner_Logs when
    ''' that exists and ignores the current text, and no rewrite prompt follows.
    ''' </summary>
    Private Sub btnBerichtOrdner_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBerichtOrdner.Click
        '*Verzeichnis* Protokollierungsordner *Öffnen*

        Try
            '-- Dialog konfigurieren 
            Using lfbdSucheStart As New FolderBrowserDialog
                With lfbdSucheStart

                    If Directory.Exists(Ordner_Logs) Then
                        .SelectedPath = Ordner_Logs
                    Else
                        .SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    End If

                    '-- Dialog anzeigen
                    If lfbdSucheStart.ShowDialog = DialogResult.OK Then
                        '-- Ergebnis übernehmen 
                        Me.txtBerichtOrdner.Text = lfbdSucheStart.SelectedPath
                    End If
                End With
            End Using
        Catch ex As Exception
            s_EX(ex)
            frm00Startformular.ppLogZeilen = ppFehlerzeilen
        End Try

    End Sub

    ''' <summary>
    ''' Adds files to the copy list. Only the name part from Path.GetFileName is stored, so files
    ''' picked in other folders land as bare names. Duplicates are not filtered, and new entries are
    ''' appended to existing ones.
    ''' </summary>
    Private Sub btnFileAnlegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFileAnlegen.Click
        '*Datei* zur Kopie *Anlegen*

        Using objOFD_Datei As New OpenFileDialog
            With objOFD_Datei
                ' The start folder is set only if the source text names an existing folder;
                ' otherwise the dialog uses its own default.
                If Directory.Exists(Me.txtQuellordner.Text) Then
                    .InitialDirectory = Me.txtQuellordner.Text
                End If
                .Multiselect = True

                .Filter = "alle Dateien|*.*"
                .FilterIndex = 1

                If .ShowDialog = DialogResult.OK AndAlso
                   .FileNames.Length > 0 Then

                    Dim lstrDateiname As String

                    For Each lstrDateiname In .FileNames
                        livFile.Items.Add(Path.GetFileName(lstrDateiname))
                    Next
                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Removes all selected entries; with nothing selected the loop does nothing.
    ''' </summary>
    Private Sub btnFileLoeschen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFileLoeschen.Click
        '*Datei* aus Liste *Löschen*
        Dim litDatei As ListViewItem
        For Each litDatei In Me.livFile.SelectedItems
            litDatei.Remove()
        Next
    End Sub

    ''' <summary>
    ''' Edits or adds a file name with the single-line editor. With a selection, the first selected
    ''' entry prefills the editor. After OK the user picks Yes to overwrite that entry, No to add
    ''' the result as a new one, or Cancel to change nothing. Without a selection pp_Dateiname is
    ''' not set, and OK simply adds the result. Closing the editor other than with OK changes
    ''' nothing.
    ''' </summary>
    Private Sub btnFileEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFileEdit.Click
        '*Datei* ändern

        Using frmEditor As New frm02EinzeilenEditor
            If Me.livFile.SelectedItems.Count > 0 Then
                frmEditor.pp_Dateiname = Me.livFile.SelectedItems(0).Text
            End If

            If frmEditor.ShowDialog = DialogResult.OK Then
                ' The selection is tested again after the editor closes because it decides between
                ' the overwrite question and a plain add.
                If Me.livFile.SelectedItems.Count > 0 Then
                    Select Case MessageBox.Show("Ursprünglichen Dateinamen überschreiben?",
                                                "Bitte auswählen",
                                                MessageBoxButtons.YesNoCancel,
                                                MessageBoxIcon.Question)

                        Case DialogResult.Yes
                            Me.livFile.SelectedItems(0).Text = frmEditor.pp_Dateiname

                        Case DialogResult.No
                            Me.livFile.Items.Add(frmEditor.pp_Dateiname)

                        Case Else
                            Return

                    End Select
                Else
                    Me.livFile.Items.Add(frmEditor.pp_Dateiname)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Unchecks the add and remove radios for the A, H, N, R, S and T attributes. The C and E pairs
    ''' in grpAttCompressed and grpAttEncrypted are not touched here.
    ''' </summary>
    Private Sub btnAttributesClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAttributesClear.Click
        '-- alle verbleibenden *Attribut*Felder leeren
        radAttributAAdd.Checked = False
        radAttributARem.Checked = False
        radAttributHAdd.Checked = False
        radAttributHRem.Checked = False
        radAttributNAdd.Checked = False
        radAttributNRem.Checked = False
        radAttributRAdd.Checked = False
        radAttributRRem.Checked = False
        radAttributSAdd.Checked = False
        radAttributSRem.Checked = False
        radAttributTAdd.Checked = False
        radAttributTRem.Checked = False
    End Sub

    ''' <summary>
    ''' Unchecks the include and exclude radios for nine attributes plus the A and M radios, leaving
    ''' no attribute filter chosen in those groups.
    ''' </summary>
    Private Sub btnFileSelectionByAttributeClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFileSelectionByAttributeClear.Click
        '*Alle* *Leeren* - alle *Ausnahmefelder* durch Attributwerte leeren
        radAusnahmeA.Checked = False
        radAusnahmeArchiveEx.Checked = False
        radAusnahmeArchiveIn.Checked = False
        radAusnahmeCompressedEx.Checked = False
        radAusnahmeCompressedIn.Checked = False
        radAusnahmeEncryptedEx.Checked = False
        radAusnahmeEncryptedIn.Checked = False
        radAusnahmeHiddenEx.Checked = False
        radAusnahmeHiddenIn.Checked = False
        radAusnahmeM.Checked = False
        radAusnahmeNotcontentindexedEx.Checked = False
        radAusnahmeNotcontentindexedIn.Checked = False
        radAusnahmeOfflineEx.Checked = False
        radAusnahmeOfflineIn.Checked = False
        radAusnahmeReadonlyEx.Checked = False
        radAusnahmeReadonlyIn.Checked = False
        radAusnahmeSystemEx.Checked = False
        radAusnahmeSystemIn.Checked = False
        radAusnahmeTemporaryEx.Checked = False
        radAusnahmeTemporaryIn.Checked = False
    End Sub

    ''' <summary>
    ''' Resets logging by turning off the four log mode radios and emptying both the folder and the
    ''' file name. A later click on a log radio refills them through s_LogVoreinstellungen.
    ''' </summary>
    Private Sub btnLogClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogClear.Click
        '*Alle* *Leeren* - alle LogfeldGruppen leeren
        radLogAppend.Checked = False
        radLogOverwrite.Checked = False

        radUniLogAppend.Checked = False
        radUniLogOverwrite.Checked = False

        Me.txtBerichtOrdner.Text = String.Empty
        Me.txtBerichtName.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Fills defaults when any of the four log radios is clicked: an empty folder box gets
    ''' Ordner_Logs, and an empty name box gets the literal "%AuftragsID%.txt". Fields that already
    ''' hold text are kept, so user entries survive switching modes. Because this reacts to Click,
    ''' setting Checked in code, as s_Versionsfunktionen does, fills no defaults.
    ''' </summary>
    Private Sub s_LogVoreinstellungen(ByVal sender As Object, ByVal e As EventArgs) _
        Handles radLogAppend.Click,
                radLogOverwrite.Click,
                radUniLogOverwrite.Click,
                radUniLogAppend.Click
        '*Protokollierung* *Voreinstellungen*

        If Me.txtBerichtOrdner.Text.Equals(String.Empty) Then
            Me.txtBerichtOrdner.Text = Ordner_Logs
        End If

        If String.IsNullOrEmpty(Me.txtBerichtName.Text) Then
            Me.txtBerichtName.Text = "%AuftragsID%.txt"
        End If
    End Sub

    ''' <summary>
    ''' Lets the user choose an existing file in Ordner_Jobs and shows its full path in lblJob_JOB;
    ''' the file is not read here.
    ''' </summary>
    Private Sub btnJob_JOB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnJob_JOB.Click
        '*Datei* öffnen

        Using objOFD_Datei As New OpenFileDialog
            With objOFD_Datei
                .InitialDirectory = Ordner_Jobs
                .Multiselect = False
                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True

                .Filter = "alle Dateien|*.*"
                .FilterIndex = 1

                If .ShowDialog = DialogResult.OK AndAlso
                   .FileName.Length > 0 Then

                    Me.lblJob_JOB.Text = .FileName

                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Chooses a save path in Ordner_Jobs and only shows it in lblJob_SAVE; nothing is written
    ''' here.
    ''' </summary>
    Private Sub btnJob_SAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnJob_SAVE.Click
        '*Datei* speichern

        Using objSFD_Datei As New SaveFileDialog
            With objSFD_Datei
                .InitialDirectory = Ordner_Jobs
                .CheckPathExists = True
                .ValidateNames = True
                .AddExtension = True
                ' The default extension carries today's date from f_JJMMTT followed by ".txt".
                ' With AddExtension on, it is used when the typed name has no extension.
                .DefaultExt = "." & Mo_Zeitangaben.f_JJMMTT(Now) & ".txt"

                .Filter = "alle Dateien|*.*"
                .FilterIndex = 1

                If .ShowDialog = DialogResult.OK AndAlso
                    .FileName.Length > 0 Then

                    Me.lblJob_SAVE.Text = .FileName

                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Adds job files to livJob_IF. Unlike the copy file list, this keeps full paths and starts in
    ''' Ordner_Jobs; duplicates are not filtered.
    ''' </summary>
    Private Sub btnJob_IF_add_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnJob_IF_add.Click
        '*Dateien* zur Kopie *Anlegen*

        Using objOFD_Datei As New OpenFileDialog
            With objOFD_Datei
                .InitialDirectory = Ordner_Jobs
                .Multiselect = True

                .Filter = "alle Dateien|*.*"
                .FilterIndex = 1

                If .ShowDialog = DialogResult.OK AndAlso
                   .FileNames.Length > 0 Then

                    Dim lstrDateiname As String

                    For Each lstrDateiname In .FileNames
                        Me.livJob_IF.Items.Add(lstrDateiname)
                    Next
                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Removes every selected entry from livJob_IF.
    ''' </summary>
    Private Sub btnJob_IF_Del_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnJob_IF_Del.Click
        '*Datei* aus Liste *Löschen*
        Dim litDatei As ListViewItem
        For Each litDatei In Me.livJob_IF.SelectedItems
            litDatei.Remove()
        Next
    End Sub

    ''' <summary>
    ''' All three version radios share one handler. s_Versionsfunktionen reads their Checked state
    ''' itself, so the sender is not needed.
    ''' </summary>
    Private Sub radRCV_XPxxx_Click(ByVal sender As Object, ByVal e As EventArgs) Handles radRCV_XP010.Click,
                                                                                         radRCV_XP026.Click,
                                                                                         radRCV_XP027.Click
        s_Versionsfunktionen()
    End Sub

    ''' <summary>
    ''' Matches the option controls to the chosen Robocopy version. XP010 clears and disables the
    ''' newer options. XP026 re-enables most of them but still clears and disables /EFSRAW, /SL and
    ''' /MT, and XP027 enables all of them. Each cleared option adds a line to lsbMeldung and sets
    ''' blnGeändert. Re-enabling never restores a check an earlier version cleared. Example: with
    ''' /MT and /UNILOG set, XP010 unchecks /MT, disables the thread count and checks /LOG, and the
    ''' box shows two lines.
    ''' </summary>
    Private Sub s_Versionsfunktionen()
        'RobocopyVersions

        Dim blnGeändert As Boolean = False
        Dim lsbMeldung As New StringBuilder

        '-- XP010 Anpassungen
        If radRCV_XP010.Checked Then

            '-- /SECFIX
            If chkCOO_SECFIX.Checked Then
                chkCOO_SECFIX.Checked = False
                lsbMeldung.AppendLine("Kopieroption /SECFIX deaktiviert!")
                blnGeändert = True
            End If
            ' Each option is first unchecked, if set, and then disabled, so the user cannot turn
            ' it back on while XP010 is selected.
            chkCOO_SECFIX.Enabled = False

            '-- /TIMFIX
            If chkCOO_TIMFIX.Checked Then
                chkCOO_TIMFIX.Checked = False
                lsbMeldung.AppendLine("Kopieroption /TIMFIX deaktiviert!")
                blnGeändert = True
            End If
            chkCOO_TIMFIX.Enabled = False

            '-- /DCOPY:T
            If chkDatenDCopyT.Checked Then
                chkDatenDCopyT.Checked = False
                lsbMeldung.AppendLine("Kopieroption /DCOPY:T deaktiviert!")
                blnGeändert = True
            End If
            chkDatenDCopyT.Enabled = False

            '-- /A+:C
            If radAttributCAdd.Checked Then
                radAttributCAdd.Checked = False
                lsbMeldung.AppendLine("Kopieroption /A+:C deaktiviert!")
                blnGeändert = True
            End If
            '-- /A-:C
            If radAttributCRem.Checked Then
                radAttributCRem.Checked = False
                lsbMeldung.AppendLine("Kopieroption /A-:C deaktiviert!")
                blnGeändert = True
            End If
            ' The C attribute is a radio pair, so both radios are cleared and then their whole
            ' group is disabled; the E pair below follows the same pattern.
            grpAttCompressed.Enabled = False

            '-- /A+:E
            If radAttributEAdd.Checked Then
                radAttributEAdd.Checked = False
                lsbMeldung.AppendLine("Kopieroption /A+:E deaktiviert!")
                blnGeändert = True
            End If
            '-- /A-:E
            If radAttributERem.Checked Then
                radAttributERem.Checked = False
                lsbMeldung.AppendLine("Kopieroption /A-:E deaktiviert!")
                blnGeändert = True
            End If
            grpAttEncrypted.Enabled = False

            '-- /EFSRAW
            If chkCOO_EFSRAW.Checked Then
                chkCOO_EFSRAW.Checked = False
                lsbMeldung.AppendLine("Kopieroption /EFSRAW deaktiviert!")
                blnGeändert = True
            End If
            chkCOO_EFSRAW.Enabled = False

            '-- /SL
            If chkCOO_SL.Checked Then
                chkCOO_SL.Checked = False
                lsbMeldung.AppendLine("Kopieroption /SL deaktiviert!")
                blnGeändert = True
            End If
            chkCOO_SL.Enabled = False

            '-- /MT
            If chkCOO_MT.Checked Then
                chkCOO_MT.Checked = False
                lsbMeldung.AppendLine("Kopieroption /MT deaktiviert!")
                blnGeändert = True
            End If
            chkCOO_MT.Enabled = False

            ' The thread count field is disabled together with /MT; its value is left unchanged.
            numCOO_MT.Enabled = False

            '-- /DST
            If chkFSODST.Checked Then
                chkFSODST.Checked = False
                lsbMeldung.AppendLine("Dateiauswahloption /DST deaktiviert!")
                blnGeändert = True
            End If
            chkFSODST.Enabled = False

            '-- /XJD
            If chkFSOXJD.Checked Then
                chkFSOXJD.Checked = False
                lsbMeldung.AppendLine("Dateiauswahloption /XJD deaktiviert!")
                blnGeändert = True
            End If
            chkFSOXJD.Enabled = False

            '-- /XJF
            If chkFSOXJF.Checked Then
                chkFSOXJF.Checked = False
                lsbMeldung.AppendLine("Dateiauswahloption /XJF deaktiviert!")
                blnGeändert = True
            End If
            chkFSOXJF.Enabled = False

            '-- /UNILOG+
            If radUniLogAppend.Checked Then
                ' Instead of dropping logging, this checks the matching plain /LOG+ radio, so
                ' logging stays on in append mode; the Unicode radio is then disabled.
                radLogAppend.Checked = True
                lsbMeldung.AppendLine("Protokollierungsoption /UNILOG+ geändert zu /LOG+!")
                blnGeändert = True
            End If
            radUniLogAppend.Enabled = False

            '-- /UNILOG
            If radUniLogOverwrite.Checked Then
                radLogOverwrite.Checked = True
                lsbMeldung.AppendLine("Protokollierungsoption /UNILOG geändert zu /LOG!")
                blnGeändert = True
            End If
            radUniLogOverwrite.Enabled = False

            '-- /BYTES
            If chkLog_BYTES.Checked Then
                chkLog_BYTES.Checked = False
                lsbMeldung.AppendLine("Protokollierungsoption /BYTES deaktiviert!")
                blnGeändert = True
            End If
            chkLog_BYTES.Enabled = False

            '-- /UNICODE
            If chkLog_UNICODE.Checked Then
                chkLog_UNICODE.Checked = False
                lsbMeldung.AppendLine("Protokollierungsoption /UNICODE deaktiviert!")
                blnGeändert = True
            End If
            chkLog_UNICODE.Enabled = False

            '-- MessageBox zusammenstellen und anzeigen
            If blnGeändert Then
                ' The box appears only if at least one option was actually changed; disabling
                ' options that were already off stays silent.
                MessageBox.Show(lsbMeldung.ToString, "XP010 Restriktionen angewendet", 'Titel
                                MessageBoxButtons.OK, 'Which buttons do you want the message box to have?
                                MessageBoxIcon.Exclamation, 'Which icon do you want to appear on the message box?
                                MessageBoxDefaultButton.Button1) 'Which button is the default?
            End If

        End If

        '-- XP026 Anpassungen
        If radRCV_XP026.Checked Then

            '-- /SECFIX
            chkCOO_SECFIX.Enabled = True

            '-- /TIMFIX
            chkCOO_TIMFIX.Enabled = True

            '-- /DCOPY:T
            chkDatenDCopyT.Enabled = True

            '-- /A+:C /A-:C
            grpAttCompressed.Enabled = True

            '-- /A+:E /A-:E
            grpAttEncrypted.Enabled = True

            '-- /EFSRAW
            If chkCOO_EFSRAW.Checked Then
                ' Under XP026, /EFSRAW, /SL and /MT remain unavailable. They are cleared and
                ' disabled exactly as for XP010, while the options above are re-enabled.
                chkCOO_EFSRAW.Checked = False
                lsbMeldung.AppendLine("Kopieroption /EFSRAW deaktiviert!")
                blnGeändert = True
            End If
            chkCOO_EFSRAW.Enabled = False

            '-- /SL
            If chkCOO_SL.Checked Then
                chkCOO_SL.Checked = False
                lsbMeldung.AppendLine("Kopieroption /SL deaktiviert!")
                blnGeändert = True
            End If
            chkCOO_SL.Enabled = False

            '-- /MT
            If chkCOO_MT.Checked Then
                chkCOO_MT.Checked = False
                lsbMeldung.AppendLine("Kopieroption /MT deaktiviert!")
                blnGeändert = True
            End If
            chkCOO_MT.Enabled = False

            numCOO_MT.Enabled = False

            '-- /DST
            chkFSODST.Enabled = True

            '-- /XJD
            chkFSOXJD.Enabled = True

            '-- /XJF
            chkFSOXJF.Enabled = True

            '-- /UNILOG+
            radUniLogAppend.Enabled = True

            '-- /UNILOG
            radUniLogOverwrite.Enabled = True

            '-- /BYTES
            chkLog_BYTES.Enabled = True

            '-- /UNICODE
            chkLog_UNICODE.Enabled = True

            '-- MessageBox zusammenstellen und anzeigen
            If blnGeändert Then
                MessageBox.Show(lsbMeldung.ToString, "XP026 Restriktionen angewendet", 'Titel
                                MessageBoxButtons.OK, 'Which buttons do you want the message box to have?
                                MessageBoxIcon.Exclamation, 'Which icon do you want to appear on the message box?
                                MessageBoxDefaultButton.Button1) 'Which button is the default?
            End If

        End If

        '-- XP027 Anpassungen
        If radRCV_XP027.Checked Then

            '-- /SECFIX
            chkCOO_SECFIX.Enabled = True

            '-- /TIMFIX
            chkCOO_TIMFIX.Enabled = True

            '-- /DCOPY:T
            chkDatenDCopyT.Enabled = True

            '-- /A+:C /A-:C
            grpAttCompressed.Enabled = True

            '-- /A+:E /A-:E
            grpAttEncrypted.Enabled = True

            '-- /EFSRAW
            chkCOO_EFSRAW.Enabled = True

            '-- /SL
            chkCOO_SL.Enabled = True

            '-- /MT
            chkCOO_MT.Enabled = True

            ' The thread count field is enabled whether or not /MT is checked.
            numCOO_MT.Enabled = True

            '-- /DST
            chkFSODST.Enabled = True

            '-- /XJD
            chkFSOXJD.Enabled = True

            '-- /XJF
            chkFSOXJF.Enabled = True

            '-- /UNILOG+
            radUniLogAppend.Enabled = True

            '-- /UNILOG
            radUniLogOverwrite.Enabled = True

            '-- /BYTES
            chkLog_BYTES.Enabled = True

            '-- /UNICODE
            chkLog_UNICODE.Enabled = True

            '-- MessageBox zusammenstellen und anzeigen
            If blnGeändert Then
                ' Nothing in the XP027 block sets blnGeändert, so this box appears only if an
                ' earlier block in the same call set it.
                MessageBox.Show(lsbMeldung.ToString, "XP027 Restriktionen angewendet", 'Titel
                                MessageBoxButtons.OK, 'Which buttons do you want the message box to have?
                                MessageBoxIcon.Exclamation, 'Which icon do you want to appear on the message box?
                                MessageBoxDefaultButton.Button1) 'Which button is the default?
            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds one folder to the folder blacklist as a full path. The dialog starts at the source
    ''' folder when that exists; there is no desktop fallback here, so otherwise it opens at its own
    ''' default.
    ''' </summary>
    Private Sub btnBL_Ordner_anlegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBL_Ordner_anlegen.Click
        '*Ordner* zur Blacklist *Anlegen*

        Using objFBD_Ordner As New FolderBrowserDialog
            With objFBD_Ordner

                If Directory.Exists(Me.txtQuellordner.Text) Then
                    .SelectedPath = Me.txtQuellordner.Text
                End If

                ' The length test ignores an OK without a chosen folder.
                If .ShowDialog = DialogResult.OK AndAlso
                    .SelectedPath.Length > 0 Then

                    Me.livBL_Ordner.Items.Add(.SelectedPath)
                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Uses the same overwrite, add or cancel flow as btnFileEdit_Click on the folder blacklist,
    ''' with a caption marking it as a folder entry. Edited text is taken as typed, with no
    ''' existence check.
    ''' </summary>
    Private Sub btnBL_Ordner_bearbeiten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBL_Ordner_bearbeiten.Click
        '*Ordner* zur Blacklist *Aendern*

        Using frmEditor As New frm02EinzeilenEditor
            frmEditor.Text = " Auszulassender Ordner"

            If Me.livBL_Ordner.SelectedItems.Count > 0 Then
                frmEditor.pp_Dateiname = Me.livBL_Ordner.SelectedItems(0).Text
            End If

            If frmEditor.ShowDialog = DialogResult.OK Then
                If Me.livBL_Ordner.SelectedItems.Count > 0 Then
                    Select Case MessageBox.Show("Ursprünglichen Ordnernamen überschreiben?",
                                                "Bitte auswählen",
                                                MessageBoxButtons.YesNoCancel,
                                                MessageBoxIcon.Question)

                        Case DialogResult.Yes
                            Me.livBL_Ordner.SelectedItems(0).Text = frmEditor.pp_Dateiname

                        Case DialogResult.No
                            Me.livBL_Ordner.Items.Add(frmEditor.pp_Dateiname)

                        Case Else
                            Return

                    End Select
                Else
                    Me.livBL_Ordner.Items.Add(frmEditor.pp_Dateiname)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Removes every selected folder from the blacklist.
    ''' </summary>
    Private Sub btnBL_Ordner_loeschen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBL_Ordner_loeschen.Click
        '*Ordner* aus Blacklist *Löschen*
        Dim litOrdner As ListViewItem
        For Each litOrdner In Me.livBL_Ordner.SelectedItems
            litOrdner.Remove()
        Next
    End Sub

    ''' <summary>
    ''' Adds files to the file blacklist by name only, like the copy file list. The folder part is
    ''' dropped, so entries picked in different folders cannot be told apart.
    ''' </summary>
    Private Sub btnBL_Dateien_anlegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBL_Dateien_anlegen.Click
        '*Dateien* Rausnehmen

        Using objOFD_Datei As New OpenFileDialog
            With objOFD_Datei

                If Directory.Exists(Me.txtQuellordner.Text) Then
                    .InitialDirectory = Me.txtQuellordner.Text
                End If
                .Multiselect = True

                .Filter = "alle Dateien|*.*"
                .FilterIndex = 1

                If .ShowDialog = DialogResult.OK AndAlso
                   .FileNames.Length > 0 Then

                    Dim lstrDateiname As String

                    For Each lstrDateiname In .FileNames
                        Me.livBL_Dateien.Items.Add(Path.GetFileName(lstrDateiname))
                    Next
                End If
            End With
        End Using

    End Sub

    ''' <summary>
    ''' Uses the same edit flow as the folder blacklist editor, applied to livBL_Dateien with a file
    ''' caption.
    ''' </summary>
    Private Sub btnBL_Dateien_bearbeiten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBL_Dateien_bearbeiten.Click
        '*Datei* zur Blacklist *Aendern*

        Using frmEditor As New frm02EinzeilenEditor
            frmEditor.Text = " Auszulassende Datei"

            If Me.livBL_Dateien.SelectedItems.Count > 0 Then
                frmEditor.pp_Dateiname = Me.livBL_Dateien.SelectedItems(0).Text
            End If

            If frmEditor.ShowDialog = DialogResult.OK Then
                If Me.livBL_Dateien.SelectedItems.Count > 0 Then
                    Select Case MessageBox.Show("Ursprünglichen Dateinamen überschreiben?",
                                                "Bitte auswählen",
                                                MessageBoxButtons.YesNoCancel,
                                                MessageBoxIcon.Question)

                        Case DialogResult.Yes
                            Me.livBL_Dateien.SelectedItems(0).Text = frmEditor.pp_Dateiname

                        Case DialogResult.No
                            Me.livBL_Dateien.Items.Add(frmEditor.pp_Dateiname)

                        Case Else
                            Return

                    End Select
                Else
                    Me.livBL_Dateien.Items.Add(frmEditor.pp_Dateiname)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Removes every selected file from the file blacklist.
    ''' </summary>
    Private Sub btnBL_Dateien_loeschen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBL_Dateien_loeschen.Click
        '*Dateien* aus Blacklist *Löschen*
        Dim litDatei As ListViewItem
        For Each litDatei In Me.livBL_Dateien.SelectedItems
            litDatei.Remove()
        Next
    End Sub

    ''' <summary>
    ''' Clicking /MIR clears /PURGE, which keeps the two from being set together through these
    ''' handlers.
    ''' </summary>
    Private Sub radTypMIR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles radTypMIR.Click
        '/MIR beinhaltet /PURGE
        Me.chkTyp_PURGE.Checked = False
    End Sub

    ''' <summary>
    ''' Click fires after the check box has toggled, so with /MIR active a new tick is undone at
    ''' once and the notice is shown. Any click while /MIR is on ends with /PURGE unchecked and the
    ''' notice shown, including a click that was unchecking it.
    ''' </summary>
    Private Sub chkTyp_PURGE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkTyp_PURGE.Click
        '/MIR beinhaltet /PURGE
        If radTypMIR.Checked Then
            chkTyp_PURGE.Checked = False
            MessageBox.Show("""/MIR"" beinhaltet bereits ""/PURGE"".",
                            """/MIR"" ist aktiv.",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Asterisk)
        End If
    End Sub

    ''' <summary>
    ''' /PF is usable only together with /RH. Checking /RH enables /PF and shows a notice about
    ''' continuous operation. Unchecking /RH clears and disables /PF, so /PF cannot remain set
    ''' alone. As a Click handler, this does not run when Checked is set in code.
    ''' </summary>
    Private Sub chkRunHoursRH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkRunHoursRH.Click
        If chkRunHoursRH.Checked Then
            Me.chkRunHoursPF.Enabled = True

            MessageBox.Show("Durch /RH geht Robocopy in Dauerbetrieb." & System.Environment.NewLine &
                            "Empfehlung: Auftrag als Skript speichern und ausführen.",
                            "Bitte beachten:",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Asterisk)
        Else
            Me.chkRunHoursPF.Checked = False
            Me.chkRunHoursPF.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the continuous-operation notice whenever /MON becomes checked. Because this reacts to
    ''' CheckedChanged, the notice also appears when Checked is set in code, not only on a user
    ''' click; unchecking shows nothing.
    ''' </summary>
    Private Sub chkMonitorMON_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMonitorMON.CheckedChanged
        If chkMonitorMON.Checked Then
            MessageBox.Show("Durch /MON geht Robocopy in Dauerbetrieb." & System.Environment.NewLine &
                            "Empfehlung: Auftrag als Skript speichern und ausführen.",
                            "Bitte beachten:",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Asterisk)

        End If
    End Sub

    ''' <summary>
    ''' Shows the same notice for /MOT, with the same CheckedChanged behaviour as the /MON handler.
    ''' </summary>
    Private Sub chkMonitorMOT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMonitorMOT.CheckedChanged
        If chkMonitorMOT.Checked Then
            MessageBox.Show("Durch /MOT geht Robocopy in Dauerbetrieb." & System.Environment.NewLine &
                            "Empfehlung: Auftrag als Skript speichern und ausführen.",
                            "Bitte beachten:",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Asterisk)

        End If
    End Sub

    ''' <summary>
    ''' Every change of the folder exclusion box applies the enabled state of its list and buttons
    ''' again.
    ''' </summary>
    Private Sub chkAusnahmeXD_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAusnahmeXD.CheckedChanged
        '*Ausnahmeordner*

        Call s_BL_Ordner_Enabled()
    End Sub

    ''' <summary>
    ''' The folder blacklist and its three buttons are usable only while chkAusnahmeXD is checked.
    ''' Entries are kept when the controls are disabled; they only become inaccessible.
    ''' </summary>
    Private Sub s_BL_Ordner_Enabled()
        '*Ausnahmeordner* bearbeiten
        With Me.chkAusnahmeXD
            Me.livBL_Ordner.Enabled = .Checked
            Me.btnBL_Ordner_anlegen.Enabled = .Checked
            Me.btnBL_Ordner_bearbeiten.Enabled = .Checked
            Me.btnBL_Ordner_loeschen.Enabled = .Checked
        End With
    End Sub

    ''' <summary>
    ''' The file exclusion box calls s_BL_Dateien_Enabled on every change, in the same way the
    ''' folder box calls its helper.
    ''' </summary>
    Private Sub chkAusnahmeXF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAusnahmeXF.CheckedChanged
        '*Ausnahmedateien*

        Call s_BL_Dateien_Enabled()
    End Sub

End Class 'frm02RobocopyAuftragsEditor
