Imports System.Drawing.Printing
Imports System.Text
Imports YARCGUI

<Collection("Programm")>
Public Class ProtokolleTests

    <Fact>
    Public Sub Speichern_unter_schreibt_den_Text_im_Zeichensatz_des_Protokolls()
        Dim Ordner As String = NeuerOrdner()
        ' Code page 850 stores the umlauts as single bytes, so a save in any other encoding would
        ' give different bytes.
        Dim Zeichensatz As Encoding = Encoding.GetEncoding(850)
        Dim Text As String = "Grüße: Übersprungen Größe"
        File.WriteAllText(Path.Combine(Ordner, "log.txt"), Text, Zeichensatz)
        Dim Vorhanden As String = Path.Combine(Ordner, "vorhanden.txt")
        ' The existing file is longer than the text. The byte comparison therefore also shows that
        ' saving over it leaves no old tail behind.
        File.WriteAllText(Vorhanden, New String("x"c, 500))
        Using Betrachter As New frm03ProtokolleMDI
            Betrachter.Show()
            ' Zeichensatz tells the child which code page its log is in.
            Dim Kind As New frm03Protokoll(New klsProtokoll With {.Protokoll = Path.Combine(Ordner, "log.txt"), .Zeichensatz = 850})
            Kind.MdiParent = Betrachter
            Kind.Show()
            For Each Ziel As String In New String() {Path.Combine(Ordner, "neu.txt"), Vorhanden}
                Betrachter.s_SpeichernUnter(Ziel)
                Assert.Equal(Zeichensatz.GetBytes(Text), File.ReadAllBytes(Ziel))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Needs a printer: make.sh sets up the PDF printer's stand-in.
    ''' </summary>
    <Fact>
    Public Sub Nach_der_Seitenansicht_druckt_das_Dokument_wieder_mit_seiner_Steuerung()
        Dim Datei As String = Path.Combine(NeuerOrdner(), "log.txt")
        ' Two hundred lines fill more than one page.
        File.WriteAllText(Datei, String.Join(Environment.NewLine, Enumerable.Repeat("Eine Zeile des Protokolls.", 200)))
        Using Betrachter As New frm03ProtokolleMDI
            Betrachter.Show()
            Dim Kind As New frm03Protokoll(New klsProtokoll With {.Protokoll = Datei, .Zeichensatz = 850})
            Kind.MdiParent = Betrachter
            Kind.Show()
            ' The document's own controller is kept so the test can check that it is back after
            ' the preview.
            Dim Eigene As PrintController = Betrachter.PrintDocument1.PrintController
            Dim Seiten As Integer = 0
            AddHandler Betrachter.PrintDocument1.PrintPage, Sub() Seiten += 1
            ' First the page setup, then the preview, which builds its pages when it is drawn:
            ' messages are pumped until it has, for at most ten seconds.
            BeiDialog(Of Form)(Sub(Seite)
                                   ' The inner handler is armed inside the page setup dialog
                                   ' before it is accepted, so it catches the preview that opens
                                   ' next. Warten then pumps messages within the preview's modal
                                   ' loop.
                                   BeiDialog(Of PrintPreviewDialog)(Sub(Vorschau)
                                                                        Warten(Function() Seiten > 1, 10)
                                                                        Vorschau.Close()
                                                                    End Sub)
                                   ' BeiDialog(Of Form) matches any visible modal form. The first
                                   ' one to open here is the page setup dialog, and its
                                   ' AcceptButton confirms it.
                                   Seite.AcceptButton.PerformClick()
                               End Sub)
            Dim Eintraege As IEnumerable(Of ToolStripItem) = Betrachter.MenuStrip.Items.OfType(Of ToolStripMenuItem).SelectMany(Function(Menue) Menue.DropDownItems.Cast(Of ToolStripItem))
            ' The preview entry is found by name among the drop-down items of every top-level
            ' menu.
            Eintraege.First(Function(Eintrag) Eintrag.Name = "btnDruckVorschau").PerformClick()
            Assert.True(Seiten > 1)
            ' After the preview, the document holds the same controller instance it started with.
            Assert.Same(Eigene, Betrachter.PrintDocument1.PrintController)
        End Using
    End Sub

End Class
