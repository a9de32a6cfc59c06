' Formats Date values into digit-only strings made of two-digit fields for year, month, day, hour,
' minute and second, each zero-padded with m_c0. The logging module uses f_JJMMTThhmmss for its
' log file name. On an exception each function shows a message box and returns Nothing instead of
' throwing.
Imports System.Text


Namespace nmsZeitangaben_zu_Strings
'*** ============================================================ ***
'***  Modul: Mo_Zeitangaben
'*** ============================================================ ***
Public Module Mo_Zeitangaben

    ' Konstanten
    Private m_c0 As Char = "0"c

#Region "Functions"

    ' *** ------------------------------------------------------------ ***
    ' ***  Funktion:  f_JJMMTT
    ' *** --------------------------------------------------------------
    ' *  Param    Zeit: DateTime.Date
    ' *  Return   String: JJMMTT / sowieso nur als String
    ' *** ------------------------------------------------------------ ***
    Public Function f_JJMMTT(ByVal Zeit As Date) As String
        Try
            Dim SB As New System.Text.StringBuilder
            With SB
                ' Mid from position 3 drops the first two digits of the year, so a year such as
                ' 2031 gives "31"; month 5 is then padded to "05".
                .Append(Mid(Zeit.Year.ToString, 3))
                .Append(Zeit.Month.ToString.PadLeft(2, m_c0))
                .Append(Zeit.Day.ToString.PadLeft(2, m_c0))
            End With
            Return SB.ToString
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.StackTrace,
                                                 ex.Message,
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Return Nothing
        End Try
    End Function


    ' *** ------------------------------------------------------------ ***
    ' ***  Funktion:  f_JJMMTThhmmss
    ' *** --------------------------------------------------------------
    ' *  Param    Zeit: DateTime.Date
    ' *  Return   String: JJMMTThhmmss / sowieso nur als String
    ' *** ------------------------------------------------------------ ***
    Public Function f_JJMMTThhmmss(ByVal Zeit As Date) As String
        Try
            Dim SB As New System.Text.StringBuilder
            With SB
                ' Substring(2) keeps the same last two year digits as Mid in f_JJMMTT; six
                ' two-digit fields give a 12-digit string.
                .Append(Zeit.Year.ToString.Substring(2))
                .Append(Zeit.Month.ToString.PadLeft(2, m_c0))
                .Append(Zeit.Day.ToString.PadLeft(2, m_c0))
                ' Hour is the 24-hour value from 0 to 23, so 9:07:03 in the time part becomes
                ' "090703" and 21:07:03 becomes "210703".
                .Append(Zeit.Hour.ToString.PadLeft(2, m_c0))
                .Append(Zeit.Minute.ToString.PadLeft(2, m_c0))
                .Append(Zeit.Second.ToString.PadLeft(2, m_c0))
            End With
            Return SB.ToString
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.StackTrace,
                                                 ex.Message,
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
            ' In f_NeuerLogdateiname a Nothing result is joined with &, which treats it as an
            ' empty string, so the file name then has no stamp.
            Return Nothing
        End Try
    End Function


    ' *** ------------------------------------------------------------ ***
    ' ***  Funktion:  f_hhmmss
    ' *** --------------------------------------------------------------
    ' *  Param    Zeit: DateTime.Date
    ' *  Return   String: hhmmss
    ' *** ------------------------------------------------------------ ***
    Public Function f_hhmmss(ByVal Zeit As Date) As String
        ' Time-only variant of the same padding: hour 14, minute 5, second 9 give "140509".
        Try
            Dim SB As New System.Text.StringBuilder
            With SB
                .Append(Zeit.Hour.ToString.PadLeft(2, m_c0))
                .Append(Zeit.Minute.ToString.PadLeft(2, m_c0))
                .Append(Zeit.Second.ToString.PadLeft(2, m_c0))
            End With
            Return SB.ToString
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.StackTrace,
                                                 ex.Message,
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Return Nothing
        End Try
    End Function

#End Region

End Module
End Namespace
