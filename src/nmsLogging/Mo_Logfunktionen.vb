' Writes time-stamped text lines to one log file per program run, keeps the text and count of the
' latest captured exception, opens a log in its associated application, and cleans the log folder
' by moving old files and emptied subfolders to the recycle bin. The log path is fixed once, when
' the module field is first initialised, from the logs folder plus a time stamp, and every write
' reopens that file in append mode. s_alte_LogDateien_loeschen resets the shared counters, walks
' the folder tree through s_rekursiv_loeschen, which calls the two delete helpers, and then turns
' the counters into the summary read through ppLogsbereinigung. Failures are shown in a message
' box instead of being passed to the caller.
Imports System.IO
Imports System.Text
Imports YARCGUI.nmsGlobales
Imports YARCGUI.nmsZeitangaben_zu_Strings


Namespace nmsLogging
'*** ============================================================ ***
'***  Modul: Mo_Logfunktionen
'*** ============================================================ ***

Public Module Mo_Logfunktionen

    ' Konstanten
    Private Const m_c0 As Char = "0"c

    ' Logdatei für die Logausgabe
    Private m_LogDatei As String = f_NeuerLogdateiname()
    ' Zeichensatz für die Logausgabe
    Private m_LogZeichensatz As System.Text.Encoding = System.Text.Encoding.Default


#Region "Properties"

    ''' <summary>
    ''' Full path of the log file for this run, built once by f_NeuerLogdateiname; it is Nothing if
    ''' building the name failed.
    ''' </summary>
    Public ReadOnly Property ppLogDatei() As String
        Get
            Return m_LogDatei
        End Get
    End Property


    ''' <summary>
    ''' Gives the code page number of the encoding used for writing, not the Encoding object itself,
    ''' so callers can only read it, not change it.
    ''' </summary>
    Public ReadOnly Property ppLogZeichensatz() As Integer
        Get
            Return m_LogZeichensatz.CodePage
        End Get
    End Property


#End Region

#Region "Methods zur Protokollbereinigung"

    ' Bereinigungsparameter
    Private m_Alter_in_Minuten As Integer = 0
    ' Bereinigungsergebnis
    Private m_Dateien_geloescht As Integer = 0
    ''' <summary>
    ''' s_alte_LogDateien_loeschen sets these counters back to 0 at each call.
    ''' </summary>
    Private m_leere_Ordner_geloescht As Integer = 0
    ''' <summary>
    ''' Counts every file visited during cleanup, whether deleted or not, so the summary can set
    ''' deleted files against found files.
    ''' </summary>
    Private m_Dateien_gesamt As Integer = 0
    ''' <summary>
    ''' Holds the German summary sentence of the last cleanup; it stays empty until
    ''' s_alte_LogDateien_loeschen has finished once without error.
    ''' </summary>
    Private m_Logsbereinigung As String = String.Empty

    Public ReadOnly Property ppLogsbereinigung() As String
        Get
            Return m_Logsbereinigung
        End Get
    End Property

#End Region

#Region "Methods vermischtes"

    ' Fehlersammlung
    Private m_Fehlerzeilen As New System.Text.StringBuilder
    ''' <summary>
    ''' Raised by one on each successful s_EX call; callers can read it or reset it through
    ''' ppFehleranzahl.
    ''' </summary>
    Private m_Fehleranzahl As Integer = 0
    ' Abbruchanzeige
    Private m_Abbruch As Boolean = False


    ''' <summary>
    ''' Plain flag stored for callers; nothing in this module sets it on its own.
    ''' </summary>
    Public Property ppAbbruch() As Boolean
        Get
            Return m_Abbruch
        End Get
        Set(ByVal Value As Boolean)
            m_Abbruch = Value
        End Set
    End Property


    Public ReadOnly Property ppFehlerzeilen() As String()
        Get
            ' Splits the latest exception block into lines. The block ends without a line break,
            ' so no empty entry trails it; an empty builder still yields a one-element array
            ' holding an empty string.
            Return Split(m_Fehlerzeilen.ToString, Environment.NewLine)
        End Get
    End Property


    Public Property ppFehleranzahl() As Integer
        Get
            Return m_Fehleranzahl
        End Get
        Set(ByVal Value As Integer)
            m_Fehleranzahl = Value
        End Set
    End Property

