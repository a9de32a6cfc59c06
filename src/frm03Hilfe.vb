' Builds a two-pane help viewer in which a tree navigates and a web browser shows the page. On
' load, the help folder Ordner_Hilfe is scanned: each .html file becomes a leaf, and each
' subfolder with an index.html becomes a node filled recursively. Selecting a node turns its tree
' path back into a file path and loads it. The two name fields are shared by the scan and must
' match the file names the selection handler rebuilds.
Imports YARCGUI.nmsLogging.Mo_Logfunktionen
Imports YARCGUI.nmsGlobales.Globales

''' <summary>
''' Zeigt die Hilfe in Form einer klassischen Helpbrowser-Ansicht.
''' Das heißt: Ein TreeView navigiert, ein WebBrowser zeigt an.
''' </summary>
''' <remarks></remarks>
Public Class frm03Hilfe
    ''' <summary>
    ''' The comparison is against a lowercased extension, so "Seite.HTML" still matches this value.
    ''' </summary>
    Private m_html As String = ".html"
    Private m_indexhtml As String = "index.html"

    ''' <summary>
    ''' Formular initialisieren.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm03Hilfe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "YARCGUI-Hilfe"
        s_Aufforsten()
    End Sub

    ''' <summary>
    ''' Treeview mit Hilfetexten füllen.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_Aufforsten()
        Try
            For Each strDatei As String In System.IO.Directory.GetFiles(Ordner_Hilfe)
                If System.IO.Path.GetExtension(strDatei).ToLower.Equals(m_html) Then
                    Dim nodDatei As TreeNode = New TreeNode(System.IO.Path.GetFileNameWithoutExtension(strDatei))
                    hlpBaum.Nodes.Add(nodDatei)
                End If
            Next

            ' A subfolder without an index.html is skipped together with everything beneath it,
            ' since only folders that pass this test are recursed into.
            For Each strOrdner As String In System.IO.Directory.GetDirectories(Ordner_Hilfe)
                If My.Computer.FileSystem.FileExists(System.IO.Path.Combine(strOrdner, m_indexhtml)) Then
                    Dim nodOrdner As TreeNode = New TreeNode(System.IO.Path.GetFileName(strOrdner))
                    s_AufforstenRekursiv(strOrdner, nodOrdner)
                    hlpBaum.Nodes.Add(nodOrdner)
                End If
            Next
        Catch ex As Exception
            ' Logs the failure and sets the start form's error-line entry to 2; nodes added before
            ' the failure stay in the tree.
            s_EX(ex)
            frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub

    ''' <summary>
    ''' The same as above but now being recursive.
    ''' </summary>
    ''' <param name="Ordner">Ordner, der untersucht werden soll.</param>
    ''' <param name="Knoten">Knoten, der gefüllt werden soll.</param>
    ''' <remarks></remarks>
    Private Sub s_AufforstenRekursiv(ByVal Ordner As String, ByVal Knoten As TreeNode)
        Try
            For Each strDatei As String In System.IO.Directory.GetFiles(Ordner)
                ' A folder's own index.html is left out here because the folder node itself opens
                ' that page.
                If System.IO.Path.GetExtension(strDatei).ToLower.Equals(m_html) AndAlso _
                        Not System.IO.Path.GetFileName(strDatei).ToLower.Equals(m_indexhtml) Then
                    Dim nodDatei As TreeNode = New TreeNode(System.IO.Path.GetFileNameWithoutExtension(strDatei))
                    Knoten.Nodes.Add(nodDatei)
                End If
            Next

            For Each strOrdner As String In System.IO.Directory.GetDirectories(Ordner)
                If My.Computer.FileSystem.FileExists(System.IO.Path.Combine(strOrdner, m_indexhtml)) Then
                    Dim nodOrdner As TreeNode = New TreeNode(System.IO.Path.GetFileName(strOrdner))
                    ' The child node is filled before it is attached. An exception inside a
                    ' subfolder is caught within that recursive call, so the remaining sibling
                    ' folders here are still scanned.
                    s_AufforstenRekursiv(strOrdner, nodOrdner)
                    Knoten.Nodes.Add(nodOrdner)
                End If
            Next
        Catch ex As Exception
            s_EX(ex)
            frm00Startformular.ppLogZeilen(ppFehlerzeilen) = 2
        End Try
    End Sub

    ''' <summary>
    ''' Behandelt die Auswahl einer Hilfeseite.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub hlpBaum_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles hlpBaum.AfterSelect
        ' Node texts are bare file or folder names, so FullPath rebuilds the relative path. For
        ' example, "Logging" under "Optionen" gives Ordner_Hilfe\Optionen\Logging.
        Dim strPath As String = System.IO.Path.Combine(Ordner_Hilfe, e.Node.FullPath)
        ' If a folder and a file share a name, the folder wins and its index.html is shown.
        ' Otherwise ".html" is appended, for example Logging.html.
        If My.Computer.FileSystem.DirectoryExists(strPath) Then
            strPath = System.IO.Path.Combine(strPath, "index.html")
        Else
            strPath = strPath & ".html"
        End If

        hlpBrowser.Url = New Uri(strPath)

    End Sub

    ''' <summary>
    ''' Hilfeformular schließen.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tooBtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tooBtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the navigation pane and swaps the button icon and tooltip so they offer the opposite
    ''' action.
    ''' </summary>
    Private Sub tooBtnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tooBtnSplit.Click
        With SplitContainer1
            If .Panel1Collapsed Then
                ' Falls eingeklappt: ausklappen.
                .Panel1Collapsed = False
                tooBtnSplit.Image = My.Resources.ListeEinklappen16
                tooBtnSplit.ToolTipText = "Inhaltsverzeichnis ausblenden"
            Else
                ' Falls sichtbar: einklappen.
                .Panel1Collapsed = True
                tooBtnSplit.Image = My.Resources.ListeAusklappen16
                tooBtnSplit.ToolTipText = "Inhaltsverzeichnis einblenden"
            End If

        End With
    End Sub
End Class
