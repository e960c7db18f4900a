' Filters keystrokes in the SMD marking box to digits and decimal separators.
Partial Public Class frmRC

    Private Sub TxtOprMarkPoNomSMD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOprMarkPoNomSMD.KeyPress
        ' A typed period comes back as a comma.
        e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890,.")
    End Sub

    Private Sub TxtOprMarkPoNomSMD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOprMarkPoNomSMD.TextChanged

    End Sub
End Class
