''' <summary>
''' Record of a file name, options, log text and its Zeichensatz, plus the flags GBFQ and GBFZ. The
''' constructor sets empty strings, 850 and False.
''' </summary>
Public Class klsRCAuftrag_validiert
    Public RCDateiName As String
    Public Optionen As String
    Public Protokoll As String
    Public ProtokollZeichensatz As Integer
    Public GBFQ As Boolean
    Public GBFZ As Boolean

    Sub New()
        With Me
            .RCDateiName = String.Empty
            .Optionen = String.Empty
            .Protokoll = String.Empty
            .ProtokollZeichensatz = 850
            .GBFQ = False
            .GBFZ = False
        End With
    End Sub

End Class
