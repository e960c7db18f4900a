Partial Class frmRC
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox0 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GrpOprNomPoMark As System.Windows.Forms.GroupBox
    Friend WithEvents Cmd5 As System.Windows.Forms.Button
    Friend WithEvents Cmd4 As System.Windows.Forms.Button
    Friend WithEvents Cmd3 As System.Windows.Forms.Button
    Friend WithEvents Cmd2 As System.Windows.Forms.Button
    Friend WithEvents Cmd1 As System.Windows.Forms.Button
    Friend WithEvents GrpOprMarkPoNom As System.Windows.Forms.GroupBox
    Friend WithEvents Label6_0 As System.Windows.Forms.Label
    Friend WithEvents Label6_3 As System.Windows.Forms.Label
    Friend WithEvents Label6_2 As System.Windows.Forms.Label
    Friend WithEvents Label6_1 As System.Windows.Forms.Label
    Friend WithEvents Label6_9 As System.Windows.Forms.Label
    Friend WithEvents Label6_8 As System.Windows.Forms.Label
    Friend WithEvents Label6_7 As System.Windows.Forms.Label
    Friend WithEvents Label6_6 As System.Windows.Forms.Label
    Friend WithEvents Label6_5 As System.Windows.Forms.Label
    Friend WithEvents Label6_4 As System.Windows.Forms.Label
    Friend WithEvents Label6_11 As System.Windows.Forms.Label
    Friend WithEvents Label6_10 As System.Windows.Forms.Label
    Friend WithEvents Label6_12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ФайлToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВыходToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправкаRCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ДомашняяСтраницаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОПрограммеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents НашиПрограммыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmdR As System.Windows.Forms.Button
    Friend WithEvents TxtR As System.Windows.Forms.TextBox
    Friend WithEvents ВидToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoverh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbo1c As System.Windows.Forms.ComboBox
    Friend WithEvents cbo2c As System.Windows.Forms.ComboBox
    Friend WithEvents cboMno As System.Windows.Forms.ComboBox
    Friend WithEvents cbo3c As System.Windows.Forms.ComboBox
    Friend WithEvents TxtRezult As System.Windows.Forms.TextBox
    Friend WithEvents cboUc As System.Windows.Forms.ComboBox
    Friend WithEvents cboDopusk As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
