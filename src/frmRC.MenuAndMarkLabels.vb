' Declares the form's event-bound controls: picture boxes, labels, panels, combo boxes, list box,
' text boxes and buttons, several grouped under the SMD panel and group boxes. It also handles two
' menu commands. Exit saves the user settings before closing the application, and the about
' command toggles the about window open or hidden. Two helpers set the visibility of the thirteen
' labels Label6_0 through Label6_12 together, so callers switch that whole group at once rather
' than label by label.
Partial Public Class frmRC

    ''' <summary>
    ''' Declaring these fields WithEvents is what lets Handles clauses in any part of this partial
    ''' class attach to their events. Reassigning one of these fields moves the handlers to the new
    ''' control automatically.
    ''' </summary>
    Friend WithEvents PicR2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblR2_0 As System.Windows.Forms.Label
    Friend WithEvents Label5_Pr As System.Windows.Forms.Label
    Friend WithEvents LblR_Pr As System.Windows.Forms.Label
    Friend WithEvents PanelCe As System.Windows.Forms.Panel
    Friend WithEvents PicCe1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblCe_2 As System.Windows.Forms.Label
    Friend WithEvents LblCe_3 As System.Windows.Forms.Label
    Friend WithEvents LblCe_1 As System.Windows.Forms.Label
    Friend WithEvents LblCe_0 As System.Windows.Forms.Label
    Friend WithEvents PicCe1kv As System.Windows.Forms.PictureBox
    Friend WithEvents LblCeKv_2 As System.Windows.Forms.Label
    Friend WithEvents LblCeKv_3 As System.Windows.Forms.Label
    Friend WithEvents LblCeKv_1 As System.Windows.Forms.Label
    Friend WithEvents Label1kv_2 As System.Windows.Forms.Label
    Friend WithEvents Label1kv_1 As System.Windows.Forms.Label
    Friend WithEvents Label1kv_3 As System.Windows.Forms.Label
    Friend WithEvents LblCeKv_0 As System.Windows.Forms.Label
    Friend WithEvents Label1kv_0 As System.Windows.Forms.Label
    Friend WithEvents PicCe2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelCe1 As System.Windows.Forms.Panel
    Friend WithEvents PanelCe2 As System.Windows.Forms.Panel
    Friend WithEvents LblCem_0 As System.Windows.Forms.Label
    Friend WithEvents Label1m_0 As System.Windows.Forms.Label
    Friend WithEvents LblCem_2 As System.Windows.Forms.Label
    Friend WithEvents Label1m_2 As System.Windows.Forms.Label
    Friend WithEvents LblCem_1 As System.Windows.Forms.Label
    Friend WithEvents Label1m_1 As System.Windows.Forms.Label
    Friend WithEvents PanelCet As System.Windows.Forms.Panel
    Friend WithEvents LblCet_1 As System.Windows.Forms.Label
    Friend WithEvents Label1t_1 As System.Windows.Forms.Label
    Friend WithEvents LblCet_0 As System.Windows.Forms.Label
    Friend WithEvents Label1t_0 As System.Windows.Forms.Label
    Friend WithEvents LblCet_3 As System.Windows.Forms.Label
    Friend WithEvents Label1t_3 As System.Windows.Forms.Label
    Friend WithEvents PicCet As System.Windows.Forms.PictureBox
    Friend WithEvents Label1t_2 As System.Windows.Forms.Label
    Friend WithEvents LblCet_2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblC_5 As System.Windows.Forms.Label
    Friend WithEvents Label8_5 As System.Windows.Forms.Label
    Friend WithEvents Label9_5 As System.Windows.Forms.Label
    Friend WithEvents LblC2_5 As System.Windows.Forms.Label
    Friend WithEvents TxtStatus As System.Windows.Forms.TextBox
    Friend WithEvents BtnP As System.Windows.Forms.Button
    Friend WithEvents PanelRSMD As System.Windows.Forms.Panel
    Friend WithEvents GrpSMDKodMark As System.Windows.Forms.GroupBox
    Friend WithEvents LstSMD As System.Windows.Forms.ListBox
    Friend WithEvents CboSMD1 As System.Windows.Forms.ComboBox
    Friend WithEvents CboSMD2 As System.Windows.Forms.ComboBox
    Friend WithEvents CboSMD4 As System.Windows.Forms.ComboBox
    Friend WithEvents CboSMD3 As System.Windows.Forms.ComboBox
    Friend WithEvents LblListSMD As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GrpOprMarkPoNomSMD As System.Windows.Forms.GroupBox
    Friend WithEvents TxtOprMarkPoNomSMD As System.Windows.Forms.TextBox
    Friend WithEvents CboOm_mOm As System.Windows.Forms.ComboBox
    Friend WithEvents ButMarkPoNomSMD As System.Windows.Forms.Button
    Friend WithEvents TxtRezM_Po_NSMD As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Settings are saved first because Application.Exit begins shutting the application down. Any
    ''' user setting changed since the last save would be lost if the order were reversed.
    ''' </summary>
    Private Sub ВыходToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВыходToolStripMenuItem.Click
        My.Settings.Save()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The abo flag is cleared on every click, whether the window is being shown or hidden. Because
    ''' the window is hidden by setting Visible to False rather than closed, the same FrmAbout
    ''' instance is reused. A second click hides it and a third shows it again.
    ''' </summary>
    Private Sub ОПрограммеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОПрограммеToolStripMenuItem.Click
        abo = False
        If Not FrmAbout.Visible Then
            FrmAbout.Show()
        Else : FrmAbout.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets all thirteen labels from Label6_0 through Label6_12 visible, so the group never ends up
    ''' partly shown. Calling it when the labels are already visible changes nothing. It is private,
    ''' so only code inside frmRC can show the group.
    ''' </summary>
    Private Sub AllMetkiShow()
        Label6_0.Visible = True
        Label6_1.Visible = True
        Label6_2.Visible = True
        Label6_3.Visible = True
        Label6_4.Visible = True
        Label6_5.Visible = True
        Label6_6.Visible = True
        Label6_7.Visible = True
        Label6_8.Visible = True
        Label6_9.Visible = True
        Label6_10.Visible = True
        Label6_11.Visible = True
        Label6_12.Visible = True
    End Sub

    ''' <summary>
    ''' Mirror of AllMetkiShow over the same thirteen labels, but declared Public. Code outside
    ''' frmRC can therefore hide the group, while showing it again must go through the form itself.
    ''' </summary>
    Public Sub AllMetkiHid()
        Label6_0.Visible = False
        Label6_1.Visible = False
        Label6_2.Visible = False
        Label6_3.Visible = False
        Label6_4.Visible = False
        Label6_5.Visible = False
        Label6_6.Visible = False
        Label6_7.Visible = False
        Label6_8.Visible = False
        Label6_9.Visible = False
        Label6_10.Visible = False
        Label6_11.Visible = False
        Label6_12.Visible = False
    End Sub

End Class