#End Region

    ' *** ------------------------------------------------------------ ***
    ' ***  Funktion:  f_NeuerLogdateiname
    ' *** --------------------------------------------------------------
    ' *  Return   new string:  Logdateiname
    ' *** ------------------------------------------------------------ ***
    Private Function f_NeuerLogdateiname() As String
        ' Runs once through the initialiser of m_LogDatei, so every write of one run goes to the
        ' same file, named YARCGUI plus the twelve-digit stamp from f_JJMMTThhmmss plus .txt. The
        ' stamp has one-second resolution, so two runs started in the same second share one file,
        ' which append mode then continues.
        Try
            Return Path.Combine(Globales.Ordner_Logs, "YARCGUI" & f_JJMMTThhmmss(Now) & ".txt")
        Catch ex As System.Exception
            Dim SB As New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>f_NeuerLogdateiname",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
            ' With Nothing as the path, File.Exists in s_ZeigeLog_mit_Standardanwendung returns
            ' False, so the user is asked to pick a file instead.
            Return Nothing
        End Try
    End Function


    ' *** ------------------------------------------------------------ ***
    ' ***  Sub:   s_EX (Exceptions schreiben ... )
    ' *** --------------------------------------------------------------
    ' *  Param    Exception Fehler:
    ' *  Return   -
    ' *** ------------------------------------------------------------ ***
    Public Sub s_EX(ByVal Fehler As Exception)
        Try
            Dim SB As New System.Text.StringBuilder
            With SB
                ' Builds a block framed by two lines of '>' characters; every line in between
                ' starts with '> ' so the block stands out wherever its lines are shown.
                .AppendLine(">>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>")
                .Append("> FEHLER.Number: ")
                ' The number comes from the Visual Basic Err object, not from Fehler, and Err is
                ' cleared once the block is complete.
                .AppendLine(Err.Number.ToString)
                .Append("> FEHLER.Source: ")
                .AppendLine(Fehler.Source)
                .AppendLine("> FEHLER.Message:")
                ' Message and stack trace are each split at line breaks; empty lines are skipped,
                ' and each kept line is trimmed and then indented with '> ' and a tab.
                Dim FehlerzeilenArray As String() = Split(Fehler.Message, Environment.NewLine)
                For Each FMZeile As String In FehlerzeilenArray
                    If String.IsNullOrEmpty(FMZeile) Then Continue For
                    .Append("> ")
                    .Append(ControlChars.Tab)
                    .AppendLine(FMZeile.Trim)
                Next
                .AppendLine("> FEHLER.StackTrace:")
                Dim StackTraceZeilenArray As String() = Split(Fehler.StackTrace, Environment.NewLine)
                For Each STZeile As String In StackTraceZeilenArray
                    If String.IsNullOrEmpty(STZeile) Then Continue For
                    .Append("> ")
                    .Append(ControlChars.Tab)
                    .AppendLine(STZeile.Trim)
                Next
                .Append(">>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>")

            End With
            ' Übertragen
            m_Fehlerzeilen = SB
            ' Fehlerzähler erhöhen
            Err.Clear()
            ' The new builder replaces m_Fehlerzeilen rather than adding to it, so ppFehlerzeilen
            ' only ever shows the latest exception while this counter keeps the running total.
            m_Fehleranzahl += 1
        Catch ex As Exception
            ' A failure while formatting, for example a Fehler of Nothing, ends here before the
            ' assignment and the increment, so the stored text and the count stay as they were.
            Dim SB As New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>s_EX",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    ' *** ------------------------------------------------------------ ***
    ' ***  Sub:   s_ZeilenSchreiben (StringBuilder)
    ' *** --------------------------------------------------------------
    ' *  Param    LogSB As StringBuilder : Zeilen an die Logdatei aufhängen
    ' ************************************************
    Public Sub s_ZeilenSchreiben(ByVal LogSB As System.Text.StringBuilder)
        Try
            ' Opens the log in append mode (True), creating it if it is missing, and disposes it
            ' at the end of the call, so no handle stays open between writes.
            Using writer As New StreamWriter(m_LogDatei, True, m_LogZeichensatz)
                ' Each line of the builder is written on its own with a long-time prefix;
                ' splitting is on Environment.NewLine only. Text that ends in a line break gives a
                ' last line holding only the time and a space. Example: "A", newline, "B" becomes
                ' two lines, each starting with the time.
                Dim ZA_Zeilen As String() = Split(LogSB.ToString, Environment.NewLine)
                For Each Zeile As String In ZA_Zeilen
                    Dim SB_Zeile As New System.Text.StringBuilder
                    With SB_Zeile
                        ' Now is read again for every line, so the lines of one block can carry
                        ' different seconds.
                        .Append(Now.ToLongTimeString)
                        .Append(" ")
                        .Append(Zeile)
                        writer.WriteLine(SB_Zeile.ToString)
                    End With
                Next
            End Using
        Catch ex As System.Exception
            Dim SB As New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>s_ZeilenSchreiben",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ' *** ------------------------------------------------------------ ***
    ' ***  Sub:   s_ZeileSchreiben (String)
    ' *** --------------------------------------------------------------
    ' *  Param    String  text
    ' *** ------------------------------------------------------------ ***
    Public Sub s_ZeileSchreiben(ByVal LogStr As String)
        Try
            ' In einem using-Block wird automatisch der Dispose-Befehl ausgeführt, der die Ressourcen 
            ' (Datei, Speicher etc.) automatisch wieder freigibt.
            Using writer As New StreamWriter(m_LogDatei, True, m_LogZeichensatz)
                ' Same line format as s_ZeilenSchreiben but for one string; line breaks inside
                ' LogStr are written unchanged, so only the first resulting line carries a time
                ' stamp.
                writer.WriteLine(Now.ToLongTimeString & " " & LogStr)
            End Using
        Catch ex As System.Exception
            Dim SB As New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>s_ZeileSchreiben",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ' *** ------------------------------------------------------------ ***
    ' ***  Sub:   s_ZeigeLog_mit_Standardanwendung
    ' *** --------------------------------------------------------------
    ' *  Param    -
    ' *** ------------------------------------------------------------ ***
    Public Sub s_ZeigeLog_mit_Standardanwendung()
        Try
            Dim LogDateiPfad As String = String.Empty
            ' Opens the log of the current run directly; only when that file does not exist yet,
            ' because nothing has been written, does the user choose a file.
            If File.Exists(m_LogDatei) Then
                LogDateiPfad = m_LogDatei
            Else
                Dim OpenDialog As New System.Windows.Forms.OpenFileDialog
                With OpenDialog
                    If Directory.Exists(Globales.Ordner_Logs) Then
                        .InitialDirectory = Globales.Ordner_Logs
                    Else
                        ' Falls back to the desktop when the logs folder is missing, so the dialog
                        ' still starts in a folder that exists.
                        .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    End If
                    .Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
                    .FilterIndex = 1
                    If (.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
                        LogDateiPfad = .FileName
                    End If
                End With
            End If
            ' LogDateiPfad stays empty when the dialog is cancelled, which skips the launch.
            If LogDateiPfad <> String.Empty Then
                Dim Prozess As System.Diagnostics.Process = Standardanwendung.f_Starten(LogDateiPfad)
                If Prozess IsNot Nothing Then
                    ' WaitForExit blocks the calling thread until the viewer process ends, so this
                    ' Sub returns only after the log window is closed.
                    Prozess.WaitForExit()
                End If
            End If
        Catch ex As System.Exception
            Dim SB As New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>s_ZeigeLog_mit_Standardanwendung",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#Region "Sub für Protokollbereinigung"

    ' *** ------------------------------------------------------------ ***
    ' ***  Sub:   s_alte_LogDateien_loeschen
    ' *** --------------------------------------------------------------
    ' *  Param    Integer Timeinterval: Alter in Tagen
    ' *  Global   m_Alter_in_Minuten
    ' *           m_Dateien_geloescht
    ' *           f_Datei_loeschen in rekursiv- Routine
    ' *           m_leere_Ordner_geloescht
    ' *           s_rekursiv_loeschen
    ' *           m_Dateien_gesamt
    ' *  Return   -
    ' *** ------------------------------------------------------------ ***
    Public Sub s_alte_LogDateien_loeschen(ByVal Alter_in_Tagen As Integer)
        Try
            ' Alter in Tagen auf Minuten umrechnen
            m_Alter_in_Minuten = Alter_in_Tagen * 24 * 60
            ' The counters are reset before the walk because s_rekursiv_loeschen only adds to
            ' them. The limit computed above is days times 1440, for example 7 days give 10080
            ' minutes.
            m_Dateien_geloescht = 0
            m_leere_Ordner_geloescht = 0
            m_Dateien_gesamt = 0
            ' rekursiv die Ordner durchwandern und Logdateien löschen
            s_rekursiv_loeschen(Globales.Ordner_Logs)
            ' Rückgabewert zusammenstellen ...
            Dim SB As New System.Text.StringBuilder
            ' Builds the German summary, choosing singular or plural for each count; for 3
            ' deleted, 7 days, 10 found and 1 folder it reads "3 Protokolle (älter als 7 Tage) von
            ' 10 vorgefundenen Protokollen und 1 leeren Ordner gelöscht."
            With SB
                .Append(m_Dateien_geloescht.ToString)
                If m_Dateien_geloescht <> 1 Then
                    .Append(" Protokolle (älter als ")
                Else
                    .Append(" Protokoll (älter als ")
                End If
                .Append(Alter_in_Tagen.ToString)
                If Alter_in_Tagen <> 1 Then
                    .Append(" Tage) von ")
                Else
                    .Append(" Tag) von ")
                End If
                .Append(m_Dateien_gesamt.ToString)
                If m_Dateien_gesamt <> 1 Then
                    .Append(" vorgefundenen Protokollen")
                Else
                    .Append(" vorgefundenem Protokoll")
                End If
                .Append(" und ")
                .Append(m_leere_Ordner_geloescht)
                ' A count of exactly 1 takes the singular form "leeren"; every other count, 0
                ' included, takes "leere".
                If m_leere_Ordner_geloescht <> 1 Then
                    .Append(" leere")
                Else
                    .Append(" leeren")
                End If
                .Append(" Ordner gelöscht.")
            End With
            ' String bereitstellen
            m_Logsbereinigung = SB.ToString

        Catch ex As System.Exception
            ' Only failures while building the summary arrive here, since s_rekursiv_loeschen
            ' handles its own; m_Logsbereinigung then keeps the text of the previous cleanup.
            Dim SB As New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>s_alte_LogDateien_loeschen",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ' *** ------------------------------------------------------------ ***
    ' ***  Routine:   s_rekursiv_loeschen
    ' *** --------------------------------------------------------------
    ' *  Param    Ordner
    ' *  Global   m_Alter_in_Minuten
    ' *           m_Dateien_geloescht
    ' *           f_Datei_loeschen
    ' *           m_leere_Ordner_geloescht
    ' *           f_Ordner_loeschen
    ' *           m_Dateien_gesamt
    ' *  Return   -
    ' *** ------------------------------------------------------------ ***
    Private Sub s_rekursiv_loeschen(ByVal Ordner As String)
        ' An exception here, such as a folder that cannot be listed, stops only this folder's
        ' walk; a caller higher up the recursion carries on with its next subfolder.
        Try
            Dim Datei As String
            Dim iAlter_Minuten As Integer
            ' Durch alle Dateien in dem Ordner gehen
            For Each Datei In Directory.GetFiles(Ordner)
                ' Statistik hochzählen
                m_Dateien_gesamt += 1
                ' Datumsinformation holen ... und vergleichen
                iAlter_Minuten = 0
                ' Age is the difference in minutes between the file's FileDateTime and now; only
                ' files strictly older than the limit are deleted, so with 0 days any file whose
                ' age is above 0 minutes qualifies.
                iAlter_Minuten = CInt(DateDiff(DateInterval.Minute, FileDateTime(Datei), Now))
                If iAlter_Minuten > m_Alter_in_Minuten Then
                    ' The counter moves only when the helper reports success, so a file that could
                    ' not be deleted is counted as found but not as deleted.
                    If f_Datei_loeschen(Datei) Then
                        m_Dateien_geloescht += 1
                    End If
                End If
            Next
            ' Durch alle Unter-Ordner in diesem Ordner gehen
            Dim Unterordner As String
            ' Each subfolder is cleaned first and checked afterwards; it is removed only when no
            ' files and no folders remain, so nested empty folders disappear bottom-up. The
            ' starting folder itself is never deleted, because only subfolders are checked.
            For Each Unterordner In Directory.GetDirectories(Ordner)
                ' Rekursiver(!) Aufruf, um den Unterordner und seine Unterordner zu durchsuchen
                s_rekursiv_loeschen(Unterordner)
                ' Prüfen ob nach der rekursiven Bereinigung des Unterordner der Unterordner tatsächlich leer ist
                If Directory.GetFiles(Unterordner).Length <= 0 AndAlso
                    Directory.GetDirectories(Unterordner).Length <= 0 Then
                    If f_Ordner_loeschen(Unterordner) Then
                        m_leere_Ordner_geloescht += 1
                    End If
                End If
            Next

        Catch ex As System.Exception
            Dim SB As New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>s_rekursiv_loeschen",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ' *** ------------------------------------------------------------ ***
    ' ***  Funktion:  f_Datei_loeschen
    ' *** --------------------------------------------------------------
    ' *  Param    Dateiname mit Pfad
    ' *  Return   Boolean: True - gelöscht; False - nicht gelöscht
    ' *** ------------------------------------------------------------ ***
    Private Function f_Datei_loeschen(ByVal Datei As String) As Boolean
        ' DeleteFile with SendToRecycleBin moves the file to the recycle bin instead of removing
        ' it for good; OnlyErrorDialogs keeps the shell silent unless the operation fails.
        Try
            ' Datei in Papierkorb verschieben
            My.Computer.FileSystem.DeleteFile(Datei, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            Return True
        Catch ex As System.Exception
            Dim SB As New System.Text.StringBuilder
            With SB
                .Append("FEHLER beim Löschen von Datei """)
                .Append(Datei)
                .Append("""")
            End With
            ' The failure is first written as a line to the log and then shown; returning False
            ' leaves m_Dateien_geloescht unchanged.
            s_ZeilenSchreiben(SB)
            SB = New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>f_Datei_loeschen",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Return False
        End Try
    End Function

    ' *** ------------------------------------------------------------ ***
    ' ***  Funktion:  f_Ordner_loeschen
    ' *** --------------------------------------------------------------
    ' *  Param    Ordnername
    ' *  Return   Boolean: True - gelöscht; False - nicht gelöscht
    ' *** ------------------------------------------------------------ ***
    Private Function f_Ordner_loeschen(ByVal Ordner As String) As Boolean
        ' Moves the whole folder to the recycle bin; s_rekursiv_loeschen calls this only for
        ' folders it found empty.
        Try
            ' Ordner in Papierkorb verschieben
            My.Computer.FileSystem.DeleteDirectory(Ordner, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            Return True
        Catch ex As System.Exception
            Dim SB As New System.Text.StringBuilder
            With SB
                .Append("FEHLER beim Löschen von Ordner """)
                .Append(Ordner)
                .Append("""")
            End With
            ' Reports like f_Datei_loeschen; returning False leaves m_leere_Ordner_geloescht
            ' unchanged.
            s_ZeilenSchreiben(SB)
            SB = New System.Text.StringBuilder
            With SB
                .AppendLine(ex.Message)
                .AppendLine(ex.StackTrace)
            End With
            System.Windows.Forms.MessageBox.Show(SB.ToString,
                                                 "Fehler in NS_Logging>f_Ordner_loeschen",
                                                 System.Windows.Forms.MessageBoxButtons.OK,
                                                 System.Windows.Forms.MessageBoxIcon.Error,
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Return False
        End Try
    End Function

#End Region

End Module
End Namespace
