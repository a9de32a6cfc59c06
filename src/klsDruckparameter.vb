''' <summary>
''' Bundles values for page output. Datum is fixed as short date and time when the instance is
''' created, and the footer font uses the default font's size minus 2, measured in pixels.
''' </summary>
Public Class klsDruckparameter
Public checkPrint As Integer = 0
Public SeitenNr As Integer = 0
Public Seite As String = String.Empty
Public Titel As String = String.Empty
Public Datum As String = FormatDateTime(Now, DateFormat.ShortDate) & " " & FormatDateTime(Now, DateFormat.ShortTime)
Public FussText As String = String.Empty
Public FussSchriftart As Font = New Font(SystemFonts.DefaultFont.Name, SystemFonts.DefaultFont.Size - 2, SystemFonts.DefaultFont.Style, GraphicsUnit.Pixel)
Public FussYKoordinate As Single = 0
End Class
