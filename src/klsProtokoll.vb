''' <summary>
''' Log text of one job, linked by AuftragsID; Zeichensatz defaults to 850.
''' </summary>
Public Class klsProtokoll
    Public AuftragsID As String = String.Empty
    Public Protokoll As String = String.Empty
    Public Zeichensatz As Integer = 850

End Class
