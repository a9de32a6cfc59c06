Namespace nmsSteuerelemente
''' <summary>
''' RichTextBox that prints its text page by page and whose Find selects the hit.
''' </summary>
Public Class EnrichedTextBox
    Inherits RichTextBox

    ''' <summary>
    ''' Draws the text from charFrom into e.MarginBounds with the box's font. Returns the index of
    ''' the first character that did not fit, or charTo when all of it fit.
    ''' </summary>
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As Drawing.Printing.PrintPageEventArgs) As Integer
        If charFrom >= charTo Then Return charTo
        Dim Rest As String = Me.Text.Substring(charFrom, charTo - charFrom)
        Dim Flaeche As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        Dim Zeichen As Integer = 0
        Dim Zeilen As Integer = 0
        Using Format As New StringFormat(StringFormat.GenericTypographic)
            Format.FormatFlags = Format.FormatFlags Or StringFormatFlags.LineLimit
            e.Graphics.MeasureString(Rest, Me.Font, Flaeche.Size, Format, Zeichen, Zeilen)
            e.Graphics.DrawString(Rest.Substring(0, Zeichen), Me.Font, Brushes.Black, Flaeche, Format)
        End Using
        Return charFrom + Math.Max(Zeichen, 1)
    End Function

    Public Overloads Function Find(ByVal str As String, ByVal start As Integer, ByVal options As RichTextBoxFinds) As Integer
        Return f_Markieren(MyBase.Find(str, start, options), str)
    End Function

    Public Overloads Function Find(ByVal str As String, ByVal start As Integer, ByVal [end] As Integer, ByVal options As RichTextBoxFinds) As Integer
        Return f_Markieren(MyBase.Find(str, start, [end], options), str)
    End Function

    Private Function f_Markieren(ByVal Treffer As Integer, ByVal str As String) As Integer
        If Treffer >= 0 Then Me.Select(Treffer, str.Length)
        Return Treffer
    End Function

End Class
End Namespace
