' Search settings saved by klsFindeOptionenIO. The message texts are public fields, so they are
' written to the file, and a loaded file replaces these defaults.
Imports System.Xml.Serialization
Public Class klsFindeOptionen
    Public Suchbegriffe As List(Of String) = New List(Of String)

    Public NurGanzeWoerter As Boolean = False
    Public NGWJa As String = "Es werden nur ganze Wörter gefunden."
    Public NGWNein As String = "Es werden auch Wortteile gefunden."

    Public SchreibweiseBeachten As Boolean = False
    Public SWJa As String = "Groß-/Kleinschreibung wird beachtet."
    Public SWNein As String = "Groß-/Kleinschreibung wird ignoriert."

End Class
