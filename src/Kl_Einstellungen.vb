' Holds application settings as public fields with defaults, and Klon produces a separate instance
' carrying the same values, so an edited copy can be discarded without touching the original.
Imports YARCGUI.nmsLogging.Mo_Logfunktionen
Imports YARCGUI.nmsGlobales
Public Class Kl_Einstellungen

    Public YARCGUI As String = Globales.ProduktBezeichnung
    Public LogAlter As Decimal = 7


    Public XP010_Exe As String = String.Empty
    Public XP026_Exe As String = String.Empty
    Public XP027_Exe As String = String.Empty

    Public KeinKonsolenfenster As Boolean = False
    Public Taskleistensymbolstart As Boolean = False
    Public KeineBallontipps As Boolean = False
    Public AutoLauf As Boolean = False


    ''' <summary>
    ''' Klon copies every field by hand, so a field added to the class must also be added here or
    ''' the clone keeps its default; on an exception it passes ex to s_EX and returns Nothing, which
    ''' callers must check.
    ''' </summary>
    Friend Function Klon() As Kl_Einstellungen
        Try

            Dim objKlon As New Kl_Einstellungen
            With objKlon
                .AutoLauf = Me.AutoLauf
                .KeineBallontipps = Me.KeineBallontipps
                .KeinKonsolenfenster = Me.KeinKonsolenfenster
                .LogAlter = Me.LogAlter
                .Taskleistensymbolstart = Me.Taskleistensymbolstart
                .XP010_Exe = Me.XP010_Exe
                .XP026_Exe = Me.XP026_Exe
                .XP027_Exe = Me.XP027_Exe
                .YARCGUI = Me.YARCGUI
            End With
            Return objKlon
        Catch ex As Exception
            s_EX(ex)
            Return Nothing
        End Try
    End Function
End Class
