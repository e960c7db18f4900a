Partial Public Class FrmProg

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The page is chosen by the first two characters of the selected tab's caption, so every
        ' caption must keep a distinct prefix; renaming a tab changes or drops its link.
        ' A caption with no matching prefix opens nothing.
        Select Case Mid(TabControl1.SelectedTab.Text, 1, 2)
            Case "Tr"
                Process.Start("http://www.vendorsite.example/transistors.htm")
            Case "LP"
                Process.Start("http://www.vendorsite.example/rus/lpts.htm")
            Case "HG"
                Process.Start("http://www.vendorsite.example/houseguard.htm")
            Case "T-"
                Process.Start("http://www.vendorsite.example/rus/t-r.htm")
            Case "Te"
                Process.Start("http://www.vendorsite.example/rus/tcl.htm")
            Case "IC"
                Process.Start("http://www.vendorsite.example/connectr.htm")
            Case "US"
                Process.Start("http://www.vendorsite.example/rus/usbs.htm")
        End Select


    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Process.Start("http://www.vendorsite.example/rus/")
    End Sub
    Private Sub TabControl1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected
        Button1.Text = "Подробнее о " & TabControl1.SelectedTab.Text & "..."
    End Sub

    Private Sub FrmProg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selected is not raised for the tab shown at start, so the first tab's caption is set
        ' here.
        Button1.Text = "Подробнее о " & TabControl1.SelectedTab.Text & "..."
    End Sub


    Private Sub TabOhran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabOhran.Click

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

    End Sub
End Class
