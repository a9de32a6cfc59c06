Imports YARCGUI

Public Class StartformularTests

    <Fact>
    Public Sub Start_zeigt_Einstellungen_und_Bereinigung_im_Log()
        Dim Haupt As frm00Startformular = Global.YARCGUI.My.MyProject.Forms.frm00Startformular
        Haupt.Show()
        Dim Texte As New List(Of String)
        For Each Zeile As ListViewItem In Haupt.lvwLog.Items
            Texte.Add(Zeile.SubItems(2).Text)
        Next
        Assert.Contains(Texte, Function(T) T.StartsWith("Einstellung"))
        Assert.Contains(Texte, Function(T) T.Contains("Protokoll"))
    End Sub

End Class
