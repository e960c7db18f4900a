Partial Public Class FrmAbout

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Hidden, not closed, so the same instance is shown again next time.
        Me.Visible = False
    End Sub

    Private Sub FrmAbout_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' With abo True the caller has set an error caption and text, which stay as they are.
        If Not Me.Visible Or abo Then Exit Sub
        Me.Text = "О программе"
        TextBoxDescription.Text = My.Application.Info.Title & vbCrLf & _
            "Версия " & My.Application.Info.Version.ToString & vbCrLf & vbCrLf & _
            My.Application.Info.Description
    End Sub

End Class
