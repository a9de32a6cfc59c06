Imports YARCGUI.nmsLogging.Mo_Logfunktionen

Partial Public Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Schaltet die Buttons zum Bearbeiten von Mustern frei oder grau.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_BL_Dateien_Enabled()
        ' The pattern list and its three buttons follow the exclusion checkbox, so patterns can
        ' only be edited while that option is on.
        With chkAusnahmeXF
            livBL_Dateien.Enabled = .Checked
            btnBL_Dateien_anlegen.Enabled = .Checked
            btnBL_Dateien_bearbeiten.Enabled = .Checked
            btnBL_Dateien_loeschen.Enabled = .Checked
        End With
    End Sub

    ''' <summary>
    ''' With AutoCheck, Checked already holds the new state when Click runs, so the warning appears
    ''' only when the option is switched on. It only warns and changes neither the checkbox nor the
    ''' log option.
    ''' </summary>
    Private Sub chkGBFBytesQuelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGBFBytesQuelle.Click
        ' Wenn die Option gebrochener Fortsetzungsvorgänge aktiviert ist:
        ' /LOG-Option ist doof.
        If chkGBFBytesQuelle.Checked Then
            ' Select Case True takes the first checked radio button, so at most one message is
            ' shown.
            Select Case True
                Case radLogOverwrite.Checked
                    MessageBox.Show("""/GBFQ"" funktioniert nicht mit ""/LOG:"". Bitte ""/LOG+:"" benutzen.", "Optionskonflikt!")
                Case radUniLogOverwrite.Checked
                    MessageBox.Show("""/GBFQ"" funktioniert nicht mit ""/UNILOG:"". Bitte ""/UNILOG+:"" benutzen.", "Optionskonflikt!")
            End Select
        End If
    End Sub

    Private Sub cms00PlatzhalterOrdner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cms00POS.Click, _
        cms00Quelle.Click, cms00JJJJ.Click, cms00JJ.Click, cms00MM.Click, cms00TT.Click, cms00hh.Click, cms00nn.Click, _
        cms00ss.Click, cms00KW.Click, cms00TDJ.Click, cms00AuftragsID.Click

        ' Platzhalter für den Ordnernamen nach bearbeiten und einfügen.
        Try
            ' The caption of the clicked menu item is inserted verbatim, so it must be the
            ' placeholder text itself. A sender of another type throws here and ends up in s_EX.
            Dim tmp As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

            ' Textbox in der das Makro eingefügt werden soll.
            With txtBerichtOrdner
                ' Start and length must be read before Text is assigned, because assigning Text
                ' resets the caret and the selection.
                Dim lonAnfangquelle As Integer
                Dim lonLaenge As Integer

                ' Textmarke und markierte Länge aufzeichnen und löschen.
                lonAnfangquelle = .SelectionStart
                lonLaenge = .SelectionLength

                ' Removing first makes the insert replace the selection. For example, Text
                ' "abcdef" with start 2 and length 3 gives "abf", inserting "XY" gives "abXYf",
                ' and the caret goes to 2 + 2 = 4.
                .Text = .Text.Remove(lonAnfangquelle, lonLaenge)

                ' Makro reinschreiben:
                .Text = .Text.Insert(lonAnfangquelle, tmp.Text)
                ' Textmarke wieder auf ursprünglichen Lage setzen.
                .SelectionStart = lonAnfangquelle + tmp.Text.Length
            End With
        Catch ex As Exception
            ' Errors are only logged, and the event itself does not fail.
            s_EX(ex) : End Try
    End Sub

    Private Sub cms01PlatzhalterDatei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cms01POS.Click, _
        cms01Quelle.Click, cms01JJJJ.Click, cms01JJ.Click, cms01MM.Click, cms01TT.Click, cms01hh.Click, cms01nn.Click, _
        cms01ss.Click, cms01KW.Click, cms01TDJ.Click, cms01AuftragsID.Click

        ' Platzhalter für den Dateinamen nach bearbeiten und einfügen.
        Try
            ' These are the same steps as the folder handler, applied to txtBerichtName.
            Dim tmp As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

            ' Textbox in der das Makro eingefügt werden soll.
            With txtBerichtName
                Dim lonAnfangquelle As Integer
                Dim lonLaenge As Integer

                ' Textmarke und markierte Länge aufzeichnen und löschen.
                lonAnfangquelle = .SelectionStart
                lonLaenge = .SelectionLength

                .Text = .Text.Remove(lonAnfangquelle, lonLaenge)

                ' Makro reinschreiben:
                .Text = .Text.Insert(lonAnfangquelle, tmp.Text)
                ' Textmarke wieder auf ursprünglichen Lage setzen.
                .SelectionStart = lonAnfangquelle + tmp.Text.Length
            End With
        Catch ex As Exception
            s_EX(ex) : End Try
    End Sub

    Private Sub cms02PlatzhalterZiel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cms02POS.Click, _
        cms02Quelle.Click, cms02JJJJ.Click, cms02JJ.Click, cms02MM.Click, cms02TT.Click, cms02hh.Click, cms02nn.Click, _
       cms02ss.Click, cms02KW.Click, cms02TDJ.Click, cms02AuftragsID.Click

        ' Platzhalter für den Zielordner nach bearbeiten und einfügen.
        Try
            ' These are the same steps as the folder handler, applied to txtZielordner.
            Dim tmp As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

            ' Textbox in der das Makro eingefügt werden soll.
            With txtZielordner
                Dim lonAnfangquelle As Integer
                Dim lonLaenge As Integer

                ' Textmarke und markierte Länge aufzeichnen und löschen.
                lonAnfangquelle = .SelectionStart
                lonLaenge = .SelectionLength

                .Text = .Text.Remove(lonAnfangquelle, lonLaenge)

                ' Makro reinschreiben:
                .Text = .Text.Insert(lonAnfangquelle, tmp.Text)
                ' Textmarke wieder auf ursprünglichen Lage setzen.
                .SelectionStart = lonAnfangquelle + tmp.Text.Length
            End With
        Catch ex As Exception
            s_EX(ex) : End Try
    End Sub

End Class
