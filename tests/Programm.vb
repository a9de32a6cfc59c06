Imports YARCGUI

''' <summary>
''' The program's main window as the program itself holds it (the default instance), and what the
''' tests share.
''' </summary>
Module Programm

    Function Hauptfenster() As frm00Startformular
        Dim Fenster As frm00Startformular = Global.YARCGUI.My.MyProject.Forms.frm00Startformular
        If Not Fenster.Visible Then Fenster.Show()
        Return Fenster
    End Function

    ''' <summary>
    ''' The texts of the log list of Fenster.
    ''' </summary>
    Function Meldungen(ByVal Fenster As frm00Startformular) As List(Of String)
        Dim Texte As New List(Of String)
        For Each Zeile As ListViewItem In Fenster.lvwLog.Items
            Texte.Add(Zeile.SubItems(2).Text)
        Next
        Return Texte
    End Function

    Function NeuerOrdner() As String
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "yarcgui-test-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Ordner)
        Return Ordner
    End Function

    Function Auftrag(ByVal Quelle As String, ByVal Ziel As String, ByVal Optionen As String) As KL_RCAuftrag
        Dim Neu As New KL_RCAuftrag
        With Neu
            .Quelle = Quelle
            .Ziel = Ziel
            .Optionen = Optionen
            .RCVersion = "XP027"
            .Markiert = True
        End With
        Return Neu
    End Function

    ''' <summary>
    ''' Pumps messages until Bis holds, for at most Sekunden.
    ''' </summary>
    Sub Warten(ByVal Bis As Func(Of Boolean), ByVal Sekunden As Integer)
        Dim Ende As Date = Now.AddSeconds(Sekunden)
        Do Until Bis() OrElse Now > Ende
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Runs Aktion on the message loop while a modal dialog of type T is open, as soon as one is.
    ''' </summary>
    Sub BeiDialog(Of T As Form)(ByVal Aktion As Action(Of T))
        Dim Zeitgeber As New Timer With {.Interval = 100}
        AddHandler Zeitgeber.Tick, Sub()
                                       For Each Offen As Form In Application.OpenForms
                                           If TypeOf Offen Is T AndAlso Offen.Visible AndAlso Offen.Modal Then
                                               Zeitgeber.Stop()
                                               Aktion(DirectCast(Offen, T))
                                               Return
                                           End If
                                       Next
                                   End Sub
        Zeitgeber.Start()
    End Sub

End Module

<CollectionDefinition("Programm")>
Public Class ProgrammSammlung
    Implements ICollectionFixture(Of Programmende)
End Class

''' <summary>
''' Closes the program's windows after the last test, so that no tray icon is left to Mono's
''' finalizer, which fails once the X connection is gone.
''' </summary>
Public Class Programmende
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList
            Fenster.Close()
        Next
    End Sub

End Class
