' Declares the controls of the form frmRC as Friend WithEvents fields. Any code in the same
' assembly can reach them, and methods can subscribe to their events through Handles clauses. The
' set covers a tray icon with a context menu and its items, a tooltip and a help provider, a list
' box, a combo box, a button, two radio buttons, three panels, three picture boxes and numbered
' Label fields grouped by prefix. Because each field is WithEvents, assigning a new instance moves
' Handles-bound handlers from the old control to the new one. Renaming a field means renaming it
' in every Handles clause that names it.
Partial Public Class frmRC

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' One ToolTip component serves many controls: each control's tip text is kept inside this
    ''' component through SetToolTip, not on the control itself.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Friend WithEvents ChkGost As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A NotifyIcon shows its icon in the notification area only while its Visible property is True
    ''' and an Icon is assigned.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click of whatever control or NotifyIcon has it assigned as
    ''' its ContextMenuStrip.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ВыходToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ОПрограммеToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A HelpProvider stores help text or topics per control through its Set methods and shows them
    ''' when the user presses F1 while that control has focus.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ГлавноеОкноToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LstTipDet As System.Windows.Forms.ListBox
    Friend WithEvents LblListIdx As System.Windows.Forms.Label
    Friend WithEvents Cmd6 As System.Windows.Forms.Button
    Friend WithEvents LblR_5 As System.Windows.Forms.Label
    Friend WithEvents Label5_5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboTKS As System.Windows.Forms.ComboBox
    Friend WithEvents PanelR2 As System.Windows.Forms.Panel
    Friend WithEvents LblR2_5 As System.Windows.Forms.Label
    Friend WithEvents Label7_5 As System.Windows.Forms.Label
    Friend WithEvents LblR2_4 As System.Windows.Forms.Label
    Friend WithEvents LblR2_3 As System.Windows.Forms.Label
    Friend WithEvents LblR2_2 As System.Windows.Forms.Label
    Friend WithEvents LblR2_1 As System.Windows.Forms.Label
    Friend WithEvents Label7_4 As System.Windows.Forms.Label
    Friend WithEvents Label7_3 As System.Windows.Forms.Label
    Friend WithEvents Label7_2 As System.Windows.Forms.Label
    Friend WithEvents Label7_1 As System.Windows.Forms.Label
    Friend WithEvents Label7_0 As System.Windows.Forms.Label
    Friend WithEvents PanelC As System.Windows.Forms.Panel
    Friend WithEvents LblC_2 As System.Windows.Forms.Label
    Friend WithEvents Label8_2 As System.Windows.Forms.Label
    Friend WithEvents LblC_4 As System.Windows.Forms.Label
    Friend WithEvents LblC_3 As System.Windows.Forms.Label
    Friend WithEvents LblC_1 As System.Windows.Forms.Label
    Friend WithEvents LblC_0 As System.Windows.Forms.Label
    Friend WithEvents Label8_4 As System.Windows.Forms.Label
    Friend WithEvents Label8_3 As System.Windows.Forms.Label
    Friend WithEvents Label8_1 As System.Windows.Forms.Label
    Friend WithEvents Label8_0 As System.Windows.Forms.Label
    Friend WithEvents PicC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelR As System.Windows.Forms.Panel
    Friend WithEvents LblR_4 As System.Windows.Forms.Label
    Friend WithEvents LblR_3 As System.Windows.Forms.Label
    Friend WithEvents LblR_2 As System.Windows.Forms.Label
    Friend WithEvents LblR_1 As System.Windows.Forms.Label
    Friend WithEvents Label5_4 As System.Windows.Forms.Label
    Friend WithEvents Label5_3 As System.Windows.Forms.Label
    Friend WithEvents Label5_2 As System.Windows.Forms.Label
    Friend WithEvents Label5_1 As System.Windows.Forms.Label
    Friend WithEvents Label5_0 As System.Windows.Forms.Label
    Friend WithEvents PicR1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblR_0 As System.Windows.Forms.Label
    Friend WithEvents PicC2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9_0 As System.Windows.Forms.Label
    Friend WithEvents Label9_4 As System.Windows.Forms.Label
    Friend WithEvents Label9_3 As System.Windows.Forms.Label
    Friend WithEvents Label9_2 As System.Windows.Forms.Label
    Friend WithEvents Label9_1 As System.Windows.Forms.Label
    Friend WithEvents LblC2_3 As System.Windows.Forms.Label
    Friend WithEvents LblC2_2 As System.Windows.Forms.Label
    Friend WithEvents LblC2_1 As System.Windows.Forms.Label
    Friend WithEvents LblC2_0 As System.Windows.Forms.Label
    Friend WithEvents LblC2_4 As System.Windows.Forms.Label
    ''' <summary>
    ''' When both radio buttons sit in the same container, checking one automatically unchecks the
    ''' other, so at most one of them is checked there at a time.
    ''' </summary>
    Friend WithEvents RButMarkPoNom As System.Windows.Forms.RadioButton
    Friend WithEvents RButNomPoMark As System.Windows.Forms.RadioButton
#End Region
End Class
