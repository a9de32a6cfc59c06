' Works out the product name, the version and all folder and settings-file paths once, inside the
' module constructor, which runs before Globales is first used, and creates the folders there. The
' properties only return these stored strings. klsFensterPositionIO and klsFindeOptionenIO take
' their file paths from here. All paths lie below the application's own folder.
Imports System.IO

Namespace nmsGlobales
Module Globales
    Private m_ProduktName As String
    Private m_ProduktVersion As String
    Private m_ProduktBezeichnung As String
    Private m_Ordner As String
    Private m_Ordner_Ausg As String
    Private m_Ordner_Hilfe As String
    Private m_Ordner_Jobs As String
    Private m_Ordner_Logs As String
    Private m_Ordner_Konf As String
    Private m_Ordner_Konf_AuftragsListen As String
    Private m_Ordner_Skripts As String
    Private m_Datei_FensterPosition As String
    Private m_Datei_FindeOptionen As String

#Region "properties"
    Public ReadOnly Property ProduktName() As String
        Get
            ProduktName = m_ProduktName
        End Get
    End Property

    Public ReadOnly Property ProduktVersion() As String
        Get
            ProduktVersion = m_ProduktVersion
        End Get
    End Property

    Public ReadOnly Property ProduktBezeichnung() As String
        Get
            ProduktBezeichnung = m_ProduktBezeichnung
        End Get
    End Property
    Public ReadOnly Property Ordner() As String
        Get
            Ordner = m_Ordner
        End Get
    End Property

    Public ReadOnly Property Ordner_Ausg() As String
        Get
            Ordner_Ausg = m_Ordner_Ausg
        End Get
    End Property

    Public ReadOnly Property Ordner_Hilfe() As String
        Get
            Ordner_Hilfe = m_Ordner_Hilfe
        End Get
    End Property

    Public ReadOnly Property Ordner_Jobs() As String
        Get
            Ordner_Jobs = m_Ordner_Jobs
        End Get
    End Property

    Public ReadOnly Property Ordner_Konf() As String
        Get
            Ordner_Konf = m_Ordner_Konf
        End Get
    End Property

    Public ReadOnly Property Ordner_Konf_AuftragsListen() As String
        Get
            Ordner_Konf_AuftragsListen = m_Ordner_Konf_AuftragsListen
        End Get
    End Property

    Public ReadOnly Property Ordner_Logs() As String
        Get
            Ordner_Logs = m_Ordner_Logs
        End Get
    End Property

    Public ReadOnly Property Ordner_Skripts() As String
        Get
            Ordner_Skripts = m_Ordner_Skripts
        End Get
    End Property

    Public ReadOnly Property Datei_FensterPosition() As String
        Get
            Datei_FensterPosition = m_Datei_FensterPosition
        End Get
    End Property
    Public ReadOnly Property Datei_FindeOptionen() As String
        Get
            Datei_FindeOptionen = m_Datei_FindeOptionen
        End Get
    End Property

#End Region
    Sub New()
        m_ProduktName = My.Application.Info.ProductName
        m_ProduktVersion = My.Application.Info.Version.Build.ToString & "." & My.Application.Info.Version.Revision.ToString
        m_ProduktBezeichnung = My.Application.Info.ProductName & " " & m_ProduktVersion

        m_Ordner = My.Application.Info.DirectoryPath
        m_Ordner_Ausg = Path.Combine(m_Ordner, "Ausg")
        m_Ordner_Hilfe = Path.Combine(m_Ordner, "Hilfe")
        m_Ordner_Jobs = Path.Combine(m_Ordner, "Jobs")
        m_Ordner_Logs = Path.Combine(m_Ordner, "Logs")
        m_Ordner_Konf = Path.Combine(m_Ordner, "Konf")
        m_Ordner_Konf_AuftragsListen = Path.Combine(m_Ordner_Konf, "AuftragsListen")
        m_Ordner_Skripts = Path.Combine(m_Ordner, "Skripts")


        ' Both settings files go into Konf, which is created below, so the IO classes can write
        ' there without creating folders themselves.
        m_Datei_FensterPosition = Path.Combine(m_Ordner_Konf, "FensterPosition.YARCGUI")
        m_Datei_FindeOptionen = Path.Combine(m_Ordner_Konf, "FindeOptionen.YARCGUI")

        ' Verzeichnisse anlegen
        Directory.CreateDirectory(m_Ordner_Hilfe)
        ' CreateDirectory also creates missing parent folders and does nothing for folders that
        ' already exist, so these calls are harmless on every start. If a folder cannot be
        ' created, the exception escapes the module constructor, and Globales stays unusable for
        ' the rest of the run.
        Directory.CreateDirectory(m_Ordner_Jobs)
        Directory.CreateDirectory(m_Ordner_Logs)
        Directory.CreateDirectory(m_Ordner_Ausg)

        Directory.CreateDirectory(m_Ordner_Konf)
        Directory.CreateDirectory(m_Ordner_Konf_AuftragsListen)
        Directory.CreateDirectory(m_Ordner_Skripts)

    End Sub
End Module
End Namespace
