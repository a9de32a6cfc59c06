Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Diagnostics

Imports YARCGUI.nmsLogging
Imports YARCGUI.nmsGlobales

Public Class frm01EinstellungsEditor
    Private ReadOnly m_Datei_Einstellungen As String = Path.Combine(Globales.Ordner_Konf, "Einstellungen.YARCGUI")
    ''' <summary>
    ''' If a file exists at this second location, the constructor moves it onto
    ''' m_Datei_Einstellungen.
    ''' </summary>
    Private ReadOnly m_Datei_Einstellungen_ALT As String = Path.Combine(Globales.Ordner, "Einstellungen.ini")
    ''' <summary>
    ''' Working settings object; loading replaces it with a new instance rather than filling it in.
    ''' </summary>
    Private m_Einstellungen As New Kl_Einstellungen

#Region "Form Validierungsresultate"
    ''' <summary>
    ''' Set to True when a matching robocopy.exe is found by the search or picked by the user; only
    ''' s_RoboCopyExeFinden resets them to False.
    ''' </summary>
    Private m_XP010_gefunden As Boolean = False
    Private m_XP026_gefunden As Boolean = False
    Private m_XP027_gefunden As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()

        Mo_Logfunktionen.s_ZeileSchreiben(Globales.ProduktBezeichnung)
        ' The overwrite argument True means that when both files exist, the one from the program
        ' folder replaces the one in the config folder.
        If My.Computer.FileSystem.FileExists(Me.m_Datei_Einstellungen_ALT) Then My.Computer.FileSystem.MoveFile(Me.m_Datei_Einstellungen_ALT, Me.m_Datei_Einstellungen, True)
    End Sub
    Friend Function f_alte_LogDateien_loeschen() As String
        ' Passes the configured maximum log age to the logging module, then returns the cleanup
        ' result that module exposes.
        Mo_Logfunktionen.s_alte_LogDateien_loeschen(Convert.ToInt32(Me.m_Einstellungen.LogAlter))
        Return Mo_Logfunktionen.ppLogsbereinigung
    End Function
    ''' <summary>
    ''' Returns True only if the settings file exists after writing; on any exception it logs it,
    ''' sets the error-line entry in frm00Startformular.ppLogZeilen to 2 and returns False.
    ''' </summary>
    Friend Function f_Einstellungen_speichern() As Boolean
        Try
            Me.m_Einstellungen.YARCGUI = Globales.ProduktBezeichnung
            Me.m_Einstellungen.LogAlter = Me.numLogAlter.Value
            ' The exe paths are taken from the label texts, so paths picked with the Find buttons
            ' reach the settings object only here.
            Me.m_Einstellungen.XP010_Exe = Me.lblXP010.Text
            Me.m_Einstellungen.XP026_Exe = Me.lblXP026.Text
            Me.m_Einstellungen.XP027_Exe = Me.lblXP027.Text
            Me.m_Einstellungen.KeinKonsolenfenster = Me.chkKeinKonsolenfenster.Checked
            Me.m_Einstellungen.Taskleistensymbolstart = Me.chkTaskleistensymbolstart.Checked
            Me.m_Einstellungen.KeineBallontipps = Me.chkKeineBallontipps.Checked
            Me.m_Einstellungen.AutoLauf = Me.chkAutoLauf.Checked

            ' Because the old file is removed first, the File.Exists check below reports whether
            ' this write produced a file.
            If File.Exists(Me.m_Datei_Einstellungen) Then File.Delete(Me.m_Datei_Einstellungen)

            ' Writes UTF-16 (Encoding.Unicode) with a byte-order mark; the reader below hands the
            ' raw stream to XmlSerializer, which detects the encoding from that mark.
            Using TW As New StreamWriter(Me.m_Datei_Einstellungen, False, System.Text.Encoding.Unicode)
                Dim objXmlserializer As New XmlSerializer(GetType(Kl_Einstellungen))
                objXmlserializer.Serialize(TW, Me.m_Einstellungen)
            End Using
            Return File.Exists(Me.m_Datei_Einstellungen)
        Catch EX As Exception
            Mo_Logfunktionen.s_EX(EX)
            frm00Startformular.ppLogZeilen(Mo_Logfunktionen.ppFehlerzeilen) = 2
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns a status message for the caller; when the file is missing, the controls keep their
    ''' current values. Deserialization errors are not caught here and reach the caller.
    ''' </summary>
    Friend Function f_Einstellungen_abrufen() As String
        Dim Text As String = "Einstellungsdatei existiert nicht."
        If File.Exists(Me.m_Datei_Einstellungen) Then
            Using Einst As New FileStream(Me.m_Datei_Einstellungen, FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim objXmlserializer As New XmlSerializer(GetType(Kl_Einstellungen))
                Me.m_Einstellungen = DirectCast(objXmlserializer.Deserialize(Einst), Kl_Einstellungen)
            End Using
            ' Only the upper bound is clamped, e.g. a stored 500 with a Maximum of 365 becomes 365
            ' in both the object and the control.
            If Me.m_Einstellungen.LogAlter > Me.numLogAlter.Maximum Then Me.m_Einstellungen.LogAlter = Me.numLogAlter.Maximum
            Me.numLogAlter.Value = Me.m_Einstellungen.LogAlter
            Me.chkKeinKonsolenfenster.Checked = Me.m_Einstellungen.KeinKonsolenfenster
            Me.chkTaskleistensymbolstart.Checked = Me.m_Einstellungen.Taskleistensymbolstart
            Me.chkKeineBallontipps.Checked = Me.m_Einstellungen.KeineBallontipps
            Me.chkAutoLauf.Checked = Me.m_Einstellungen.AutoLauf
            Text = "Einstellungen wiederhergestellt."
        End If
        ' Runs whether or not a file was loaded, so the labels and flags are always refreshed.
        Me.s_RoboCopyExeFinden()
        Return Text
    End Function
    Private Sub s_RoboCopyExeFinden()
        Try
            ' Snapshot of the stored paths taken before the search, because s_RCValidierung
            ' overwrites the exe paths in m_Einstellungen as it finds files.
            Dim Backup_oEinstellungen As Kl_Einstellungen = Me.m_Einstellungen.Klon

            Me.m_XP010_gefunden = False
            Me.lblXP010.Text = "unbestimmt"
            Me.m_XP026_gefunden = False
            Me.lblXP026.Text = "unbestimmt"
            Me.m_XP027_gefunden = False
            Me.lblXP027.Text = "unbestimmt"
            ' Search order matters: a later find for the same slot replaces an earlier one, so the
            ' stored paths checked last win over the standard folders whenever they still exist.
            Me.s_RCValidierung(Path.Combine(My.Computer.FileSystem.SpecialDirectories.ProgramFiles, "Windows Resource Kits\Tools"), False)
            Me.s_RCValidierung(Environment.SystemDirectory, False)
            ' Only the application folder is searched together with all its subfolders.
            Me.s_RCValidierung(My.Application.Info.DirectoryPath, True)
            ' These are file paths rather than folders; s_RCValidierung checks them directly. A
            ' value such as the placeholder "unbestimmt" simply fails File.Exists.
            Me.s_RCValidierung(Backup_oEinstellungen.XP010_Exe, False)
            Me.s_RCValidierung(Backup_oEinstellungen.XP026_Exe, False)
            Me.s_RCValidierung(Backup_oEinstellungen.XP027_Exe, False)
        Catch EX As Exception
            Mo_Logfunktionen.s_EX(EX)
        End Try
    End Sub
    ''' <summary>
    ''' DSO may be a folder or a file. For the folder "C:\Windows\System32" it checks
    ''' "C:\Windows\System32\robocopy.exe"; for the file "D:\Tools\robocopy.exe" it checks that file
    ''' and sets DSO to "D:\Tools" for the recursion.
    ''' </summary>
    Private Sub s_RCValidierung(ByVal DSO As String, Optional ByVal Rekursiv As Boolean = True)
        Try
            Dim RC_Pfad As String = DSO
            If My.Computer.FileSystem.DirectoryExists(DSO) Then
                RC_Pfad = Path.Combine(DSO, "robocopy.exe")
            Else
                DSO = Path.GetDirectoryName(DSO)
            End If

            If File.Exists(RC_Pfad) Then
                Dim VersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(RC_Pfad)
                With VersionInfo
                    ' The version is trimmed and uppercased, so " xp026 " matches "XP026". A file
                    ' without a ProductVersion throws here; the exception is logged and recursion
                    ' for that folder is skipped.
                    Select Case .ProductVersion.Trim.ToUpper
                        Case "XP010"
                            Me.m_XP010_gefunden = True
                            Me.lblXP010.Text = RC_Pfad
                            Me.m_Einstellungen.XP010_Exe = RC_Pfad
                            Me.lblV_XP010.ForeColor = Color.Black
                        Case "XP026"
                            Me.m_XP026_gefunden = True
                            Me.lblXP026.Text = RC_Pfad
                            Me.m_Einstellungen.XP026_Exe = RC_Pfad
                            Me.lblV_XP026.ForeColor = Color.Black
                        Case "XP027"
                            Me.m_XP027_gefunden = True
                            Me.lblXP027.Text = RC_Pfad
                            Me.m_Einstellungen.XP027_Exe = RC_Pfad
                            Me.lblV_XP027.ForeColor = Color.Black
                        ' Any other version string is filed in the XP027 slot.
                        Case Else
                            Me.m_XP027_gefunden = True
                            Me.lblXP027.Text = RC_Pfad
                            Me.m_Einstellungen.XP027_Exe = RC_Pfad
                            Me.lblV_XP027.ForeColor = Color.Black
                    End Select
                End With
            End If

            ' Recursive calls use the default Rekursiv = True, so the whole subtree is walked. An
            ' exception in one call, such as access denied, is logged and ends only that call; the
            ' caller moves on to its next subfolder.
            If Rekursiv Then
                For Each Ordner As String In Directory.GetDirectories(DSO)
                    Me.s_RCValidierung(Ordner)
                Next
            End If
        Catch EX As Exception
            Mo_Logfunktionen.s_EX(EX)
        End Try
    End Sub
    Private Sub frm01EinstellungsEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.s_txtAutoLauf_Text_setzen()
    End Sub
    Private Sub s_txtAutoLauf_Text_setzen()
        Dim sauto As New StringBuilder
        With sauto
            .AppendLine("wenn markiert läuft der Programmstart wie folgt:")
            .AppendLine("    - laden der Einstellungen.")
            .AppendLine("    - laden der Robocopyauftragsliste.")
            .AppendLine("    - 10 Sekunden auf Abbruch durch Benutzer warten.")
            .AppendLine("    - Robocopyauftragsliste abarbeiten.")
            .Append("    - Programm beendet sich selbst.")
            Me.txtAutoLauf.Text = .ToString
        End With
    End Sub
    ''' <summary>
    ''' Closes without saving; m_Einstellungen keeps whatever was loaded or found.
    ''' </summary>
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Yes or No tells the caller whether saving succeeded; the dialog closes in both cases.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If f_Einstellungen_speichern() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Else
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Starts in the folder of the current path if that file exists, otherwise in the application
    ''' folder; the filter only offers files named robocopy.exe. The version dialog is shown, but
    ''' its result is ignored, so any picked file is accepted for this slot. Only the label and the
    ''' flag change; pp_XP010 keeps returning the old path until the settings are saved.
    ''' </summary>
    Private Sub btnFindXP010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindXP010.Click
        Using FileOD As New OpenFileDialog
            With FileOD
                If File.Exists(Me.lblXP010.Text) Then
                    .InitialDirectory = Path.GetDirectoryName(Me.lblXP010.Text)
                Else
                    .InitialDirectory = My.Application.Info.DirectoryPath
                End If
                .Multiselect = False
                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True
                .Filter = "robocopy.exe|robocopy.exe"
                .FilterIndex = 1
                If .ShowDialog = Windows.Forms.DialogResult.OK AndAlso .FileName.Length > 0 Then
                    Me.f_DateiVersionsInfo(.FileName)
                    Me.lblXP010.Text = .FileName
                    Me.m_XP010_gefunden = True
                    Me.lblV_XP010.ForeColor = Color.Black
                End If
            End With
        End Using
    End Sub
    ''' <summary>
    ''' Shows the version details of the path in the label, or a warning if that file does not
    ''' exist.
    ''' </summary>
    Private Sub btnInfoXP010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoXP010.Click
        If File.Exists(Me.lblXP010.Text) Then
            Me.f_DateiVersionsInfo(Me.lblXP010.Text)
        Else
            MessageBox.Show("Datei """ & Me.lblXP010.Text & """existiert nicht.", "Datei nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as btnFindXP010_Click, for the XP026 slot.
    ''' </summary>
    Private Sub btnFindXP026_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindXP026.Click
        Using FileOD As New OpenFileDialog
            With FileOD
                If File.Exists(Me.lblXP026.Text) Then
                    .InitialDirectory = Path.GetDirectoryName(Me.lblXP026.Text)
                Else
                    .InitialDirectory = My.Application.Info.DirectoryPath
                End If
                .Multiselect = False
                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True
                .Filter = "robocopy.exe|robocopy.exe"
                .FilterIndex = 1
                If .ShowDialog = Windows.Forms.DialogResult.OK AndAlso .FileName.Length > 0 Then
                    Me.f_DateiVersionsInfo(.FileName)
                    Me.lblXP026.Text = .FileName
                    Me.m_XP026_gefunden = True
                    Me.lblV_XP026.ForeColor = Color.Black
                End If
            End With
        End Using
    End Sub
    Private Sub btnInfoXP026_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoXP026.Click
        If File.Exists(Me.lblXP026.Text) Then
            Me.f_DateiVersionsInfo(Me.lblXP026.Text)
        Else
            MessageBox.Show("Datei """ & Me.lblXP026.Text & """existiert nicht.", "Datei nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as btnFindXP010_Click, for the XP027 slot.
    ''' </summary>
    Private Sub btnFindXP027_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindXP027.Click
        Using FileOD As New OpenFileDialog
            With FileOD
                If File.Exists(Me.lblXP027.Text) Then
                    .InitialDirectory = Path.GetDirectoryName(Me.lblXP027.Text)
                Else
                    .InitialDirectory = My.Application.Info.DirectoryPath
                End If
                .Multiselect = False
                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True
                .Filter = "robocopy.exe|robocopy.exe"
                .FilterIndex = 1
                If .ShowDialog = Windows.Forms.DialogResult.OK AndAlso .FileName.Length > 0 Then
                    Me.f_DateiVersionsInfo(.FileName)
                    Me.lblXP027.Text = .FileName
                    Me.lblV_XP027.ForeColor = Color.Black
                    Me.m_XP027_gefunden = True
                End If
            End With
        End Using
    End Sub
    Private Sub btnInfoXP027_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoXP027.Click
        If File.Exists(Me.lblXP027.Text) Then
            Me.f_DateiVersionsInfo(Me.lblXP027.Text)
        Else
            MessageBox.Show("Datei """ & Me.lblXP027.Text & """existiert nicht.", "Datei nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    ''' <summary>
    ''' Shows ProductName, ProductVersion and FileVersion in a message box and returns
    ''' ProductVersion. On failure it logs the error, sets the error-line entry in
    ''' frm00Startformular.ppLogZeilen to 2 and returns Nothing.
    ''' </summary>
    Friend Function f_DateiVersionsInfo(ByVal Datei As String) As String
        Try
            Dim VersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(Datei)
            Dim Meldung As New StringBuilder
            With VersionInfo
                Meldung.Append("ProductName: ")
                Meldung.AppendLine(.ProductName)
                Meldung.Append("ProductVersion: ")
                Meldung.AppendLine(.ProductVersion)
                Meldung.Append("FileVersion: ")
                ' Commas become dots, e.g. "5, 1, 10, 1027" is shown as "5. 1. 10. 1027"; the
                ' spaces stay.
                Meldung.AppendLine(Replace(.FileVersion, ",", "."))
                MessageBox.Show(Meldung.ToString, "Dateiinfo", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Return .ProductVersion
            End With
        Catch EX As Exception
            Mo_Logfunktionen.s_EX(EX)
            frm00Startformular.ppLogZeilen(Mo_Logfunktionen.ppFehlerzeilen) = 2
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The three path properties read m_Einstellungen, which the search and saving update but the
    ''' Find buttons do not.
    ''' </summary>
    Public ReadOnly Property pp_XP010() As String
        Get
            Return Me.m_Einstellungen.XP010_Exe
        End Get
    End Property
    Public ReadOnly Property pp_XP026() As String
        Get
            Return Me.m_Einstellungen.XP026_Exe
        End Get
    End Property
    Public ReadOnly Property pp_XP027() As String
        Get
            Return Me.m_Einstellungen.XP027_Exe
        End Get
    End Property
    ''' <summary>
    ''' True once this slot was filled by the search or the Find button during the current form's
    ''' lifetime.
    ''' </summary>
    Public ReadOnly Property pp_XP010_found() As Boolean
        Get
            Return Me.m_XP010_gefunden
        End Get
    End Property
    Public ReadOnly Property pp_XP026_found() As Boolean
        Get
            Return Me.m_XP026_gefunden
        End Get
    End Property
    Public ReadOnly Property pp_XP027_found() As Boolean
        Get
            Return Me.m_XP027_gefunden
        End Get
    End Property
    ''' <summary>
    ''' The option properties reflect the last loaded or saved values, not unsaved checkbox states.
    ''' </summary>
    Public ReadOnly Property pp_KeinKonsolenfenster() As Boolean
        Get
            Return Me.m_Einstellungen.KeinKonsolenfenster
        End Get
    End Property
    Public ReadOnly Property pp_Taskleistensymbolstart() As Boolean
        Get
            Return Me.m_Einstellungen.Taskleistensymbolstart
        End Get
    End Property
    Public ReadOnly Property pp_KeineBallontipps() As Boolean
        Get
            Return Me.m_Einstellungen.KeineBallontipps
        End Get
    End Property
    Public ReadOnly Property pp_AutoLauf() As Boolean
        Get
            Return Me.m_Einstellungen.AutoLauf
        End Get
    End Property
End Class
