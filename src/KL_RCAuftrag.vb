' Represents one job as a record of public fields and copies it to and from one row of a ListView.
' The ListViewItem constructor and zuListviewItem share a fixed column layout, so every field
' except Position survives a round trip; Position comes from the row's place in the view. Klon
' copies all ten fields, AuftragsID included, so a clone carries the same ID as its source.
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic

Public Class KL_RCAuftrag
    Public AuftragsID As String
    Public Bemerkung As String
    Public Dateien As String
    Public Markiert As Boolean
    Public Optionen As String
    Public Position As Integer
    Public RCVersion As String
    Public Quelle As String
    Public Ziel As String
    Public ZielAnlegen As Boolean

    ''' <summary>
    ''' This is the parameterless constructor that XmlSerializer needs. Each new job gets a fresh
    ''' GUID, and ZielAnlegen starts as True.
    ''' </summary>
    Sub New()
        AuftragsID = System.Guid.NewGuid.ToString
        Bemerkung = String.Empty
        Dateien = String.Empty
        Markiert = False
        Optionen = String.Empty
        Position = 0
        RCVersion = String.Empty
        Quelle = String.Empty
        Ziel = String.Empty
        ZielAnlegen = True

    End Sub

    Sub New(ByVal LvI As ListViewItem)
        With Me
            .AuftragsID = System.Guid.NewGuid.ToString
            .Bemerkung = String.Empty
            .Dateien = String.Empty
            .Markiert = False
            .Optionen = String.Empty
            .Position = 0
            .RCVersion = String.Empty
            .Quelle = String.Empty
            .Ziel = String.Empty
            .ZielAnlegen = True
        End With

        ' The row needs at least seven columns and a Boolean Tag, as zuListviewItem produces. The
        ' GUID set above is then replaced by the ID stored in the row.
        With LvI
            Markiert = .Checked
            ' ListView indices start at 0, so the first row gets Position 1.
            Position = .Index + 1
            Quelle = .Text
            Ziel = .SubItems(1).Text
            ZielAnlegen = .Tag
            Dateien = .SubItems(2).Text
            Optionen = .SubItems(3).Text
            Bemerkung = .SubItems(4).Text
            RCVersion = .SubItems(5).Text
            AuftragsID = .SubItems(6).Text
        End With
    End Sub

    Friend Function zuListviewItem() As Windows.Forms.ListViewItem
        Dim LiV As New Windows.Forms.ListViewItem

        ' Text is sub-item 0, so the six Adds land at indices 1 to 6, in the order New(LvI) reads
        ' them back.
        With LiV
            .Checked = Markiert
            .Text = Quelle
            .SubItems.Add(Ziel)
            .Tag = ZielAnlegen
            .SubItems.Add(Dateien)
            .SubItems.Add(Optionen)
            .SubItems.Add(Bemerkung)
            .SubItems.Add(RCVersion)
            .SubItems.Add(AuftragsID)
        End With
        Return LiV
    End Function

    Friend Function Klon() As KL_RCAuftrag
        Dim Neu As New KL_RCAuftrag
        With Neu
            .AuftragsID = AuftragsID
            .Bemerkung = Bemerkung
            .Dateien = Dateien
            .Markiert = Markiert
            .Optionen = Optionen
            .Position = Position
            .Quelle = Quelle
            .RCVersion = RCVersion
            .Ziel = Ziel
            .ZielAnlegen = ZielAnlegen
        End With
        Return Neu
    End Function

End Class
