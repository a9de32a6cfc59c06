' Holds jobs in an ArrayList and moves them between the list and a ListView. The vonListview
' methods append rows to whatever the list already holds, while zuListview replaces the whole
' content of the view.
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Strings

''' <summary>
''' Lets XmlSerializer write and read the untyped elements as KL_RCAuftrag.
''' </summary>
<XmlInclude(GetType(KL_RCAuftrag))> _
Public Class Kl_RCAuftragsliste
    Inherits ArrayList

    Friend Sub zuListview(ByRef LiV As ListView)

        LiV.Items.Clear()
        For Each Element As KL_RCAuftrag In Me
            LiV.Items.Add(Element.zuListviewItem)
        Next

    End Sub
    Friend Sub imListviewEinfuegen(ByRef LiV As ListView)

        Dim Element As KL_RCAuftrag
        Dim LiVx As ListViewItem
        Dim Index As Integer = 0
        ' New rows go before the first selected row, or after the last row when nothing is
        ' selected. For example, with rows 0 to 4, row 2 selected and two jobs, the jobs take
        ' indices 2 and 3.
        If LiV.SelectedItems.Count > 0 Then
            Index = LiV.SelectedItems.Item(0).Index
        Else
            Index = LiV.Items.Count
        End If

        LiV.SelectedIndices.Clear()
        For Each Element In Me
            ' The fresh ID separates each inserted copy from the row it came from, and it also
            ' changes the element in this list.
            Element.AuftragsID = Guid.NewGuid.ToString
            LiVx = Element.zuListviewItem
            LiV.Items.Insert(Index, LiVx)
            LiVx.EnsureVisible()
            LiVx.Selected = True
            Index += 1
        Next
    End Sub

    Friend Sub vonListview(ByVal LiV As ListView)

        For Each Element As ListViewItem In LiV.Items
            Add(New KL_RCAuftrag(Element))
        Next

    End Sub

    Friend Sub vonListviewChecked(ByRef LiV As ListView)

        For Each Element As ListViewItem In LiV.CheckedItems
            Add(New KL_RCAuftrag(Element))
        Next

    End Sub

    Friend Sub vonListviewSelect(ByRef LiV As ListView)

        For Each Element As ListViewItem In LiV.SelectedItems
            Add(New KL_RCAuftrag(Element))
        Next

    End Sub

End Class
