Imports System.Text
Imports YARCGUI

<Collection("Programm")>
Public Class ProtokolleTests

    <Fact>
    Public Sub Speichern_unter_schreibt_den_Text_im_Zeichensatz_des_Protokolls()
        Dim Ordner As String = NeuerOrdner()
        Dim Zeichensatz As Encoding = Encoding.GetEncoding(850)
        Dim Text As String = "Grüße: Übersprungen Größe"
        File.WriteAllText(Path.Combine(Ordner, "log.txt"), Text, Zeichensatz)
        Dim Vorhanden As String = Path.Combine(Ordner, "vorhanden.txt")
        File.WriteAllText(Vorhanden, New String("x"c, 500))
        Using Betrachter As New frm03ProtokolleMDI
            Betrachter.Show()
            Dim Kind As New frm03Protokoll(New klsProtokoll With {.Protokoll = Path.Combine(Ordner, "log.txt"), .Zeichensatz = 850})
            Kind.MdiParent = Betrachter
            Kind.Show()
            For Each Ziel As String In New String() {Path.Combine(Ordner, "neu.txt"), Vorhanden}
                Betrachter.s_SpeichernUnter(Ziel)
                Assert.Equal(Zeichensatz.GetBytes(Text), File.ReadAllBytes(Ziel))
            Next
        End Using
    End Sub

End Class
