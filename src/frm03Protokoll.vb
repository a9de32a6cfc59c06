' Displays one log file inside an MDI parent window. The constructor copies the job ID, file path
' and encoding from a klsProtokoll. The Load event then calls s_DateiLaden, which reads the file
' either as RTF or as plain text in that encoding, and reports length, encoding and status in the
' status strip. On closing, the form hands its ppIDX to the parent's ppFensterZu.
Imports System.IO
Imports YARCGUI.nmsLogging

Public Class frm03Protokoll

    ''' <summary>
    ''' Index reported to the MDI parent on closing; stays 0 unless the creator assigns it.
    ''' </summary>
    Public ppIDX As Integer = 0
    Public ppAuftragsID As String = String.Empty
    Public ppProtokoll As String = String.Empty
    Public ppZeichensatz As System.Text.Encoding = System.Text.Encoding.Default

    Public Sub New(ByVal P As klsProtokoll)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf ein.
        With Me
            .ppAuftragsID = P.AuftragsID
            .ppProtokoll = P.Protokoll
            ' An encoding name or code page unknown to GetEncoding throws here, before the form
            ' loads.
            .ppZeichensatz = System.Text.Encoding.GetEncoding(P.Zeichensatz)
        End With

    End Sub

    Private Sub frm03Protokoll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Me.s_DateiLaden()

    End Sub

    Public Sub s_DateiLaden()

        Try

            If Not String.IsNullOrEmpty(Me.ppProtokoll) Then

                Me.Text = Me.ppProtokoll

                If My.Computer.FileSystem.FileExists(Me.ppProtokoll) Then

                    ' The comparison ignores case, so "LOG.RTF" loads as RTF; every other
                    ' extension is read as text.
                    If System.IO.Path.GetExtension(Me.ppProtokoll).ToLower.Equals(".rtf") Then

                        ' RTF Datei laden
                        Me.ETB00.LoadFile(Me.ppProtokoll, System.Windows.Forms.RichTextBoxStreamType.RichText)
                        ' LoadFile does not use ppZeichensatz, so this reset only changes what the
                        ' status line shows.
                        Me.ppZeichensatz = System.Text.Encoding.Default

                    Else

                        ' Textdatei laden
                        Using Sr As StreamReader = New System.IO.StreamReader(Me.ppProtokoll, Me.ppZeichensatz)
                            Me.ETB00.Text = Sr.ReadToEnd()
                        End Using

                    End If

                    With Me
                        ' No decimals, with digit grouping: 12345 characters show as "12.345" or
                        ' "12,345" depending on culture.
                        .sst00Laenge.Text = "Textlänge: " & FormatNumber(.ETB00.TextLength, 0, TriState.False, TriState.UseDefault, TriState.True)
                        .sst00Zeichensatz.Text = "Zeichensatz: " & Me.ppZeichensatz.CodePage & " - " & .ppZeichensatz.EncodingName
                        .sst00Meldung.Text = "Datei """ & .ppProtokoll & """ geladen."
                    End With

                Else

                    With Me
                        .sst00Laenge.Text = String.Empty
                        .sst00Zeichensatz.Text = String.Empty
                        .sst00Meldung.Text = "Datei """ & .ppProtokoll & """ existiert nicht!"
                    End With

                End If

            Else

                With Me
                    .sst00Laenge.Text = String.Empty
                    .sst00Zeichensatz.Text = String.Empty
                    .sst00Meldung.Text = "Kein Protokoll angegeben!"
                End With

            End If

        Catch Ex As System.Exception

            s_EX(Ex)

        End Try

    End Sub

    Private Sub frm03Protokoll_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Requires the form to be a child of a frm03ProtokolleMDI.
        CType(Me.MdiParent, frm03ProtokolleMDI).ppFensterZu = Me.ppIDX

    End Sub

End Class
