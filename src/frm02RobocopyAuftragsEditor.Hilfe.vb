' Attaches German help texts to the job editor form's controls and holds the job being edited. On
' load, s_Hilfe builds a HelpProvider and a ToolTip into m_hlpJob and m_TTP, then calls the
' section methods in a fixed order; the section shown here writes its texts into both objects.
' Errors are logged and flagged on the start form rather than stopping the load. After the help
' texts, s_Init runs, and the report and target text boxes lose their built-in context menus.
Partial Public Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

    Private WithEvents txtZielordner As System.Windows.Forms.TextBox
    Private WithEvents txtBemerkung As System.Windows.Forms.TextBox
    Private WithEvents grpRCVersion As System.Windows.Forms.GroupBox
    Private WithEvents cms00KW As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cms00TDJ As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cms01KW As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cms01TDJ As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cms02KW As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cms02TDJ As System.Windows.Forms.ToolStripMenuItem

    'Auftrag
    ''' <summary>
    ''' The job edited by this form. The setter stores any value without a check, Nothing included.
    ''' </summary>
    Public Property pp_RCAuftrag() As KL_RCAuftrag
        Get
            Return m_RCAuftrag
        End Get
        Set(ByVal Value As KL_RCAuftrag)
            m_RCAuftrag = Value
        End Set
    End Property

    ' Tooltipps

    ' *** Sub ***

    Private Sub frm02RobocopyAuftragsEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Help texts are attached before s_Init runs. Because s_Hilfe catches its own exceptions,
        ' a failure there still lets s_Init and the context-menu reset run.
        s_Hilfe()
        s_Init()
        ' Mono's TextBox brings a ContextMenu of its own, which hides the placeholder menus.
        txtZielordner.ContextMenu = Nothing
        txtBerichtOrdner.ContextMenu = Nothing
        txtBerichtName.ContextMenu = Nothing
    End Sub

    Private Sub s_Hilfe()
        Try
            ' Each call replaces both objects. The section methods dereference m_hlpJob and m_TTP,
            ' so these two lines must stay ahead of the calls below.
            m_hlpJob = New HelpProvider
            m_TTP = New ToolTip

            ' An exception escaping one section skips every section after it; the catch below logs
            ' it once.
            s_Hilfe_Allgemein()
            s_Hilfe_Kopieroptionen()
            s_Hilfe_Dateiauswahloptionen()
            s_Hilfe_Blacklist()
            s_Hilfe_Wiederholungsoptionen()
            s_Hilfe_Protokollierungsoptionen()
            s_Hilfe_Auftragsoptionen()
        Catch ex As System.Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            ' Stores 2 in the start form's log-line entry keyed by ppFehlerzeilen, the same step
            ' the section methods use in their own catch.
            frm00Startformular.ppLogZeilen(nmsLogging.Mo_Logfunktionen.ppFehlerzeilen) = 2
        End Try
    End Sub

    Private Sub s_Hilfe_Allgemein()
        Try

            ' HelpProvider shows each string as a popup when the user presses F1 while that
            ' control has focus.
            With m_hlpJob
                .SetHelpString(btnBefOptErz, "Anzeige der aktuellen Befehlszeilenoptionen.")
                .SetHelpString(Cancel_Button, "Abbruch.")
                .SetHelpString(OK_Button, "Speichern.")
                .SetHelpString(btnBefOptErz, "Anzeige der aktuellen Befehlszeilenoptionen.")

                .SetHelpString(txtBefehlszeile, "Befehlszeilenoptionenanzeige.")
                .SetHelpString(txtBemerkung, "Bemerkung. Frei zu vergeben.")
                .SetHelpString(txtQuellordner, "Quellordner :: ""Laufwerk:\Pfad"" oder ""\\Server\Freigabe\Pfad"".")
                .SetHelpString(txtZielordner, "Zielordner :: ""Laufwerk:\Pfad"" oder ""\\Server\Freigabe\Pfad"". Rechtsklicken für Platzhalter.")
                .SetHelpString(chkZielAnlegen, "Wenn der Zielordner nicht existiert versucht YARCGUI diesen anzulegen.")
                .SetHelpString(livFile, "Datei :: Zu kopierende Dateien (Namen/Platzhalter: Standard ist ""*.*"").")
            End With

            'Init ToolTipp
            With m_TTP
                ' These repeat the help strings above but show on mouse hover, so when one text
                ' changes, its twin in the other block must change too.
                .SetToolTip(btnBefOptErz, "Anzeige der aktuellen Befehlszeilenoptionen.")
                .SetToolTip(Cancel_Button, "Abbruch.")
                .SetToolTip(OK_Button, "Speichern.")
                .SetToolTip(btnBefOptErz, "Anzeige der aktuellen Befehlszeilenoptionen.")

                .SetToolTip(txtBefehlszeile, "Befehlszeilenoptionenanzeige.")
                .SetToolTip(txtBemerkung, "Bemerkung. Frei zu vergeben.")
                .SetToolTip(txtQuellordner, "Quellordner :: ""Laufwerk:\Pfad"" oder ""\\Server\Freigabe\Pfad"".")
                .SetToolTip(txtZielordner, "Zielordner :: ""Laufwerk:\Pfad"" oder ""\\Server\Freigabe\Pfad"". Rechtsklicken für Platzhalter.")
                .SetToolTip(chkZielAnlegen, "Wenn der Zielordner nicht existiert versucht YARCGUI diesen anzulegen.")
                .SetToolTip(livFile, "Datei :: Zu kopierende Dateien (Namen/Platzhalter: Standard ist ""*.*"").")
            End With
        Catch ex As System.Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            frm00Startformular.ppLogZeilen(nmsLogging.Mo_Logfunktionen.ppFehlerzeilen) = 2
        End Try
    End Sub

End Class
