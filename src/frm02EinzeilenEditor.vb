''' <summary>
''' Dialog for editing one line of text: the caller sets pp_Dateiname before showing it, Load copies
''' that value into txtName, OK stores the edited text back and closes with DialogResult OK, and
''' Cancel closes leaving the stored value unchanged.
''' </summary>
Public Class frm02EinzeilenEditor


    Private m_Dateiname As String = String.Empty


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        m_Dateiname = txtName.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frm02EinzeilenEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty or Nothing value leaves txtName with whatever text the designer gave it.
        If Not String.IsNullOrEmpty(m_Dateiname) Then
            txtName.Text = m_Dateiname
        End If
    End Sub

    Public Property pp_Dateiname() As String
        Get
            Return m_Dateiname
        End Get
        Set(ByVal value As String)
            m_Dateiname = value
        End Set
    End Property

    Private Sub btnMaxBreite_Click(sender As Object, e As EventArgs) Handles btnMaxBreite.Click
        With Me
            ' Widens the form to the primary screen's working-area width at x 0, keeping its
            ' current top and height.
            .SetBounds(0, .Bounds.Y, Screen.PrimaryScreen.WorkingArea.Width, .Bounds.Height)
        End With
    End Sub
End Class
