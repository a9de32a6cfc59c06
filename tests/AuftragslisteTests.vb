Imports YARCGUI

<Collection("Programm")>
Public Class AuftragslisteTests

    ''' <summary>
    ''' Builds an order from Quelle with target Quelle &amp; "-Ziel" and options "/E /R:1", sets its
    ''' check flag, and adds its row to the main window's order list. The row returned is the one
    ''' the list holds, so setting Selected on it selects that row in the list.
    ''' </summary>
    Private Shared Function Zeile(ByVal Fenster As frm00Startformular, ByVal Quelle As String, ByVal Markiert As Boolean) As ListViewItem
        Dim Neu As KL_RCAuftrag = Auftrag(Quelle, Quelle & "-Ziel", "/E /R:1")
        Neu.Markiert = Markiert
        Return Fenster.lvwAuftraege.Items.Add(Neu.zuListviewItem)
    End Function

    <Fact>
    Public Sub Liste_wird_gespeichert_und_mit_Haken_geladen()
        Dim Fenster As frm00Startformular = Hauptfenster()
        ' The main window is the shared default instance, so rows left by earlier tests are
        ' removed first to make the counts start from zero.
        Fenster.lvwAuftraege.Items.Clear()
        Zeile(Fenster, "/q/eins", True)
        Zeile(Fenster, "/q/zwei", False)
        Dim Datei As String = Path.Combine(NeuerOrdner(), "Liste.YARCGUI")
        Fenster.s_AuftragslisteSpeichern(Datei)
        ' Emptying the list again before loading ensures the rows checked below come from the file
        ' and not from memory.
        Fenster.lvwAuftraege.Items.Clear()
        Fenster.s_AuftragslisteLaden(Datei)
        With Fenster.lvwAuftraege.Items
            Assert.Equal(2, .Count)
            Assert.Equal("/q/eins", .Item(0).Text)
            ' Sub-item 3 of a row holds the order's options string.
            Assert.Equal("/E /R:1", .Item(0).SubItems(3).Text)
            ' The order's Markiert flag comes back as the row's Checked state: True for the first
            ' row, False for the second.
            Assert.True(.Item(0).Checked)
            Assert.False(.Item(1).Checked)
        End With
    End Sub

    <Fact>
    Public Sub Kopieren_Einfuegen_und_Ausschneiden()
        Dim Fenster As frm00Startformular = Hauptfenster()
        Fenster.lvwAuftraege.Items.Clear()
        Zeile(Fenster, "/q/eins", False)
        Dim Zweite As ListViewItem = Zeile(Fenster, "/q/zwei", False)
        Zweite.Selected = True
        ' Copy and paste run with the second row selected. The list then has three rows, and the
        ' original stays at index 1, still selected.
        Fenster.mnuKopieren.PerformClick()
        Fenster.mnuEinfuegen.PerformClick()
        With Fenster.lvwAuftraege.Items
            Assert.Equal(3, .Count)
            Assert.Equal("/q/zwei", .Item(1).Text)
            ' Sub-item 6 holds the order ID, and the pasted row's ID differs from the copied
            ' one's.
            Assert.NotEqual(.Item(2).SubItems(6).Text, .Item(1).SubItems(6).Text)
            Assert.True(.Item(1).Selected)
        End With
        Fenster.mnuAusschneiden.PerformClick()
        Assert.Equal(2, Fenster.lvwAuftraege.Items.Count)
        Fenster.lvwAuftraege.Items(0).Selected = True
        ' The cut order can be pasted back, and with the first row selected it lands at index 0.
        Fenster.mnuEinfuegen.PerformClick()
        Assert.Equal("/q/zwei", Fenster.lvwAuftraege.Items(0).Text)
    End Sub

    <Fact>
    Public Sub Bearbeiten_ersetzt_die_Zeile_an_ihrem_Platz_und_behaelt_den_Haken()
        Dim Fenster As frm00Startformular = Hauptfenster()
        Fenster.lvwAuftraege.Items.Clear()
        Zeile(Fenster, "/q/eins", False)
        Dim Alt As ListViewItem = Zeile(Fenster, "/q/zwei", True)
        Zeile(Fenster, "/q/drei", False)
        ' The ID is read before editing so the test can check that editing keeps it.
        Dim ID As String = Alt.SubItems(6).Text
        Alt.Selected = True
        ' The handler is armed before the click because mnuBearbeiten opens the editor modally.
        ' PerformClick only returns once the dialog closes, so the timer fires inside the dialog's
        ' own message loop.
        BeiDialog(Of frm02RobocopyAuftragsEditor)(Sub(Editor)
                                                      Editor.radTypMIR.Checked = True
                                                      Editor.OK_Button.PerformClick()
                                                  End Sub)
        Fenster.mnuBearbeiten.PerformClick()
        ' The edited order replaces the row at index 1 rather than being appended. Choosing the
        ' MIR type turns "/E /R:1" into "/MIR /R:1" and keeps the check.
        Dim Neu As ListViewItem = Fenster.lvwAuftraege.Items(1)
        Assert.Equal("/q/zwei", Neu.Text)
        Assert.Equal(ID, Neu.SubItems(6).Text)
        Assert.Equal("/MIR /R:1", Neu.SubItems(3).Text)
        Assert.True(Neu.Checked)
    End Sub

End Class
