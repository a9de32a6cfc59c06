Imports System.Drawing.Printing
Imports YARCGUI
Imports YARCGUI.nmsGlobales
Imports YARCGUI.nmsLogging
Imports YARCGUI.nmsSteuerelemente

<Collection("Programm")>
Public Class StartformularTests

    <Fact>
    Public Sub Start_zeigt_Einstellungen_und_Bereinigung_im_Log()
        Dim Texte As List(Of String) = Meldungen(Hauptfenster())
        ' The start messages are expected to include at least one line beginning with
        ' "Einstellung" and one that mentions "Protokoll" and ends with "gelöscht.".
        Assert.Contains(Texte, Function(T) T.StartsWith("Einstellung"))
        Assert.Contains(Texte, Function(T) T.Contains("Protokoll") AndAlso T.EndsWith("gelöscht."))
    End Sub

    <Fact>
    Public Sub LogZeilen_markieren_Fehler_und_gehen_ins_Programmlog()
        Dim Fenster As frm00Startformular = Hauptfenster()
        Dim Kennung As String = Guid.NewGuid.ToString
        ' Writing the indexed form of ppLogZeilen with the value 2 is what the colour check below
        ' expects to mark a row as an error; the plain assignment after it adds a contrasting row.
        Fenster.ppLogZeilen(New String() {"Fehler " & Kennung}) = 2
        Fenster.ppLogZeilen = New String() {"Info " & Kennung}
        Dim Zeilen As ListView.ListViewItemCollection = Fenster.lvwLog.Items
        ' The two rows were appended in order, so Count - 2 is the error row and Count - 1 the
        ' info row.
        Assert.Equal(Color.Red, Zeilen(Zeilen.Count - 2).ForeColor)
        Assert.NotEqual(Color.Red, Zeilen(Zeilen.Count - 1).ForeColor)
        Dim Log As String = File.ReadAllText(Mo_Logfunktionen.ppLogDatei, System.Text.Encoding.Default)
        ' In the log file, the error row carries an extra "Fehler: " prefix in front of the row's
        ' own text.
        Assert.Contains("Fehler: Fehler " & Kennung, Log)
        Assert.Contains("Info " & Kennung, Log)
    End Sub

    <Fact>
    Public Sub Fensterposition_wird_beim_Schliessen_gespeichert_und_beim_Start_gesetzt()
        Dim Erstes As New frm00Startformular
        Erstes.Show()
        ' Bounds are set after Show so that loading the form cannot overwrite them before Close
        ' stores them.
        Erstes.Bounds = New Rectangle(40, 50, 700, 500)
        Erstes.Close()
        Dim Zweites As New frm00Startformular
        Zweites.Show()
        ' Only the size is compared; the position of the second form is not checked.
        Assert.Equal(New Size(700, 500), Zweites.Size)
        Zweites.Close()
    End Sub

    <Fact>
    Public Sub Dialoge_laden_ihre_Bilder()
        Using Betrachter As New frm03ProtokolleMDI, Einstellungen As New frm01EinstellungsEditor
            ' These counts tie the test to the exact number of images each dialog's image list
            ' holds.
            Assert.Equal(14, Betrachter.pix16.Images.Count)
            Assert.Equal(2, Einstellungen.iml32.Images.Count)
        End Using
        Assert.False(String.IsNullOrEmpty(YARCGUI.My.Resources.KeinAuftragSelektiert))
    End Sub

    <Fact>
    Public Sub Info_zeigt_Ueberschriften_fett()
        Using Info As New frm03LiesMichViewer("YARCGUI")
            Info.Show()
            ' Find also selects the match, so SelectionFont below describes the found heading; a
            ' result above zero means it is not at the very start.
            Dim Fund As Integer = Info.rtbBeschreibung.Find("Anmerkung:", 0, RichTextBoxFinds.MatchCase)
            Assert.True(Fund > 0)
            Assert.True(Info.rtbBeschreibung.SelectionFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub Info_Link_laesst_das_Programm_weiterlaufen()
        ' xdg-open hands the link to $BROWSER, here one that does nothing.
        Environment.SetEnvironmentVariable("BROWSER", "true")
        Using Info As New frm03LiesMichViewer("YARCGUI")
            Info.Show()
            ' OnLinkClicked is not public, so reflection raises the link event directly without a
            ' real mouse click.
            Dim Klick As Reflection.MethodInfo = GetType(RichTextBox).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Klick.Invoke(Info.rtbBeschreibung, New Object() {New LinkClickedEventArgs("http://YARCGUI.ixrafen.example")})
            Assert.False(Info.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Hilfe_zeigt_Seiten_und_Ordner_mit_index_html()
        ' GUID suffixes keep the temporary folders apart from real help folders; the Finally block
        ' removes them even if the dialog callback throws.
        Dim Mit As String = Path.Combine(Globales.Ordner_Hilfe, "mit-" & Guid.NewGuid.ToString("N"))
        Dim Ohne As String = Path.Combine(Globales.Ordner_Hilfe, "ohne-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Mit)
        Directory.CreateDirectory(Ohne)
        File.WriteAllText(Path.Combine(Mit, "index.html"), "<html></html>")
        File.WriteAllText(Path.Combine(Ohne, "seite.html"), "<html></html>")
        Dim Knoten As New List(Of String)
        Try
            ' The callback collects the texts of the tree's top-level nodes, then closes the
            ' dialog.
            BeiDialog(Of frm03Hilfe)(Sub(Hilfe)
                                         For Each Eintrag As TreeNode In DirectCast(Hilfe.Controls.Find("hlpBaum", True)(0), TreeView).Nodes
                                             Knoten.Add(Eintrag.Text)
                                         Next
                                         Hilfe.Close()
                                     End Sub)
            Hauptfenster().mnuHilfe.PerformClick()
        Finally
            Directory.Delete(Mit, True)
            Directory.Delete(Ohne, True)
        End Try
        Assert.Contains("YARCGUI", Knoten)
        Assert.Contains(Path.GetFileName(Mit), Knoten)
        ' A folder holding pages but no index.html must not get its own node.
        Assert.DoesNotContain(Path.GetFileName(Ohne), Knoten)
    End Sub

    <Fact>
    Public Sub Find_markiert_den_Treffer_und_geht_weiter()
        Using Box As New EnrichedTextBox
            Box.Text = "abc Wort def Wort"
            ' "abc " is four characters, so the first "Wort" starts at 4 and becomes the
            ' selection.
            Assert.Equal(4, Box.Find("Wort", 0, RichTextBoxFinds.None))
            Assert.Equal(4, Box.SelectionStart)
            Assert.Equal(4, Box.SelectionLength)
            ' With RichTextBoxFinds.None the search ignores case; from 5 on, the next match is at
            ' 13 (4 + 4 + " def " = 13).
            Assert.Equal(13, Box.Find("wort", Box.SelectionStart + 1, RichTextBoxFinds.None))
            ' From 14 on, no full "Wort" remains, so the result is -1.
            Assert.Equal(-1, Box.Find("Wort", Box.SelectionStart + 1, RichTextBoxFinds.None))
            Assert.Equal(-1, Box.Find("wort", 0, RichTextBoxFinds.MatchCase))
        End Using
    End Sub

    <Fact>
    Public Sub Print_geht_ueber_mehrere_Seiten()
        Using Box As New EnrichedTextBox, Bild As New Bitmap(400, 400), G As Graphics = Graphics.FromImage(Bild)
            Box.Text = String.Join(Environment.NewLine, Enumerable.Repeat("Eine Zeile des Protokolls.", 200))
            ' The margin bounds are 300 by 300 on a 400 by 400 page, far too small for 200 lines.
            Dim Seite As New PrintPageEventArgs(G, New Rectangle(10, 10, 300, 300), New Rectangle(0, 0, 400, 400), New PageSettings)
            Dim Seiten As Integer = 0
            Dim Ab As Integer = 0
            Do While Ab < Box.TextLength
                ' Print returns the index where the next page must start; feeding it back as Ab
                ' walks the text page by page, and requiring progress keeps the loop from running
                ' forever.
                Dim Weiter As Integer = Box.Print(Ab, Box.TextLength, Seite)
                Assert.True(Weiter > Ab)
                Ab = Weiter
                Seiten += 1
            Loop
            ' The last page must end exactly at TextLength, not beyond it.
            Assert.Equal(Box.TextLength, Ab)
            Assert.True(Seiten > 1)
        End Using
    End Sub

End Class
