' Stand-in for Windows's robocopy.exe, which is not on this machine. It copies for real with the
' options that YARCGUI's job dialog writes:
'   robocopy <Quelle> <Ziel> [Dateimasken] [Optionen]
' Any other option is accepted and named in the header as not evaluated. The exit code carries
' robocopy's bits: 1 files copied, 2 extra files or folders, 8 copies failed, 16 fatal error.
Imports System.Text

Module Programm

    ' Counts: row 0 folders, row 1 files; columns total, copied, skipped, extra, failed.
    Private ReadOnly m_Zahlen(1, 4) As Integer
    Private ReadOnly m_Ausgaben As New List(Of TextWriter)
    Private ReadOnly m_Schalter As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly m_Masken As New List(Of String)
    Private ReadOnly m_XF As New List(Of String)
    Private ReadOnly m_XD As New List(Of String)
    Private ReadOnly m_NichtAusgewertet As New List(Of String)
    Private ReadOnly m_Bekannt As String() = {"S", "E", "LEV", "MIR", "PURGE", "MOV", "MOVE", "CREATE", "L", "XF", "XD", "XO", "XN", "XX", "XL", "MAX", "MIN", "R", "W",
                                              "LOG", "LOG+", "UNILOG", "UNILOG+", "TEE", "NJH", "NJS", "NFL", "NDL", "NS", "NP", "SAVE", "JOB", "SD", "DD", "IF"}

    Private Function f_IstSchalter(ByVal Arg As String) As Boolean
        ' "/tmp/x" is a path, "/LOG:/tmp/x" and "/E" are options.
        Return Arg.StartsWith("/") AndAlso Not Arg.Substring(1).Split(":"c)(0).Contains("/")
    End Function

    Private Function f_Hat(ByVal Name As String) As Boolean
        Return m_Schalter.ContainsKey(Name)
    End Function

    Private Function f_Zahl(ByVal Name As String, ByVal Standard As Long) As Long
        Return If(f_Hat(Name), CLng(m_Schalter(Name)), Standard)
    End Function

    Private Sub s_Zeile(ByVal Text As String)
        For Each Ausgabe As TextWriter In m_Ausgaben
            Ausgabe.WriteLine(Text)
        Next
    End Sub

    ''' <summary>
    ''' Replaces each /JOB:name by the lines of that file, as /SAVE:name wrote them.
    ''' </summary>
    Private Function f_Argumente(ByVal Args As String()) As List(Of String)
        Dim Liste As New List(Of String)
        For Each Arg As String In Args
            If Arg.StartsWith("/JOB:", StringComparison.OrdinalIgnoreCase) Then
                ' Each line of the job file becomes one argument exactly as read. Robocopy's own
                ' job files carry "::" remarks after the options, but this stub does not strip
                ' them, so such a line is taken whole.
                Liste.AddRange(File.ReadAllLines(f_Jobdatei(Arg.Substring(5))))
            Else
                Liste.Add(Arg)
            End If
        Next
        Return Liste
    End Function

    Private Function f_Jobdatei(ByVal Name As String) As String
        Return If(Path.HasExtension(Name), Name, Name & ".RCJ")
    End Function

    Function Main(ByVal Args As String()) As Integer
        Dim Quelle As String = Nothing
        Dim Ziel As String = Nothing
        Dim Liste As List(Of String)
        Try
            Liste = f_Argumente(Args)
        Catch ex As Exception
            Console.WriteLine("FEHLER: Jobdatei: " & ex.Message)
            Return 16
        End Try
        Dim Letzte As List(Of String) = m_Masken
        For Each Arg As String In Liste
            If Not f_IstSchalter(Arg) Then
                If Letzte IsNot m_Masken Then
                    Letzte.Add(Arg)
                ElseIf Quelle Is Nothing Then
                    Quelle = Arg
                ElseIf Ziel Is Nothing Then
                    Ziel = Arg
                Else
                    m_Masken.Add(Arg)
                End If
                Continue For
            End If
            Dim Teile As String() = Arg.Substring(1).Split(New Char() {":"c}, 2)
            Dim Name As String = Teile(0).ToUpperInvariant
            m_Schalter(Name) = If(Teile.Length > 1, Teile(1), String.Empty)
            Letzte = If(Name = "XF", m_XF, If(Name = "XD", m_XD, m_Masken))
            If Name = "SD" Then Quelle = Teile(1)
            If Name = "DD" Then Ziel = Teile(1)
            If Array.IndexOf(m_Bekannt, Name) < 0 Then m_NichtAusgewertet.Add(Arg)
        Next
        If m_Masken.Count = 0 Then m_Masken.Add("*.*")

        If f_Hat("SAVE") Then
            Dim Zeilen As New List(Of String) From {"/SD:" & Quelle, "/DD:" & Ziel, "/IF"}
            Zeilen.AddRange(m_Masken)
            Zeilen.AddRange(Liste.FindAll(Function(A) f_IstSchalter(A) AndAlso Not A.StartsWith("/SAVE:", StringComparison.OrdinalIgnoreCase) AndAlso
                                                     Not A.StartsWith("/SD:", StringComparison.OrdinalIgnoreCase) AndAlso Not A.StartsWith("/DD:", StringComparison.OrdinalIgnoreCase)))
            File.WriteAllLines(f_Jobdatei(m_Schalter("SAVE")), Zeilen.ToArray)
        End If

        Dim Protokoll As TextWriter = Nothing
        Try
            For Each Art As String In New String() {"LOG", "LOG+", "UNILOG", "UNILOG+"}
                If f_Hat(Art) Then
                    Dim Zeichensatz As Encoding = If(Art.StartsWith("UNI"), Encoding.Unicode, Encoding.GetEncoding(850))
                    Protokoll = New StreamWriter(m_Schalter(Art), Art.EndsWith("+"), Zeichensatz) With {.AutoFlush = True}
                    m_Ausgaben.Add(Protokoll)
                End If
            Next
        Catch ex As Exception
            Console.WriteLine("FEHLER: Protokolldatei: " & ex.Message)
            Return 16
        End Try
        If Protokoll Is Nothing OrElse f_Hat("TEE") Then m_Ausgaben.Add(Console.Out)

        Try
            Return f_Kopieren(Quelle, Ziel, Liste)
        Finally
            If Protokoll IsNot Nothing Then Protokoll.Close()
        End Try
    End Function

    Private Function f_Kopieren(ByVal Quelle As String, ByVal Ziel As String, ByVal Liste As List(Of String)) As Integer
        Dim Strich As New String("-"c, 79)
        If Not f_Hat("NJH") Then
            s_Zeile(Strich)
            s_Zeile("   ROBOCOPY (Stand-in von YARCGUI)")
            s_Zeile(Strich)
            s_Zeile("  Gestartet: " & Now.ToString)
            s_Zeile("     Quelle: " & Quelle)
            s_Zeile("       Ziel: " & Ziel)
            s_Zeile("    Dateien: " & String.Join(" ", m_Masken))
            s_Zeile("   Optionen: " & String.Join(" ", Liste.FindAll(AddressOf f_IstSchalter)))
            If m_NichtAusgewertet.Count > 0 Then s_Zeile("  Nicht ausgewertet: " & String.Join(" ", m_NichtAusgewertet))
            s_Zeile(Strich)
        End If
        If String.IsNullOrEmpty(Quelle) OrElse Not Directory.Exists(Quelle) OrElse String.IsNullOrEmpty(Ziel) Then
            s_Zeile("FEHLER: Quellordner """ & Quelle & """ existiert nicht.")
            Return 16
        End If

        Dim Ebenen As Long = If(f_Hat("S") OrElse f_Hat("E") OrElse f_Hat("MIR") OrElse f_Hat("MOVE"), Long.MaxValue, f_Zahl("LEV", 1))
        s_Ordner(Quelle, Ziel, 1, Ebenen)

        If Not f_Hat("NJS") Then
            s_Zeile(Strich)
            s_Zeile(String.Format("{0,15}{1,11}{2,11}{3,14}{4,9}{5,9}", "", "Insgesamt", "Kopiert", "Übersprungen", "Extras", "Fehler"))
            For Zeile As Integer = 0 To 1
                s_Zeile(String.Format("{0,15}{1,11}{2,11}{3,14}{4,9}{5,9}", If(Zeile = 0, "Verzeichnisse:", "Dateien:"),
                                      m_Zahlen(Zeile, 0), m_Zahlen(Zeile, 1), m_Zahlen(Zeile, 2), m_Zahlen(Zeile, 3), m_Zahlen(Zeile, 4)))
            Next
            s_Zeile("    Beendet: " & Now.ToString)
        End If
        ' Robocopy sets bit 4 for mismatched files or folders, but this stub never sets it, so
        ' this function can return only the bits 1, 2 and 8.
        Dim Ergebnis As Integer = 0
        If m_Zahlen(1, 1) > 0 Then Ergebnis = Ergebnis Or 1
        If m_Zahlen(0, 3) + m_Zahlen(1, 3) > 0 Then Ergebnis = Ergebnis Or 2
        If m_Zahlen(0, 4) + m_Zahlen(1, 4) > 0 Then Ergebnis = Ergebnis Or 8
        Return Ergebnis
    End Function

    Private Function f_Passt(ByVal Name As String, ByVal Masken As List(Of String)) As Boolean
        For Each Maske As String In Masken
            ' Masks go through the VB Like operator, where # matches any single digit and [..]
            ' matches a character set. Robocopy's wildcards know only * and ?, so a mask that
            ' contains # or [ matches differently here than in robocopy.
            If Name Like Maske.Replace("*.*", "*") OrElse Name.ToUpperInvariant Like Maske.Replace("*.*", "*").ToUpperInvariant Then Return True
        Next
        Return False
    End Function

    Private Sub s_Ordner(ByVal Quelle As String, ByVal Ziel As String, ByVal Ebene As Long, ByVal Ebenen As Long)
        Dim NurListe As Boolean = f_Hat("L")
        Dim Leer As Boolean = f_Hat("E") OrElse f_Hat("MIR") OrElse f_Hat("MOVE") OrElse f_Hat("LEV") OrElse Ebene = 1
        m_Zahlen(0, 0) += 1
        If Directory.Exists(Ziel) Then
            m_Zahlen(0, 2) += 1
        Else
            m_Zahlen(0, 1) += 1
            If Leer AndAlso Not NurListe Then Directory.CreateDirectory(Ziel)
        End If
        If Not f_Hat("NDL") Then s_Zeile(String.Format("{0,12}  {1}", Directory.GetFiles(Quelle).Length, Quelle))

        For Each Datei As String In Directory.GetFiles(Quelle)
            Dim Name As String = Path.GetFileName(Datei)
            If Not f_Passt(Name, m_Masken) OrElse f_Passt(Name, m_XF) Then Continue For
            Dim Info As New FileInfo(Datei)
            If Info.Length > f_Zahl("MAX", Long.MaxValue) OrElse Info.Length < f_Zahl("MIN", 0) Then Continue For
            m_Zahlen(1, 0) += 1
            Dim ZielDatei As New FileInfo(Path.Combine(Ziel, Name))
            Dim Grund As String = "Neue Datei"
            If ZielDatei.Exists Then
                ' Times within a second count as equal: file systems keep them in other precisions.
                Dim Abstand As Double = (Info.LastWriteTimeUtc - ZielDatei.LastWriteTimeUtc).TotalSeconds
                Select Case True
                    Case ZielDatei.Length = Info.Length AndAlso Math.Abs(Abstand) < 1 : Grund = Nothing
                    Case Abstand <= -1 : Grund = If(f_Hat("XO"), Nothing, "Älter")
                    Case Abstand >= 1 : Grund = If(f_Hat("XN"), Nothing, "Neuer")
                    Case Else : Grund = "Geändert"
                End Select
            ElseIf f_Hat("XL") Then
                Grund = Nothing
            End If
            If Grund Is Nothing Then
                m_Zahlen(1, 2) += 1
                Continue For
            End If
            If Not f_Hat("NFL") Then s_Zeile(String.Format("    {0,-12}{1,14}  {2}", Grund, If(f_Hat("NS"), "", CStr(Info.Length)), Name))
            If NurListe OrElse f_DateiKopieren(Info, ZielDatei.FullName) Then
                m_Zahlen(1, 1) += 1
            Else
                m_Zahlen(1, 4) += 1
            End If
        Next

        If Directory.Exists(Ziel) Then
            For Each Datei As String In Directory.GetFiles(Ziel)
                Dim Name As String = Path.GetFileName(Datei)
                If f_Hat("XX") OrElse File.Exists(Path.Combine(Quelle, Name)) OrElse Not f_Passt(Name, m_Masken) OrElse f_Passt(Name, m_XF) Then Continue For
                m_Zahlen(1, 3) += 1
                If Not f_Hat("NFL") Then s_Zeile("    *EXTRA Datei  " & Name)
                If f_Hat("PURGE") OrElse f_Hat("MIR") Then
                    If Not NurListe Then File.Delete(Datei)
                End If
            Next
        End If

        If Ebene >= Ebenen Then Return
        For Each Unterordner As String In Directory.GetDirectories(Quelle)
            Dim Name As String = Path.GetFileName(Unterordner)
            If f_Passt(Name, m_XD) OrElse m_XD.Contains(Unterordner) Then Continue For
            Dim ZielOrdner As String = Path.Combine(Ziel, Name)
            s_Ordner(Unterordner, ZielOrdner, Ebene + 1, Ebenen)
            If f_Hat("MOVE") AndAlso Not NurListe AndAlso Directory.GetFileSystemEntries(Unterordner).Length = 0 Then Directory.Delete(Unterordner)
        Next
        If Directory.Exists(Ziel) AndAlso Not f_Hat("XX") Then
            For Each Extra As String In Directory.GetDirectories(Ziel)
                If Directory.Exists(Path.Combine(Quelle, Path.GetFileName(Extra))) OrElse f_Passt(Path.GetFileName(Extra), m_XD) Then Continue For
                m_Zahlen(0, 3) += 1
                If Not f_Hat("NDL") Then s_Zeile("    *EXTRA Verzeichnis  " & Extra)
                If (f_Hat("PURGE") OrElse f_Hat("MIR")) AndAlso Not NurListe Then Directory.Delete(Extra, True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies with /R:n retries, /W:n seconds apart; /CREATE makes a zero-length file; /MOV and
    ''' /MOVE delete the source afterwards.
    ''' </summary>
    Private Function f_DateiKopieren(ByVal Info As FileInfo, ByVal ZielDatei As String) As Boolean
        Dim Versuche As Long = f_Zahl("R", 1000000)
        Do
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(ZielDatei))
                If f_Hat("CREATE") Then
                    File.WriteAllBytes(ZielDatei, New Byte() {})
                Else
                    Info.CopyTo(ZielDatei, True)
                End If
                File.SetLastWriteTimeUtc(ZielDatei, Info.LastWriteTimeUtc)
                If f_Hat("MOV") OrElse f_Hat("MOVE") Then Info.Delete()
                Return True
            Catch ex As Exception
                s_Zeile("FEHLER beim Kopieren von " & Info.FullName & ": " & ex.Message)
                If Versuche <= 0 Then Return False
                Versuche -= 1
                Threading.Thread.Sleep(CInt(f_Zahl("W", 30)) * 1000)
            End Try
        Loop
    End Function

End Module
