<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRC))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6_12 = New System.Windows.Forms.Label
        Me.Label6_11 = New System.Windows.Forms.Label
        Me.Label6_10 = New System.Windows.Forms.Label
        Me.Label6_9 = New System.Windows.Forms.Label
        Me.Label6_8 = New System.Windows.Forms.Label
        Me.Label6_7 = New System.Windows.Forms.Label
        Me.Label6_6 = New System.Windows.Forms.Label
        Me.Label6_5 = New System.Windows.Forms.Label
        Me.Label6_4 = New System.Windows.Forms.Label
        Me.Label6_3 = New System.Windows.Forms.Label
        Me.Label6_2 = New System.Windows.Forms.Label
        Me.Label6_1 = New System.Windows.Forms.Label
        Me.Label6_0 = New System.Windows.Forms.Label
        Me.GroupBox0 = New System.Windows.Forms.GroupBox
        Me.Cmd6 = New System.Windows.Forms.Button
        Me.Cmd5 = New System.Windows.Forms.Button
        Me.Cmd4 = New System.Windows.Forms.Button
        Me.Cmd3 = New System.Windows.Forms.Button
        Me.Cmd2 = New System.Windows.Forms.Button
        Me.Cmd1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LstTipDet = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ChkGost = New System.Windows.Forms.CheckBox
        Me.RButMarkPoNom = New System.Windows.Forms.RadioButton
        Me.RButNomPoMark = New System.Windows.Forms.RadioButton
        Me.GrpOprNomPoMark = New System.Windows.Forms.GroupBox
        Me.TxtStatus = New System.Windows.Forms.TextBox
        Me.CmdR = New System.Windows.Forms.Button
        Me.TxtR = New System.Windows.Forms.TextBox
        Me.GrpOprMarkPoNom = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboTKS = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtRezult = New System.Windows.Forms.TextBox
        Me.cboUc = New System.Windows.Forms.ComboBox
        Me.cboDopusk = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboMno = New System.Windows.Forms.ComboBox
        Me.cbo3c = New System.Windows.Forms.ComboBox
        Me.cbo2c = New System.Windows.Forms.ComboBox
        Me.cbo1c = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GrpSMDKodMark = New System.Windows.Forms.GroupBox
        Me.CboSMD4 = New System.Windows.Forms.ComboBox
        Me.CboSMD3 = New System.Windows.Forms.ComboBox
        Me.CboSMD2 = New System.Windows.Forms.ComboBox
        Me.CboSMD1 = New System.Windows.Forms.ComboBox
        Me.LstSMD = New System.Windows.Forms.ListBox
        Me.PanelRSMD = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BtnP = New System.Windows.Forms.Button
        Me.PanelCe = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.PanelCet = New System.Windows.Forms.Panel
        Me.LblCet_2 = New System.Windows.Forms.Label
        Me.Label1t_2 = New System.Windows.Forms.Label
        Me.LblCet_1 = New System.Windows.Forms.Label
        Me.Label1t_1 = New System.Windows.Forms.Label
        Me.LblCet_0 = New System.Windows.Forms.Label
        Me.Label1t_0 = New System.Windows.Forms.Label
        Me.LblCet_3 = New System.Windows.Forms.Label
        Me.Label1t_3 = New System.Windows.Forms.Label
        Me.PicCet = New System.Windows.Forms.PictureBox
        Me.PanelCe1 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1kv_0 = New System.Windows.Forms.Label
        Me.Label1kv_1 = New System.Windows.Forms.Label
        Me.Label1kv_2 = New System.Windows.Forms.Label
        Me.Label1kv_3 = New System.Windows.Forms.Label
        Me.PicCe1kv = New System.Windows.Forms.PictureBox
        Me.LblCeKv_2 = New System.Windows.Forms.Label
        Me.LblCeKv_0 = New System.Windows.Forms.Label
        Me.LblCeKv_3 = New System.Windows.Forms.Label
        Me.LblCeKv_1 = New System.Windows.Forms.Label
        Me.PanelCe2 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.LblCem_2 = New System.Windows.Forms.Label
        Me.Label1m_2 = New System.Windows.Forms.Label
        Me.LblCem_1 = New System.Windows.Forms.Label
        Me.Label1m_1 = New System.Windows.Forms.Label
        Me.LblCem_0 = New System.Windows.Forms.Label
        Me.Label1m_0 = New System.Windows.Forms.Label
        Me.PicCe2 = New System.Windows.Forms.PictureBox
        Me.LblCe_2 = New System.Windows.Forms.Label
        Me.LblCe_3 = New System.Windows.Forms.Label
        Me.LblCe_1 = New System.Windows.Forms.Label
        Me.LblCe_0 = New System.Windows.Forms.Label
        Me.PicCe1 = New System.Windows.Forms.PictureBox
        Me.PanelC = New System.Windows.Forms.Panel
        Me.Label9_5 = New System.Windows.Forms.Label
        Me.LblC2_5 = New System.Windows.Forms.Label
        Me.LblC_5 = New System.Windows.Forms.Label
        Me.Label8_5 = New System.Windows.Forms.Label
        Me.LblC2_4 = New System.Windows.Forms.Label
        Me.LblC2_0 = New System.Windows.Forms.Label
        Me.Label9_4 = New System.Windows.Forms.Label
        Me.Label9_3 = New System.Windows.Forms.Label
        Me.Label9_2 = New System.Windows.Forms.Label
        Me.Label9_1 = New System.Windows.Forms.Label
        Me.Label9_0 = New System.Windows.Forms.Label
        Me.LblC2_2 = New System.Windows.Forms.Label
        Me.LblC_2 = New System.Windows.Forms.Label
        Me.Label8_2 = New System.Windows.Forms.Label
        Me.LblC_4 = New System.Windows.Forms.Label
        Me.LblC_3 = New System.Windows.Forms.Label
        Me.LblC_1 = New System.Windows.Forms.Label
        Me.LblC_0 = New System.Windows.Forms.Label
        Me.Label8_4 = New System.Windows.Forms.Label
        Me.Label8_3 = New System.Windows.Forms.Label
        Me.Label8_1 = New System.Windows.Forms.Label
        Me.Label8_0 = New System.Windows.Forms.Label
        Me.PicC1 = New System.Windows.Forms.PictureBox
        Me.LblC2_3 = New System.Windows.Forms.Label
        Me.LblC2_1 = New System.Windows.Forms.Label
        Me.PicC2 = New System.Windows.Forms.PictureBox
        Me.PanelR = New System.Windows.Forms.Panel
        Me.Label5_Pr = New System.Windows.Forms.Label
        Me.LblR_Pr = New System.Windows.Forms.Label
        Me.PanelR2 = New System.Windows.Forms.Panel
        Me.LblR2_4 = New System.Windows.Forms.Label
        Me.LblR2_3 = New System.Windows.Forms.Label
        Me.Label7_4 = New System.Windows.Forms.Label
        Me.Label7_3 = New System.Windows.Forms.Label
        Me.LblR2_5 = New System.Windows.Forms.Label
        Me.Label7_5 = New System.Windows.Forms.Label
        Me.LblR2_2 = New System.Windows.Forms.Label
        Me.LblR2_1 = New System.Windows.Forms.Label
        Me.Label7_2 = New System.Windows.Forms.Label
        Me.Label7_1 = New System.Windows.Forms.Label
        Me.Label7_0 = New System.Windows.Forms.Label
        Me.PicR2 = New System.Windows.Forms.PictureBox
        Me.LblR2_0 = New System.Windows.Forms.Label
        Me.LblR_5 = New System.Windows.Forms.Label
        Me.Label5_5 = New System.Windows.Forms.Label
        Me.LblR_4 = New System.Windows.Forms.Label
        Me.LblR_3 = New System.Windows.Forms.Label
        Me.LblR_2 = New System.Windows.Forms.Label
        Me.LblR_1 = New System.Windows.Forms.Label
        Me.Label5_4 = New System.Windows.Forms.Label
        Me.Label5_3 = New System.Windows.Forms.Label
        Me.Label5_2 = New System.Windows.Forms.Label
        Me.Label5_1 = New System.Windows.Forms.Label
        Me.Label5_0 = New System.Windows.Forms.Label
        Me.PicR1 = New System.Windows.Forms.PictureBox
        Me.LblR_0 = New System.Windows.Forms.Label
        Me.BtnClear = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ФайлToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ВыходToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ВидToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPoverh = New System.Windows.Forms.ToolStripMenuItem
        Me.СправкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СправкаRCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ДомашняяСтраницаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ОПрограммеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.НашиПрограммыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButMarkPoNomSMD = New System.Windows.Forms.Button
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ГлавноеОкноToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ОПрограммеToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.ВыходToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.LblListIdx = New System.Windows.Forms.Label
        Me.LblListSMD = New System.Windows.Forms.Label
        Me.GrpOprMarkPoNomSMD = New System.Windows.Forms.GroupBox
        Me.TxtRezM_Po_NSMD = New System.Windows.Forms.TextBox
        Me.CboOm_mOm = New System.Windows.Forms.ComboBox
        Me.TxtOprMarkPoNomSMD = New System.Windows.Forms.TextBox
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox0.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpOprNomPoMark.SuspendLayout()
        Me.GrpOprMarkPoNom.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GrpSMDKodMark.SuspendLayout()
        Me.PanelRSMD.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCe.SuspendLayout()
        Me.PanelCet.SuspendLayout()
        CType(Me.PicCet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCe1.SuspendLayout()
        CType(Me.PicCe1kv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCe2.SuspendLayout()
        CType(Me.PicCe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCe1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelC.SuspendLayout()
        CType(Me.PicC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelR.SuspendLayout()
        Me.PanelR2.SuspendLayout()
        CType(Me.PicR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GrpOprMarkPoNomSMD.SuspendLayout()
        Me.SuspendLayout()
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.Label6_12)
        Me.GroupBox5.Controls.Add(Me.Label6_11)
        Me.GroupBox5.Controls.Add(Me.Label6_10)
        Me.GroupBox5.Controls.Add(Me.Label6_9)
        Me.GroupBox5.Controls.Add(Me.Label6_8)
        Me.GroupBox5.Controls.Add(Me.Label6_7)
        Me.GroupBox5.Controls.Add(Me.Label6_6)
        Me.GroupBox5.Controls.Add(Me.Label6_5)
        Me.GroupBox5.Controls.Add(Me.Label6_4)
        Me.GroupBox5.Controls.Add(Me.Label6_3)
        Me.GroupBox5.Controls.Add(Me.Label6_2)
        Me.GroupBox5.Controls.Add(Me.Label6_1)
        Me.GroupBox5.Controls.Add(Me.Label6_0)
        Me.GroupBox5.Location = New System.Drawing.Point(182, 30)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(121, 270)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Цвет метки N1"
        'Label6_12
        Me.Label6_12.BackColor = System.Drawing.Color.LightGray
        Me.Label6_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_12.ForeColor = System.Drawing.Color.Black
        Me.Label6_12.Location = New System.Drawing.Point(0, 226)
        Me.Label6_12.Name = "Label6_12"
        Me.Label6_12.Size = New System.Drawing.Size(119, 18)
        Me.Label6_12.TabIndex = 12
        Me.Label6_12.Visible = False
        'Label6_11
        Me.Label6_11.BackColor = System.Drawing.Color.Gold
        Me.Label6_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_11.ForeColor = System.Drawing.Color.Black
        Me.Label6_11.Location = New System.Drawing.Point(0, 207)
        Me.Label6_11.Name = "Label6_11"
        Me.Label6_11.Size = New System.Drawing.Size(119, 18)
        Me.Label6_11.TabIndex = 11
        Me.Label6_11.Visible = False
        'Label6_10
        Me.Label6_10.BackColor = System.Drawing.Color.White
        Me.Label6_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6_10.ForeColor = System.Drawing.Color.Maroon
        Me.Label6_10.Image = CType(resources.GetObject("Label6_10.Image"), System.Drawing.Image)
        Me.Label6_10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6_10.Location = New System.Drawing.Point(0, 245)
        Me.Label6_10.Name = "Label6_10"
        Me.Label6_10.Size = New System.Drawing.Size(119, 21)
        Me.Label6_10.TabIndex = 10
        Me.Label6_10.Text = "Стереть метку "
        Me.Label6_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6_10.Visible = False
        'Label6_9
        Me.Label6_9.BackColor = System.Drawing.Color.White
        Me.Label6_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_9.ForeColor = System.Drawing.Color.Black
        Me.Label6_9.Location = New System.Drawing.Point(0, 188)
        Me.Label6_9.Name = "Label6_9"
        Me.Label6_9.Size = New System.Drawing.Size(119, 18)
        Me.Label6_9.TabIndex = 9
        Me.Label6_9.Visible = False
        'Label6_8
        Me.Label6_8.BackColor = System.Drawing.Color.Silver
        Me.Label6_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_8.ForeColor = System.Drawing.Color.Black
        Me.Label6_8.Location = New System.Drawing.Point(0, 169)
        Me.Label6_8.Name = "Label6_8"
        Me.Label6_8.Size = New System.Drawing.Size(119, 18)
        Me.Label6_8.TabIndex = 8
        Me.Label6_8.Visible = False
        'Label6_7
        Me.Label6_7.BackColor = System.Drawing.Color.Fuchsia
        Me.Label6_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_7.ForeColor = System.Drawing.Color.Black
        Me.Label6_7.Location = New System.Drawing.Point(0, 150)
        Me.Label6_7.Name = "Label6_7"
        Me.Label6_7.Size = New System.Drawing.Size(119, 18)
        Me.Label6_7.TabIndex = 7
        Me.Label6_7.Visible = False
        'Label6_6
        Me.Label6_6.BackColor = System.Drawing.Color.Blue
        Me.Label6_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6_6.Location = New System.Drawing.Point(0, 131)
        Me.Label6_6.Name = "Label6_6"
        Me.Label6_6.Size = New System.Drawing.Size(119, 18)
        Me.Label6_6.TabIndex = 6
        Me.Label6_6.Visible = False
        'Label6_5
        Me.Label6_5.BackColor = System.Drawing.Color.Lime
        Me.Label6_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_5.ForeColor = System.Drawing.Color.Black
        Me.Label6_5.Location = New System.Drawing.Point(0, 112)
        Me.Label6_5.Name = "Label6_5"
        Me.Label6_5.Size = New System.Drawing.Size(119, 18)
        Me.Label6_5.TabIndex = 5
        Me.Label6_5.Visible = False
        'Label6_4
        Me.Label6_4.BackColor = System.Drawing.Color.Yellow
        Me.Label6_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_4.ForeColor = System.Drawing.Color.Black
        Me.Label6_4.Location = New System.Drawing.Point(0, 93)
        Me.Label6_4.Name = "Label6_4"
        Me.Label6_4.Size = New System.Drawing.Size(119, 18)
        Me.Label6_4.TabIndex = 4
        Me.Label6_4.Visible = False
        'Label6_3
        Me.Label6_3.BackColor = System.Drawing.Color.Orange
        Me.Label6_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6_3.Location = New System.Drawing.Point(0, 74)
        Me.Label6_3.Name = "Label6_3"
        Me.Label6_3.Size = New System.Drawing.Size(119, 18)
        Me.Label6_3.TabIndex = 3
        Me.Label6_3.Visible = False
        'Label6_2
        Me.Label6_2.BackColor = System.Drawing.Color.Red
        Me.Label6_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6_2.Location = New System.Drawing.Point(0, 55)
        Me.Label6_2.Name = "Label6_2"
        Me.Label6_2.Size = New System.Drawing.Size(119, 18)
        Me.Label6_2.TabIndex = 2
        Me.Label6_2.Visible = False
        'Label6_1
        Me.Label6_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6_1.Location = New System.Drawing.Point(0, 36)
        Me.Label6_1.Name = "Label6_1"
        Me.Label6_1.Size = New System.Drawing.Size(119, 18)
        Me.Label6_1.TabIndex = 1
        Me.Label6_1.Visible = False
        'Label6_0
        Me.Label6_0.BackColor = System.Drawing.Color.Black
        Me.Label6_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6_0.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6_0.Location = New System.Drawing.Point(0, 17)
        Me.Label6_0.Name = "Label6_0"
        Me.Label6_0.Size = New System.Drawing.Size(119, 18)
        Me.Label6_0.TabIndex = 0
        Me.Label6_0.Visible = False
        'GroupBox0
        Me.GroupBox0.Controls.Add(Me.Cmd6)
        Me.GroupBox0.Controls.Add(Me.Cmd5)
        Me.GroupBox0.Controls.Add(Me.Cmd4)
        Me.GroupBox0.Controls.Add(Me.Cmd3)
        Me.GroupBox0.Controls.Add(Me.Cmd2)
        Me.GroupBox0.Controls.Add(Me.Cmd1)
        Me.GroupBox0.Location = New System.Drawing.Point(179, 306)
        Me.GroupBox0.Name = "GroupBox0"
        Me.GroupBox0.Size = New System.Drawing.Size(126, 70)
        Me.GroupBox0.TabIndex = 2
        Me.GroupBox0.TabStop = False
        Me.GroupBox0.Text = "Номер метки"
        Me.ToolTip1.SetToolTip(Me.GroupBox0, resources.GetString("GroupBox0.ToolTip"))
        'Cmd6
        Me.Cmd6.Location = New System.Drawing.Point(3, 43)
        Me.Cmd6.Name = "Cmd6"
        Me.Cmd6.Size = New System.Drawing.Size(25, 25)
        Me.Cmd6.TabIndex = 5
        Me.Cmd6.Text = "6"
        Me.Cmd6.UseVisualStyleBackColor = True
        'Cmd5
        Me.Cmd5.Location = New System.Drawing.Point(99, 18)
        Me.Cmd5.Name = "Cmd5"
        Me.Cmd5.Size = New System.Drawing.Size(25, 25)
        Me.Cmd5.TabIndex = 4
        Me.Cmd5.Text = "5"
        Me.Cmd5.UseVisualStyleBackColor = True
        'Cmd4
        Me.Cmd4.Location = New System.Drawing.Point(75, 18)
        Me.Cmd4.Name = "Cmd4"
        Me.Cmd4.Size = New System.Drawing.Size(25, 25)
        Me.Cmd4.TabIndex = 3
        Me.Cmd4.Text = "4"
        Me.Cmd4.UseVisualStyleBackColor = True
        'Cmd3
        Me.Cmd3.Location = New System.Drawing.Point(51, 18)
        Me.Cmd3.Name = "Cmd3"
        Me.Cmd3.Size = New System.Drawing.Size(25, 25)
        Me.Cmd3.TabIndex = 2
        Me.Cmd3.Text = "3"
        Me.Cmd3.UseVisualStyleBackColor = True
        'Cmd2
        Me.Cmd2.Location = New System.Drawing.Point(27, 18)
        Me.Cmd2.Name = "Cmd2"
        Me.Cmd2.Size = New System.Drawing.Size(25, 25)
        Me.Cmd2.TabIndex = 1
        Me.Cmd2.Text = "2"
        Me.Cmd2.UseVisualStyleBackColor = True
        'Cmd1
        Me.Cmd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmd1.Location = New System.Drawing.Point(3, 18)
        Me.Cmd1.Name = "Cmd1"
        Me.Cmd1.Size = New System.Drawing.Size(25, 25)
        Me.Cmd1.TabIndex = 0
        Me.Cmd1.Text = "1"
        Me.Cmd1.UseVisualStyleBackColor = True
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.LstTipDet)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(309, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(252, 68)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Тип детали"
        'LstTipDet
        Me.LstTipDet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LstTipDet.ForeColor = System.Drawing.Color.Blue
        Me.LstTipDet.FormattingEnabled = True
        Me.HelpProvider1.SetHelpNavigator(Me.LstTipDet, System.Windows.Forms.HelpNavigator.Index)
        Me.LstTipDet.Items.AddRange(New Object() {"R 3 метки", "R 4 метки", "R 5 меток", "R 6 меток", "R 4,5 меток проволочные", "C 3 метки электролит", "C 4 метки электролит", "C 3,4 метки электролит тантал", "C 3-5 меток", "C 6 меток", "R SMD"})
        Me.LstTipDet.Location = New System.Drawing.Point(10, 19)
        Me.LstTipDet.Name = "LstTipDet"
        Me.HelpProvider1.SetShowHelp(Me.LstTipDet, True)
        Me.LstTipDet.Size = New System.Drawing.Size(235, 43)
        Me.LstTipDet.TabIndex = 0
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.ChkGost)
        Me.GroupBox2.Controls.Add(Me.RButMarkPoNom)
        Me.GroupBox2.Controls.Add(Me.RButNomPoMark)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(309, 105)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(254, 82)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Режим работы"
        'ChkGost
        Me.ChkGost.AutoSize = True
        Me.ChkGost.Checked = My.MySettings.Default.cChkGost
        Me.ChkGost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGost.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cChkGost", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkGost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkGost.Location = New System.Drawing.Point(20, 56)
        Me.ChkGost.Name = "ChkGost"
        Me.ChkGost.Size = New System.Drawing.Size(223, 17)
        Me.ChkGost.TabIndex = 19
        Me.ChkGost.Text = "Скрывать цвета меток согласно ГОСТ"
        Me.ToolTip1.SetToolTip(Me.ChkGost, "Будут невидимы те  цвета меток и разряды номиналов," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "которые не соответствуют по ГОСТ 2825-67 уже ранее" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "введённым." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Рекомендуется, т.к. ум" & _
                "еньшается вероятность ошибки.")
        Me.ChkGost.UseVisualStyleBackColor = True
        'RButMarkPoNom
        Me.RButMarkPoNom.AutoSize = True
        Me.RButMarkPoNom.Checked = My.MySettings.Default.O2
        Me.RButMarkPoNom.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "O2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RButMarkPoNom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RButMarkPoNom.Location = New System.Drawing.Point(5, 33)
        Me.RButMarkPoNom.Name = "RButMarkPoNom"
        Me.RButMarkPoNom.Size = New System.Drawing.Size(225, 17)
        Me.RButMarkPoNom.TabIndex = 18
        Me.RButMarkPoNom.TabStop = True
        Me.RButMarkPoNom.Text = "Определение маркировки по номиналу"
        Me.RButMarkPoNom.UseVisualStyleBackColor = True
        'RButNomPoMark
        Me.RButNomPoMark.AutoSize = True
        Me.RButNomPoMark.Checked = My.MySettings.Default.O1
        Me.RButNomPoMark.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "O1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RButNomPoMark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RButNomPoMark.Location = New System.Drawing.Point(5, 16)
        Me.RButNomPoMark.Name = "RButNomPoMark"
        Me.RButNomPoMark.Size = New System.Drawing.Size(226, 17)
        Me.RButNomPoMark.TabIndex = 17
        Me.RButNomPoMark.TabStop = True
        Me.RButNomPoMark.Text = "Определение номинала по маркировке"
        Me.RButNomPoMark.UseVisualStyleBackColor = True
        'GrpOprNomPoMark
        Me.GrpOprNomPoMark.Controls.Add(Me.TxtStatus)
        Me.GrpOprNomPoMark.Controls.Add(Me.CmdR)
        Me.GrpOprNomPoMark.Controls.Add(Me.TxtR)
        Me.GrpOprNomPoMark.Location = New System.Drawing.Point(309, 193)
        Me.GrpOprNomPoMark.Name = "GrpOprNomPoMark"
        Me.GrpOprNomPoMark.Size = New System.Drawing.Size(254, 236)
        Me.GrpOprNomPoMark.TabIndex = 4
        Me.GrpOprNomPoMark.TabStop = False
        Me.GrpOprNomPoMark.Text = "Определение номинала по маркировке"
        'TxtStatus
        Me.TxtStatus.BackColor = System.Drawing.SystemColors.Info
        Me.TxtStatus.Location = New System.Drawing.Point(8, 101)
        Me.TxtStatus.Multiline = True
        Me.TxtStatus.Name = "TxtStatus"
        Me.TxtStatus.ReadOnly = True
        Me.TxtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtStatus.Size = New System.Drawing.Size(237, 127)
        Me.TxtStatus.TabIndex = 16
        'CmdR
        Me.CmdR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmdR.Location = New System.Drawing.Point(8, 19)
        Me.CmdR.Name = "CmdR"
        Me.CmdR.Size = New System.Drawing.Size(31, 79)
        Me.CmdR.TabIndex = 14
        Me.CmdR.Text = "R"
        Me.CmdR.UseVisualStyleBackColor = True
        'TxtR
        Me.TxtR.BackColor = System.Drawing.SystemColors.Window
        Me.TxtR.Location = New System.Drawing.Point(42, 19)
        Me.TxtR.Multiline = True
        Me.TxtR.Name = "TxtR"
        Me.TxtR.ReadOnly = True
        Me.TxtR.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtR.Size = New System.Drawing.Size(204, 79)
        Me.TxtR.TabIndex = 13
        'GrpOprMarkPoNom
        Me.GrpOprMarkPoNom.Controls.Add(Me.Label7)
        Me.GrpOprMarkPoNom.Controls.Add(Me.cboTKS)
        Me.GrpOprMarkPoNom.Controls.Add(Me.Label6)
        Me.GrpOprMarkPoNom.Controls.Add(Me.Label5)
        Me.GrpOprMarkPoNom.Controls.Add(Me.Label4)
        Me.GrpOprMarkPoNom.Controls.Add(Me.Label3)
        Me.GrpOprMarkPoNom.Controls.Add(Me.Label2)
        Me.GrpOprMarkPoNom.Controls.Add(Me.TxtRezult)
        Me.GrpOprMarkPoNom.Controls.Add(Me.cboUc)
        Me.GrpOprMarkPoNom.Controls.Add(Me.cboDopusk)
        Me.GrpOprMarkPoNom.Controls.Add(Me.Label1)
        Me.GrpOprMarkPoNom.Controls.Add(Me.cboMno)
        Me.GrpOprMarkPoNom.Controls.Add(Me.cbo3c)
        Me.GrpOprMarkPoNom.Controls.Add(Me.cbo2c)
        Me.GrpOprMarkPoNom.Controls.Add(Me.cbo1c)
        Me.GrpOprMarkPoNom.Location = New System.Drawing.Point(309, 435)
        Me.GrpOprMarkPoNom.Name = "GrpOprMarkPoNom"
        Me.GrpOprMarkPoNom.Size = New System.Drawing.Size(254, 236)
        Me.GrpOprMarkPoNom.TabIndex = 5
        Me.GrpOprMarkPoNom.TabStop = False
        Me.GrpOprMarkPoNom.Text = "Определение цв. маркировки по номиналу (единицы ввода - Ом и пФ *)"
        Me.ToolTip1.SetToolTip(Me.GrpOprMarkPoNom, "Чтобы стереть метку (данные разряда)," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "выберите пустую строку в списке." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(195, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "ТКС"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'cboTKS
        Me.cboTKS.FormattingEnabled = True
        Me.cboTKS.Location = New System.Drawing.Point(178, 79)
        Me.cboTKS.Name = "cboTKS"
        Me.cboTKS.Size = New System.Drawing.Size(65, 21)
        Me.cboTKS.TabIndex = 13
        'Label6
        Me.Label6.Location = New System.Drawing.Point(8, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(242, 31)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "* 1 кОм = 1000 Ом; 1 МОм = 1000 кОм; 1 нФ = 1000 пФ; 1 мкФ = 10^6 пФ"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Напряжение"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Допуск"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(166, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Множитель"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Разряды номинала"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TxtRezult
        Me.TxtRezult.BackColor = System.Drawing.SystemColors.Info
        Me.TxtRezult.Location = New System.Drawing.Point(9, 122)
        Me.TxtRezult.Multiline = True
        Me.TxtRezult.Name = "TxtRezult"
        Me.TxtRezult.ReadOnly = True
        Me.TxtRezult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRezult.Size = New System.Drawing.Size(236, 77)
        Me.TxtRezult.TabIndex = 7
        'cboUc
        Me.cboUc.FormattingEnabled = True
        Me.cboUc.Location = New System.Drawing.Point(101, 79)
        Me.cboUc.Name = "cboUc"
        Me.cboUc.Size = New System.Drawing.Size(72, 21)
        Me.cboUc.TabIndex = 6
        'cboDopusk
        Me.cboDopusk.FormattingEnabled = True
        Me.cboDopusk.Location = New System.Drawing.Point(11, 79)
        Me.cboDopusk.Name = "cboDopusk"
        Me.cboDopusk.Size = New System.Drawing.Size(84, 21)
        Me.cboDopusk.TabIndex = 5
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(146, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "x"
        'cboMno
        Me.cboMno.FormattingEnabled = True
        Me.cboMno.Location = New System.Drawing.Point(162, 33)
        Me.cboMno.Name = "cboMno"
        Me.cboMno.Size = New System.Drawing.Size(71, 21)
        Me.cboMno.TabIndex = 3
        'cbo3c
        Me.cbo3c.FormattingEnabled = True
        Me.cbo3c.Location = New System.Drawing.Point(99, 33)
        Me.cbo3c.Name = "cbo3c"
        Me.cbo3c.Size = New System.Drawing.Size(44, 21)
        Me.cbo3c.TabIndex = 2
        'cbo2c
        Me.cbo2c.FormattingEnabled = True
        Me.cbo2c.Location = New System.Drawing.Point(54, 33)
        Me.cbo2c.Name = "cbo2c"
        Me.cbo2c.Size = New System.Drawing.Size(44, 21)
        Me.cbo2c.TabIndex = 1
        'cbo1c
        Me.cbo1c.FormattingEnabled = True
        Me.cbo1c.Location = New System.Drawing.Point(9, 33)
        Me.cbo1c.Name = "cbo1c"
        Me.cbo1c.Size = New System.Drawing.Size(44, 21)
        Me.cbo1c.TabIndex = 0
        'GroupBox7
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.GrpSMDKodMark)
        Me.GroupBox7.Controls.Add(Me.PanelRSMD)
        Me.GroupBox7.Controls.Add(Me.BtnP)
        Me.GroupBox7.Controls.Add(Me.PanelCe)
        Me.GroupBox7.Controls.Add(Me.PanelC)
        Me.GroupBox7.Controls.Add(Me.PanelR)
        Me.GroupBox7.Controls.Add(Me.BtnClear)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 30)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(292, 702)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Внешний вид детали"
        'GrpSMDKodMark
        Me.GrpSMDKodMark.Controls.Add(Me.CboSMD4)
        Me.GrpSMDKodMark.Controls.Add(Me.CboSMD3)
        Me.GrpSMDKodMark.Controls.Add(Me.CboSMD2)
        Me.GrpSMDKodMark.Controls.Add(Me.CboSMD1)
        Me.GrpSMDKodMark.Controls.Add(Me.LstSMD)
        Me.GrpSMDKodMark.Location = New System.Drawing.Point(11, 248)
        Me.GrpSMDKodMark.Name = "GrpSMDKodMark"
        Me.GrpSMDKodMark.Size = New System.Drawing.Size(149, 100)
        Me.GrpSMDKodMark.TabIndex = 95
        Me.GrpSMDKodMark.TabStop = False
        Me.GrpSMDKodMark.Text = "Кодовая маркировка"
        'CboSMD4
        Me.CboSMD4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboSMD4.FormattingEnabled = True
        Me.CboSMD4.Location = New System.Drawing.Point(108, 68)
        Me.CboSMD4.MaxLength = 1
        Me.CboSMD4.Name = "CboSMD4"
        Me.CboSMD4.Size = New System.Drawing.Size(34, 21)
        Me.CboSMD4.TabIndex = 5
        'CboSMD3
        Me.CboSMD3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboSMD3.FormattingEnabled = True
        Me.CboSMD3.Location = New System.Drawing.Point(74, 68)
        Me.CboSMD3.MaxLength = 1
        Me.CboSMD3.Name = "CboSMD3"
        Me.CboSMD3.Size = New System.Drawing.Size(34, 21)
        Me.CboSMD3.TabIndex = 3
        'CboSMD2
        Me.CboSMD2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboSMD2.FormattingEnabled = True
        Me.CboSMD2.Location = New System.Drawing.Point(39, 68)
        Me.CboSMD2.MaxLength = 1
        Me.CboSMD2.Name = "CboSMD2"
        Me.CboSMD2.Size = New System.Drawing.Size(34, 21)
        Me.CboSMD2.TabIndex = 2
        'CboSMD1
        Me.CboSMD1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboSMD1.FormattingEnabled = True
        Me.CboSMD1.Location = New System.Drawing.Point(5, 68)
        Me.CboSMD1.MaxLength = 1
        Me.CboSMD1.Name = "CboSMD1"
        Me.CboSMD1.Size = New System.Drawing.Size(34, 21)
        Me.CboSMD1.TabIndex = 1
        'LstSMD
        Me.LstSMD.ForeColor = System.Drawing.Color.Blue
        Me.LstSMD.FormattingEnabled = True
        Me.LstSMD.Items.AddRange(New Object() {"3 или 4 цифры (0-9) и R", "2 цифры и R,S,X,Y,Z,A-F,H", "Philips"})
        Me.LstSMD.Location = New System.Drawing.Point(6, 19)
        Me.LstSMD.Name = "LstSMD"
        Me.LstSMD.Size = New System.Drawing.Size(139, 43)
        Me.LstSMD.TabIndex = 0
        'PanelRSMD
        Me.PanelRSMD.BackColor = System.Drawing.Color.White
        Me.PanelRSMD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelRSMD.Controls.Add(Me.Label8)
        Me.PanelRSMD.Controls.Add(Me.PictureBox1)
        Me.PanelRSMD.Location = New System.Drawing.Point(7, 206)
        Me.PanelRSMD.Name = "PanelRSMD"
        Me.PanelRSMD.Size = New System.Drawing.Size(157, 66)
        Me.PanelRSMD.TabIndex = 94
        'Label8
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.DimGray
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(54, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 15)
        Me.Label8.TabIndex = 4
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label8, "Введите кодовую маркировку")
        'PictureBox1
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.Rsmd
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(2, -4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(148, 66)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        'BtnP
        Me.BtnP.Location = New System.Drawing.Point(8, 365)
        Me.BtnP.Name = "BtnP"
        Me.BtnP.Size = New System.Drawing.Size(23, 23)
        Me.BtnP.TabIndex = 38
        Me.BtnP.Text = "P"
        Me.ToolTip1.SetToolTip(Me.BtnP, "Справка:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Размеры резисторов в зависимости" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "от мощности рассеивания.")
        Me.BtnP.UseVisualStyleBackColor = True
        'PanelCe
        Me.PanelCe.BackColor = System.Drawing.Color.White
        Me.PanelCe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelCe.Controls.Add(Me.Label10)
        Me.PanelCe.Controls.Add(Me.PanelCet)
        Me.PanelCe.Controls.Add(Me.PanelCe1)
        Me.PanelCe.Controls.Add(Me.PanelCe2)
        Me.PanelCe.Controls.Add(Me.LblCe_2)
        Me.PanelCe.Controls.Add(Me.LblCe_3)
        Me.PanelCe.Controls.Add(Me.LblCe_1)
        Me.PanelCe.Controls.Add(Me.LblCe_0)
        Me.PanelCe.Controls.Add(Me.PicCe1)
        Me.PanelCe.Location = New System.Drawing.Point(6, 419)
        Me.PanelCe.Name = "PanelCe"
        Me.PanelCe.Size = New System.Drawing.Size(274, 343)
        Me.PanelCe.TabIndex = 37
        Me.PanelCe.Visible = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 20)
        Me.Label10.TabIndex = 92
        Me.Label10.Text = "+"
        'PanelCet
        Me.PanelCet.Controls.Add(Me.LblCet_2)
        Me.PanelCet.Controls.Add(Me.Label1t_2)
        Me.PanelCet.Controls.Add(Me.LblCet_1)
        Me.PanelCet.Controls.Add(Me.Label1t_1)
        Me.PanelCet.Controls.Add(Me.LblCet_0)
        Me.PanelCet.Controls.Add(Me.Label1t_0)
        Me.PanelCet.Controls.Add(Me.LblCet_3)
        Me.PanelCet.Controls.Add(Me.Label1t_3)
        Me.PanelCet.Controls.Add(Me.PicCet)
        Me.PanelCet.Location = New System.Drawing.Point(216, 212)
        Me.PanelCet.Name = "PanelCet"
        Me.PanelCet.Size = New System.Drawing.Size(126, 165)
        Me.PanelCet.TabIndex = 79
        'LblCet_2
        Me.LblCet_2.AutoSize = True
        Me.LblCet_2.BackColor = System.Drawing.Color.Transparent
        Me.LblCet_2.Location = New System.Drawing.Point(77, 86)
        Me.LblCet_2.Name = "LblCet_2"
        Me.LblCet_2.Size = New System.Drawing.Size(13, 13)
        Me.LblCet_2.TabIndex = 90
        Me.LblCet_2.Text = "2"
        Me.LblCet_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1t_2
        Me.Label1t_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1t_2.AutoEllipsis = True
        Me.Label1t_2.BackColor = System.Drawing.Color.Green
        Me.Label1t_2.Location = New System.Drawing.Point(23, 89)
        Me.Label1t_2.Name = "Label1t_2"
        Me.Label1t_2.Size = New System.Drawing.Size(39, 7)
        Me.Label1t_2.TabIndex = 89
        'LblCet_1
        Me.LblCet_1.AutoSize = True
        Me.LblCet_1.BackColor = System.Drawing.Color.Transparent
        Me.LblCet_1.Location = New System.Drawing.Point(77, 71)
        Me.LblCet_1.Name = "LblCet_1"
        Me.LblCet_1.Size = New System.Drawing.Size(13, 13)
        Me.LblCet_1.TabIndex = 88
        Me.LblCet_1.Text = "1"
        Me.LblCet_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1t_1
        Me.Label1t_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1t_1.AutoEllipsis = True
        Me.Label1t_1.BackColor = System.Drawing.Color.Orange
        Me.Label1t_1.Location = New System.Drawing.Point(23, 75)
        Me.Label1t_1.Name = "Label1t_1"
        Me.Label1t_1.Size = New System.Drawing.Size(39, 7)
        Me.Label1t_1.TabIndex = 87
        'LblCet_0
        Me.LblCet_0.AutoSize = True
        Me.LblCet_0.BackColor = System.Drawing.Color.Transparent
        Me.LblCet_0.Location = New System.Drawing.Point(77, 56)
        Me.LblCet_0.Name = "LblCet_0"
        Me.LblCet_0.Size = New System.Drawing.Size(13, 13)
        Me.LblCet_0.TabIndex = 86
        Me.LblCet_0.Text = "0"
        Me.LblCet_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1t_0
        Me.Label1t_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1t_0.AutoEllipsis = True
        Me.Label1t_0.BackColor = System.Drawing.Color.Blue
        Me.Label1t_0.Location = New System.Drawing.Point(23, 60)
        Me.Label1t_0.Name = "Label1t_0"
        Me.Label1t_0.Size = New System.Drawing.Size(39, 7)
        Me.Label1t_0.TabIndex = 85
        'LblCet_3
        Me.LblCet_3.AutoSize = True
        Me.LblCet_3.BackColor = System.Drawing.Color.Transparent
        Me.LblCet_3.Location = New System.Drawing.Point(78, 40)
        Me.LblCet_3.Name = "LblCet_3"
        Me.LblCet_3.Size = New System.Drawing.Size(13, 13)
        Me.LblCet_3.TabIndex = 84
        Me.LblCet_3.Text = "3"
        Me.LblCet_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1t_3
        Me.Label1t_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1t_3.AutoEllipsis = True
        Me.Label1t_3.BackColor = System.Drawing.Color.Red
        Me.Label1t_3.Location = New System.Drawing.Point(23, 43)
        Me.Label1t_3.Name = "Label1t_3"
        Me.Label1t_3.Size = New System.Drawing.Size(39, 7)
        Me.Label1t_3.TabIndex = 83
        'PicCet
        Me.PicCet.Image = CType(resources.GetObject("PicCet.Image"), System.Drawing.Image)
        Me.PicCet.Location = New System.Drawing.Point(8, 4)
        Me.PicCet.Name = "PicCet"
        Me.PicCet.Size = New System.Drawing.Size(73, 151)
        Me.PicCet.TabIndex = 0
        Me.PicCet.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicCet, "У танталовых конденсаторов счёт" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "меток идёт сверху вниз.")
        'PanelCe1
        Me.PanelCe1.Controls.Add(Me.Label9)
        Me.PanelCe1.Controls.Add(Me.Label1kv_0)
        Me.PanelCe1.Controls.Add(Me.Label1kv_1)
        Me.PanelCe1.Controls.Add(Me.Label1kv_2)
        Me.PanelCe1.Controls.Add(Me.Label1kv_3)
        Me.PanelCe1.Controls.Add(Me.PicCe1kv)
        Me.PanelCe1.Controls.Add(Me.LblCeKv_2)
        Me.PanelCe1.Controls.Add(Me.LblCeKv_0)
        Me.PanelCe1.Controls.Add(Me.LblCeKv_3)
        Me.PanelCe1.Controls.Add(Me.LblCeKv_1)
        Me.PanelCe1.Location = New System.Drawing.Point(5, 162)
        Me.PanelCe1.Name = "PanelCe1"
        Me.PanelCe1.Size = New System.Drawing.Size(153, 179)
        Me.PanelCe1.TabIndex = 78
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(-3, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 20)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "+"
        'Label1kv_0
        Me.Label1kv_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1kv_0.AutoEllipsis = True
        Me.Label1kv_0.BackColor = System.Drawing.Color.Red
        Me.Label1kv_0.Location = New System.Drawing.Point(26, 111)
        Me.Label1kv_0.Name = "Label1kv_0"
        Me.Label1kv_0.Size = New System.Drawing.Size(61, 36)
        Me.Label1kv_0.TabIndex = 68
        'Label1kv_1
        Me.Label1kv_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1kv_1.AutoEllipsis = True
        Me.Label1kv_1.BackColor = System.Drawing.Color.Lime
        Me.Label1kv_1.Location = New System.Drawing.Point(27, 98)
        Me.Label1kv_1.Name = "Label1kv_1"
        Me.Label1kv_1.Size = New System.Drawing.Size(59, 11)
        Me.Label1kv_1.TabIndex = 71
        'Label1kv_2
        Me.Label1kv_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1kv_2.AutoEllipsis = True
        Me.Label1kv_2.BackColor = System.Drawing.Color.Blue
        Me.Label1kv_2.Location = New System.Drawing.Point(28, 60)
        Me.Label1kv_2.Name = "Label1kv_2"
        Me.Label1kv_2.Size = New System.Drawing.Size(56, 36)
        Me.Label1kv_2.TabIndex = 70
        'Label1kv_3
        Me.Label1kv_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1kv_3.AutoEllipsis = True
        Me.Label1kv_3.BackColor = System.Drawing.Color.Yellow
        Me.Label1kv_3.Location = New System.Drawing.Point(31, 22)
        Me.Label1kv_3.Name = "Label1kv_3"
        Me.Label1kv_3.Size = New System.Drawing.Size(51, 36)
        Me.Label1kv_3.TabIndex = 72
        'PicCe1kv
        Me.PicCe1kv.Image = CType(resources.GetObject("PicCe1kv.Image"), System.Drawing.Image)
        Me.PicCe1kv.Location = New System.Drawing.Point(6, 4)
        Me.PicCe1kv.Name = "PicCe1kv"
        Me.PicCe1kv.Size = New System.Drawing.Size(87, 165)
        Me.PicCe1kv.TabIndex = 67
        Me.PicCe1kv.TabStop = False
        'LblCeKv_2
        Me.LblCeKv_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblCeKv_2.AutoSize = True
        Me.LblCeKv_2.BackColor = System.Drawing.Color.White
        Me.LblCeKv_2.CausesValidation = False
        Me.LblCeKv_2.Location = New System.Drawing.Point(90, 71)
        Me.LblCeKv_2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.LblCeKv_2.Name = "LblCeKv_2"
        Me.LblCeKv_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblCeKv_2.Size = New System.Drawing.Size(13, 13)
        Me.LblCeKv_2.TabIndex = 73
        Me.LblCeKv_2.Text = "2"
        Me.LblCeKv_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LblCeKv_0
        Me.LblCeKv_0.AutoSize = True
        Me.LblCeKv_0.BackColor = System.Drawing.Color.Transparent
        Me.LblCeKv_0.Location = New System.Drawing.Point(91, 120)
        Me.LblCeKv_0.Name = "LblCeKv_0"
        Me.LblCeKv_0.Size = New System.Drawing.Size(13, 13)
        Me.LblCeKv_0.TabIndex = 69
        Me.LblCeKv_0.Text = "0"
        Me.LblCeKv_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LblCeKv_3
        Me.LblCeKv_3.AutoSize = True
        Me.LblCeKv_3.BackColor = System.Drawing.Color.White
        Me.LblCeKv_3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCeKv_3.Location = New System.Drawing.Point(90, 32)
        Me.LblCeKv_3.Name = "LblCeKv_3"
        Me.LblCeKv_3.Size = New System.Drawing.Size(13, 13)
        Me.LblCeKv_3.TabIndex = 74
        Me.LblCeKv_3.Text = "3"
        'LblCeKv_1
        Me.LblCeKv_1.AutoSize = True
        Me.LblCeKv_1.BackColor = System.Drawing.Color.White
        Me.LblCeKv_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblCeKv_1.Location = New System.Drawing.Point(90, 96)
        Me.LblCeKv_1.Name = "LblCeKv_1"
        Me.LblCeKv_1.Size = New System.Drawing.Size(13, 13)
        Me.LblCeKv_1.TabIndex = 75
        Me.LblCeKv_1.Text = "1"
        'PanelCe2
        Me.PanelCe2.Controls.Add(Me.Label11)
        Me.PanelCe2.Controls.Add(Me.LblCem_2)
        Me.PanelCe2.Controls.Add(Me.Label1m_2)
        Me.PanelCe2.Controls.Add(Me.LblCem_1)
        Me.PanelCe2.Controls.Add(Me.Label1m_1)
        Me.PanelCe2.Controls.Add(Me.LblCem_0)
        Me.PanelCe2.Controls.Add(Me.Label1m_0)
        Me.PanelCe2.Controls.Add(Me.PicCe2)
        Me.PanelCe2.Location = New System.Drawing.Point(105, 6)
        Me.PanelCe2.Name = "PanelCe2"
        Me.PanelCe2.Size = New System.Drawing.Size(114, 160)
        Me.PanelCe2.TabIndex = 77
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(18, 133)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 20)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "+"
        'LblCem_2
        Me.LblCem_2.AutoSize = True
        Me.LblCem_2.BackColor = System.Drawing.Color.Transparent
        Me.LblCem_2.Location = New System.Drawing.Point(66, 34)
        Me.LblCem_2.Name = "LblCem_2"
        Me.LblCem_2.Size = New System.Drawing.Size(13, 13)
        Me.LblCem_2.TabIndex = 82
        Me.LblCem_2.Text = "2"
        Me.LblCem_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1m_2
        Me.Label1m_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1m_2.AutoEllipsis = True
        Me.Label1m_2.BackColor = System.Drawing.Color.Orange
        Me.Label1m_2.Location = New System.Drawing.Point(21, 38)
        Me.Label1m_2.Name = "Label1m_2"
        Me.Label1m_2.Size = New System.Drawing.Size(39, 7)
        Me.Label1m_2.TabIndex = 81
        'LblCem_1
        Me.LblCem_1.AutoSize = True
        Me.LblCem_1.BackColor = System.Drawing.Color.Transparent
        Me.LblCem_1.Location = New System.Drawing.Point(65, 50)
        Me.LblCem_1.Name = "LblCem_1"
        Me.LblCem_1.Size = New System.Drawing.Size(13, 13)
        Me.LblCem_1.TabIndex = 80
        Me.LblCem_1.Text = "1"
        Me.LblCem_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1m_1
        Me.Label1m_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1m_1.AutoEllipsis = True
        Me.Label1m_1.BackColor = System.Drawing.Color.Blue
        Me.Label1m_1.Location = New System.Drawing.Point(21, 52)
        Me.Label1m_1.Name = "Label1m_1"
        Me.Label1m_1.Size = New System.Drawing.Size(39, 7)
        Me.Label1m_1.TabIndex = 79
        'LblCem_0
        Me.LblCem_0.AutoSize = True
        Me.LblCem_0.BackColor = System.Drawing.Color.Transparent
        Me.LblCem_0.Location = New System.Drawing.Point(65, 64)
        Me.LblCem_0.Name = "LblCem_0"
        Me.LblCem_0.Size = New System.Drawing.Size(13, 13)
        Me.LblCem_0.TabIndex = 78
        Me.LblCem_0.Text = "0"
        Me.LblCem_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1m_0
        Me.Label1m_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1m_0.AutoEllipsis = True
        Me.Label1m_0.BackColor = System.Drawing.Color.Red
        Me.Label1m_0.Location = New System.Drawing.Point(21, 66)
        Me.Label1m_0.Name = "Label1m_0"
        Me.Label1m_0.Size = New System.Drawing.Size(39, 7)
        Me.Label1m_0.TabIndex = 77
        'PicCe2
        Me.PicCe2.Image = CType(resources.GetObject("PicCe2.Image"), System.Drawing.Image)
        Me.PicCe2.Location = New System.Drawing.Point(7, 9)
        Me.PicCe2.Name = "PicCe2"
        Me.PicCe2.Size = New System.Drawing.Size(74, 144)
        Me.PicCe2.TabIndex = 76
        Me.PicCe2.TabStop = False
        'LblCe_2
        Me.LblCe_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblCe_2.AutoSize = True
        Me.LblCe_2.BackColor = System.Drawing.Color.White
        Me.LblCe_2.CausesValidation = False
        Me.LblCe_2.Location = New System.Drawing.Point(82, 48)
        Me.LblCe_2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.LblCe_2.Name = "LblCe_2"
        Me.LblCe_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblCe_2.Size = New System.Drawing.Size(13, 13)
        Me.LblCe_2.TabIndex = 64
        Me.LblCe_2.Text = "2"
        Me.LblCe_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LblCe_3
        Me.LblCe_3.AutoSize = True
        Me.LblCe_3.BackColor = System.Drawing.Color.White
        Me.LblCe_3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCe_3.Location = New System.Drawing.Point(78, 10)
        Me.LblCe_3.Name = "LblCe_3"
        Me.LblCe_3.Size = New System.Drawing.Size(13, 13)
        Me.LblCe_3.TabIndex = 65
        Me.LblCe_3.Text = "3"
        'LblCe_1
        Me.LblCe_1.AutoSize = True
        Me.LblCe_1.BackColor = System.Drawing.Color.White
        Me.LblCe_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblCe_1.Location = New System.Drawing.Point(82, 33)
        Me.LblCe_1.Name = "LblCe_1"
        Me.LblCe_1.Size = New System.Drawing.Size(13, 13)
        Me.LblCe_1.TabIndex = 66
        Me.LblCe_1.Text = "1"
        'LblCe_0
        Me.LblCe_0.AutoSize = True
        Me.LblCe_0.BackColor = System.Drawing.Color.Transparent
        Me.LblCe_0.Location = New System.Drawing.Point(74, 73)
        Me.LblCe_0.Name = "LblCe_0"
        Me.LblCe_0.Size = New System.Drawing.Size(13, 13)
        Me.LblCe_0.TabIndex = 60
        Me.LblCe_0.Text = "0"
        Me.LblCe_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'PicCe1
        Me.PicCe1.Image = CType(resources.GetObject("PicCe1.Image"), System.Drawing.Image)
        Me.PicCe1.Location = New System.Drawing.Point(11, 4)
        Me.PicCe1.Name = "PicCe1"
        Me.PicCe1.Size = New System.Drawing.Size(88, 157)
        Me.PicCe1.TabIndex = 0
        Me.PicCe1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicCe1, "Прямоугольник внизу детали схематично" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "означает цвет корпуса.")
        'PanelC
        Me.PanelC.BackColor = System.Drawing.Color.White
        Me.PanelC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelC.Controls.Add(Me.Label9_5)
        Me.PanelC.Controls.Add(Me.LblC2_5)
        Me.PanelC.Controls.Add(Me.LblC_5)
        Me.PanelC.Controls.Add(Me.Label8_5)
        Me.PanelC.Controls.Add(Me.LblC2_4)
        Me.PanelC.Controls.Add(Me.LblC2_0)
        Me.PanelC.Controls.Add(Me.Label9_4)
        Me.PanelC.Controls.Add(Me.Label9_3)
        Me.PanelC.Controls.Add(Me.Label9_2)
        Me.PanelC.Controls.Add(Me.Label9_1)
        Me.PanelC.Controls.Add(Me.Label9_0)
        Me.PanelC.Controls.Add(Me.LblC2_2)
        Me.PanelC.Controls.Add(Me.LblC_2)
        Me.PanelC.Controls.Add(Me.Label8_2)
        Me.PanelC.Controls.Add(Me.LblC_4)
        Me.PanelC.Controls.Add(Me.LblC_3)
        Me.PanelC.Controls.Add(Me.LblC_1)
        Me.PanelC.Controls.Add(Me.LblC_0)
        Me.PanelC.Controls.Add(Me.Label8_4)
        Me.PanelC.Controls.Add(Me.Label8_3)
        Me.PanelC.Controls.Add(Me.Label8_1)
        Me.PanelC.Controls.Add(Me.Label8_0)
        Me.PanelC.Controls.Add(Me.PicC1)
        Me.PanelC.Controls.Add(Me.LblC2_3)
        Me.PanelC.Controls.Add(Me.LblC2_1)
        Me.PanelC.Controls.Add(Me.PicC2)
        Me.PanelC.Location = New System.Drawing.Point(149, 197)
        Me.PanelC.Name = "PanelC"
        Me.PanelC.Size = New System.Drawing.Size(158, 219)
        Me.PanelC.TabIndex = 35
        Me.PanelC.Visible = False
        'Label9_5
        Me.Label9_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label9_5.AutoEllipsis = True
        Me.Label9_5.BackColor = System.Drawing.Color.Blue
        Me.Label9_5.Location = New System.Drawing.Point(25, 159)
        Me.Label9_5.Name = "Label9_5"
        Me.Label9_5.Size = New System.Drawing.Size(58, 7)
        Me.Label9_5.TabIndex = 62
        'LblC2_5
        Me.LblC2_5.AutoSize = True
        Me.LblC2_5.BackColor = System.Drawing.Color.White
        Me.LblC2_5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblC2_5.Location = New System.Drawing.Point(95, 158)
        Me.LblC2_5.Name = "LblC2_5"
        Me.LblC2_5.Size = New System.Drawing.Size(13, 13)
        Me.LblC2_5.TabIndex = 63
        Me.LblC2_5.Text = "5"
        'LblC_5
        Me.LblC_5.AutoSize = True
        Me.LblC_5.BackColor = System.Drawing.Color.White
        Me.LblC_5.Location = New System.Drawing.Point(98, 5)
        Me.LblC_5.Name = "LblC_5"
        Me.LblC_5.Size = New System.Drawing.Size(13, 13)
        Me.LblC_5.TabIndex = 61
        Me.LblC_5.Text = "5"
        'Label8_5
        Me.Label8_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label8_5.AutoEllipsis = True
        Me.Label8_5.BackColor = System.Drawing.Color.Lime
        Me.Label8_5.Location = New System.Drawing.Point(113, 19)
        Me.Label8_5.Name = "Label8_5"
        Me.Label8_5.Size = New System.Drawing.Size(4, 38)
        Me.Label8_5.TabIndex = 60
        'LblC2_4
        Me.LblC2_4.AutoSize = True
        Me.LblC2_4.BackColor = System.Drawing.Color.White
        Me.LblC2_4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblC2_4.Location = New System.Drawing.Point(103, 144)
        Me.LblC2_4.Name = "LblC2_4"
        Me.LblC2_4.Size = New System.Drawing.Size(13, 13)
        Me.LblC2_4.TabIndex = 59
        Me.LblC2_4.Text = "4"
        Me.LblC2_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblC2_0
        Me.LblC2_0.AutoSize = True
        Me.LblC2_0.BackColor = System.Drawing.Color.Transparent
        Me.LblC2_0.Location = New System.Drawing.Point(96, 88)
        Me.LblC2_0.Name = "LblC2_0"
        Me.LblC2_0.Size = New System.Drawing.Size(13, 13)
        Me.LblC2_0.TabIndex = 58
        Me.LblC2_0.Text = "0"
        Me.LblC2_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label9_4
        Me.Label9_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label9_4.AutoEllipsis = True
        Me.Label9_4.BackColor = System.Drawing.Color.Gold
        Me.Label9_4.Location = New System.Drawing.Point(13, 146)
        Me.Label9_4.Name = "Label9_4"
        Me.Label9_4.Size = New System.Drawing.Size(82, 7)
        Me.Label9_4.TabIndex = 51
        'Label9_3
        Me.Label9_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label9_3.AutoEllipsis = True
        Me.Label9_3.BackColor = System.Drawing.Color.Lime
        Me.Label9_3.Location = New System.Drawing.Point(9, 132)
        Me.Label9_3.Name = "Label9_3"
        Me.Label9_3.Size = New System.Drawing.Size(89, 7)
        Me.Label9_3.TabIndex = 50
        'Label9_2
        Me.Label9_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label9_2.AutoEllipsis = True
        Me.Label9_2.BackColor = System.Drawing.Color.Yellow
        Me.Label9_2.Location = New System.Drawing.Point(11, 118)
        Me.Label9_2.Name = "Label9_2"
        Me.Label9_2.Size = New System.Drawing.Size(87, 7)
        Me.Label9_2.TabIndex = 49
        'Label9_1
        Me.Label9_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label9_1.AutoEllipsis = True
        Me.Label9_1.BackColor = System.Drawing.Color.Blue
        Me.Label9_1.Location = New System.Drawing.Point(17, 106)
        Me.Label9_1.Name = "Label9_1"
        Me.Label9_1.Size = New System.Drawing.Size(75, 7)
        Me.Label9_1.TabIndex = 48
        'Label9_0
        Me.Label9_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label9_0.AutoEllipsis = True
        Me.Label9_0.BackColor = System.Drawing.Color.Red
        Me.Label9_0.Location = New System.Drawing.Point(26, 93)
        Me.Label9_0.Name = "Label9_0"
        Me.Label9_0.Size = New System.Drawing.Size(55, 7)
        Me.Label9_0.TabIndex = 47
        'LblC2_2
        Me.LblC2_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblC2_2.AutoSize = True
        Me.LblC2_2.BackColor = System.Drawing.Color.White
        Me.LblC2_2.CausesValidation = False
        Me.LblC2_2.Location = New System.Drawing.Point(106, 113)
        Me.LblC2_2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.LblC2_2.Name = "LblC2_2"
        Me.LblC2_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblC2_2.Size = New System.Drawing.Size(13, 13)
        Me.LblC2_2.TabIndex = 54
        Me.LblC2_2.Text = "2"
        Me.LblC2_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LblC_2
        Me.LblC_2.AutoSize = True
        Me.LblC_2.BackColor = System.Drawing.Color.White
        Me.LblC_2.Location = New System.Drawing.Point(62, 58)
        Me.LblC_2.Name = "LblC_2"
        Me.LblC_2.Size = New System.Drawing.Size(13, 13)
        Me.LblC_2.TabIndex = 45
        Me.LblC_2.Text = "2"
        'Label8_2
        Me.Label8_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label8_2.AutoEllipsis = True
        Me.Label8_2.BackColor = System.Drawing.Color.Red
        Me.Label8_2.Location = New System.Drawing.Point(66, 23)
        Me.Label8_2.Name = "Label8_2"
        Me.Label8_2.Size = New System.Drawing.Size(4, 30)
        Me.Label8_2.TabIndex = 44
        Me.Label8_2.Text = " "
        'LblC_4
        Me.LblC_4.AutoSize = True
        Me.LblC_4.BackColor = System.Drawing.Color.White
        Me.LblC_4.Location = New System.Drawing.Point(85, 60)
        Me.LblC_4.Name = "LblC_4"
        Me.LblC_4.Size = New System.Drawing.Size(13, 13)
        Me.LblC_4.TabIndex = 43
        Me.LblC_4.Text = "4"
        'LblC_3
        Me.LblC_3.AutoSize = True
        Me.LblC_3.BackColor = System.Drawing.Color.White
        Me.LblC_3.Location = New System.Drawing.Point(74, 8)
        Me.LblC_3.Name = "LblC_3"
        Me.LblC_3.Size = New System.Drawing.Size(13, 13)
        Me.LblC_3.TabIndex = 42
        Me.LblC_3.Text = "3"
        'LblC_1
        Me.LblC_1.AutoSize = True
        Me.LblC_1.BackColor = System.Drawing.Color.White
        Me.LblC_1.Location = New System.Drawing.Point(50, 7)
        Me.LblC_1.Name = "LblC_1"
        Me.LblC_1.Size = New System.Drawing.Size(13, 13)
        Me.LblC_1.TabIndex = 41
        Me.LblC_1.Text = "1"
        'LblC_0
        Me.LblC_0.AutoSize = True
        Me.LblC_0.BackColor = System.Drawing.Color.White
        Me.LblC_0.Location = New System.Drawing.Point(22, 4)
        Me.LblC_0.Name = "LblC_0"
        Me.LblC_0.Size = New System.Drawing.Size(13, 13)
        Me.LblC_0.TabIndex = 40
        Me.LblC_0.Text = "0"
        'Label8_4
        Me.Label8_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label8_4.AutoEllipsis = True
        Me.Label8_4.BackColor = System.Drawing.Color.Gold
        Me.Label8_4.Location = New System.Drawing.Point(91, 23)
        Me.Label8_4.Name = "Label8_4"
        Me.Label8_4.Size = New System.Drawing.Size(4, 30)
        Me.Label8_4.TabIndex = 39
        Me.Label8_4.Text = " "
        'Label8_3
        Me.Label8_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label8_3.AutoEllipsis = True
        Me.Label8_3.BackColor = System.Drawing.Color.Lime
        Me.Label8_3.Location = New System.Drawing.Point(77, 23)
        Me.Label8_3.Name = "Label8_3"
        Me.Label8_3.Size = New System.Drawing.Size(4, 30)
        Me.Label8_3.TabIndex = 38
        'Label8_1
        Me.Label8_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label8_1.AutoEllipsis = True
        Me.Label8_1.BackColor = System.Drawing.Color.Blue
        Me.Label8_1.Location = New System.Drawing.Point(53, 23)
        Me.Label8_1.Name = "Label8_1"
        Me.Label8_1.Size = New System.Drawing.Size(4, 30)
        Me.Label8_1.TabIndex = 37
        'Label8_0
        Me.Label8_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label8_0.AutoEllipsis = True
        Me.Label8_0.BackColor = System.Drawing.Color.Red
        Me.Label8_0.Location = New System.Drawing.Point(25, 19)
        Me.Label8_0.Name = "Label8_0"
        Me.Label8_0.Size = New System.Drawing.Size(7, 38)
        Me.Label8_0.TabIndex = 36
        'PicC1
        Me.PicC1.BackColor = System.Drawing.Color.White
        Me.PicC1.Image = CType(resources.GetObject("PicC1.Image"), System.Drawing.Image)
        Me.PicC1.Location = New System.Drawing.Point(1, 16)
        Me.PicC1.Name = "PicC1"
        Me.PicC1.Size = New System.Drawing.Size(157, 44)
        Me.PicC1.TabIndex = 35
        Me.PicC1.TabStop = False
        'LblC2_3
        Me.LblC2_3.AutoSize = True
        Me.LblC2_3.BackColor = System.Drawing.Color.White
        Me.LblC2_3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblC2_3.Location = New System.Drawing.Point(105, 130)
        Me.LblC2_3.Name = "LblC2_3"
        Me.LblC2_3.Size = New System.Drawing.Size(13, 13)
        Me.LblC2_3.TabIndex = 55
        Me.LblC2_3.Text = "3"
        'LblC2_1
        Me.LblC2_1.AutoSize = True
        Me.LblC2_1.BackColor = System.Drawing.Color.White
        Me.LblC2_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblC2_1.Location = New System.Drawing.Point(105, 101)
        Me.LblC2_1.Name = "LblC2_1"
        Me.LblC2_1.Size = New System.Drawing.Size(13, 13)
        Me.LblC2_1.TabIndex = 56
        Me.LblC2_1.Text = "1"
        'PicC2
        Me.PicC2.Image = CType(resources.GetObject("PicC2.Image"), System.Drawing.Image)
        Me.PicC2.Location = New System.Drawing.Point(1, 78)
        Me.PicC2.Name = "PicC2"
        Me.PicC2.Size = New System.Drawing.Size(106, 136)
        Me.PicC2.TabIndex = 46
        Me.PicC2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicC2, "В зависимости от фирмы-изготовителя метки могут" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "счита" & _
                "ться и снизу вверх." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "У высоковольтных конденсаторов последняя (5-я)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "м" & _
                "етка - это напряжение:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "красный - 250 В; жёлтый - 400 В.")
        'PanelR
        Me.PanelR.BackColor = System.Drawing.Color.White
        Me.PanelR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelR.Controls.Add(Me.Label5_Pr)
        Me.PanelR.Controls.Add(Me.LblR_Pr)
        Me.PanelR.Controls.Add(Me.PanelR2)
        Me.PanelR.Controls.Add(Me.LblR_5)
        Me.PanelR.Controls.Add(Me.Label5_5)
        Me.PanelR.Controls.Add(Me.LblR_4)
        Me.PanelR.Controls.Add(Me.LblR_3)
        Me.PanelR.Controls.Add(Me.LblR_2)
        Me.PanelR.Controls.Add(Me.LblR_1)
        Me.PanelR.Controls.Add(Me.Label5_4)
        Me.PanelR.Controls.Add(Me.Label5_3)
        Me.PanelR.Controls.Add(Me.Label5_2)
        Me.PanelR.Controls.Add(Me.Label5_1)
        Me.PanelR.Controls.Add(Me.Label5_0)
        Me.PanelR.Controls.Add(Me.PicR1)
        Me.PanelR.Controls.Add(Me.LblR_0)
        Me.PanelR.Location = New System.Drawing.Point(6, 19)
        Me.PanelR.Name = "PanelR"
        Me.PanelR.Size = New System.Drawing.Size(158, 178)
        Me.PanelR.TabIndex = 36
        Me.PanelR.Visible = False
        'Label5_Pr
        Me.Label5_Pr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5_Pr.AutoEllipsis = True
        Me.Label5_Pr.BackColor = System.Drawing.Color.White
        Me.Label5_Pr.Location = New System.Drawing.Point(15, 16)
        Me.Label5_Pr.Name = "Label5_Pr"
        Me.Label5_Pr.Size = New System.Drawing.Size(8, 47)
        Me.Label5_Pr.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.Label5_Pr, "1 или 2 белые полоски слева означают," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "что резистор проволочный")
        'LblR_Pr
        Me.LblR_Pr.AutoSize = True
        Me.LblR_Pr.BackColor = System.Drawing.Color.White
        Me.LblR_Pr.Location = New System.Drawing.Point(-1, 65)
        Me.LblR_Pr.Name = "LblR_Pr"
        Me.LblR_Pr.Size = New System.Drawing.Size(48, 13)
        Me.LblR_Pr.TabIndex = 53
        Me.LblR_Pr.Text = "Провол."
        Me.LblR_Pr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'PanelR2
        Me.PanelR2.Controls.Add(Me.LblR2_4)
        Me.PanelR2.Controls.Add(Me.LblR2_3)
        Me.PanelR2.Controls.Add(Me.Label7_4)
        Me.PanelR2.Controls.Add(Me.Label7_3)
        Me.PanelR2.Controls.Add(Me.LblR2_5)
        Me.PanelR2.Controls.Add(Me.Label7_5)
        Me.PanelR2.Controls.Add(Me.LblR2_2)
        Me.PanelR2.Controls.Add(Me.LblR2_1)
        Me.PanelR2.Controls.Add(Me.Label7_2)
        Me.PanelR2.Controls.Add(Me.Label7_1)
        Me.PanelR2.Controls.Add(Me.Label7_0)
        Me.PanelR2.Controls.Add(Me.PicR2)
        Me.PanelR2.Controls.Add(Me.LblR2_0)
        Me.PanelR2.Location = New System.Drawing.Point(2, 77)
        Me.PanelR2.Name = "PanelR2"
        Me.PanelR2.Size = New System.Drawing.Size(156, 93)
        Me.PanelR2.TabIndex = 51
        'LblR2_4
        Me.LblR2_4.AutoSize = True
        Me.LblR2_4.BackColor = System.Drawing.Color.White
        Me.LblR2_4.Location = New System.Drawing.Point(91, 8)
        Me.LblR2_4.Name = "LblR2_4"
        Me.LblR2_4.Size = New System.Drawing.Size(13, 13)
        Me.LblR2_4.TabIndex = 61
        Me.LblR2_4.Text = "4"
        Me.LblR2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LblR2_3
        Me.LblR2_3.AutoSize = True
        Me.LblR2_3.BackColor = System.Drawing.Color.White
        Me.LblR2_3.Location = New System.Drawing.Point(75, 67)
        Me.LblR2_3.Name = "LblR2_3"
        Me.LblR2_3.Size = New System.Drawing.Size(13, 13)
        Me.LblR2_3.TabIndex = 60
        Me.LblR2_3.Text = "3"
        Me.LblR2_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label7_4
        Me.Label7_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label7_4.AutoEllipsis = True
        Me.Label7_4.BackColor = System.Drawing.Color.Gold
        Me.Label7_4.Location = New System.Drawing.Point(96, 27)
        Me.Label7_4.Name = "Label7_4"
        Me.Label7_4.Size = New System.Drawing.Size(4, 35)
        Me.Label7_4.TabIndex = 56
        Me.Label7_4.Text = " "
        'Label7_3
        Me.Label7_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label7_3.AutoEllipsis = True
        Me.Label7_3.BackColor = System.Drawing.Color.Lime
        Me.Label7_3.Location = New System.Drawing.Point(81, 28)
        Me.Label7_3.Name = "Label7_3"
        Me.Label7_3.Size = New System.Drawing.Size(4, 35)
        Me.Label7_3.TabIndex = 55
        'LblR2_5
        Me.LblR2_5.AllowDrop = True
        Me.LblR2_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblR2_5.AutoSize = True
        Me.LblR2_5.BackColor = System.Drawing.Color.White
        Me.LblR2_5.Location = New System.Drawing.Point(107, 72)
        Me.LblR2_5.Name = "LblR2_5"
        Me.LblR2_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblR2_5.Size = New System.Drawing.Size(13, 13)
        Me.LblR2_5.TabIndex = 63
        Me.LblR2_5.Text = "5"
        Me.LblR2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label7_5
        Me.Label7_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label7_5.AutoEllipsis = True
        Me.Label7_5.BackColor = System.Drawing.Color.Lime
        Me.Label7_5.Location = New System.Drawing.Point(121, 22)
        Me.Label7_5.Name = "Label7_5"
        Me.Label7_5.Size = New System.Drawing.Size(8, 47)
        Me.Label7_5.TabIndex = 62
        'LblR2_2
        Me.LblR2_2.AutoSize = True
        Me.LblR2_2.BackColor = System.Drawing.Color.White
        Me.LblR2_2.Location = New System.Drawing.Point(62, 14)
        Me.LblR2_2.Name = "LblR2_2"
        Me.LblR2_2.Size = New System.Drawing.Size(13, 13)
        Me.LblR2_2.TabIndex = 59
        Me.LblR2_2.Text = "2"
        Me.LblR2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LblR2_1
        Me.LblR2_1.AutoSize = True
        Me.LblR2_1.BackColor = System.Drawing.Color.White
        Me.LblR2_1.Location = New System.Drawing.Point(48, 67)
        Me.LblR2_1.Name = "LblR2_1"
        Me.LblR2_1.Size = New System.Drawing.Size(13, 13)
        Me.LblR2_1.TabIndex = 58
        Me.LblR2_1.Text = "1"
        Me.LblR2_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label7_2
        Me.Label7_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label7_2.AutoEllipsis = True
        Me.Label7_2.BackColor = System.Drawing.Color.Yellow
        Me.Label7_2.Location = New System.Drawing.Point(67, 28)
        Me.Label7_2.Name = "Label7_2"
        Me.Label7_2.Size = New System.Drawing.Size(4, 35)
        Me.Label7_2.TabIndex = 54
        Me.Label7_2.Text = " "
        'Label7_1
        Me.Label7_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label7_1.AutoEllipsis = True
        Me.Label7_1.BackColor = System.Drawing.Color.Blue
        Me.Label7_1.Location = New System.Drawing.Point(53, 28)
        Me.Label7_1.Name = "Label7_1"
        Me.Label7_1.Size = New System.Drawing.Size(4, 35)
        Me.Label7_1.TabIndex = 53
        'Label7_0
        Me.Label7_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label7_0.AutoEllipsis = True
        Me.Label7_0.BackColor = System.Drawing.Color.Red
        Me.Label7_0.Location = New System.Drawing.Point(34, 22)
        Me.Label7_0.Name = "Label7_0"
        Me.Label7_0.Size = New System.Drawing.Size(4, 47)
        Me.Label7_0.TabIndex = 52
        'PicR2
        Me.PicR2.BackColor = System.Drawing.Color.White
        Me.PicR2.ErrorImage = Nothing
        Me.PicR2.Image = CType(resources.GetObject("PicR2.Image"), System.Drawing.Image)
        Me.PicR2.InitialImage = Nothing
        Me.PicR2.Location = New System.Drawing.Point(-2, 19)
        Me.PicR2.Name = "PicR2"
        Me.PicR2.Size = New System.Drawing.Size(155, 59)
        Me.PicR2.TabIndex = 51
        Me.PicR2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicR2, resources.GetString("PicR2.ToolTip"))
        'LblR2_0
        Me.LblR2_0.AutoSize = True
        Me.LblR2_0.BackColor = System.Drawing.Color.White
        Me.LblR2_0.Location = New System.Drawing.Point(29, 7)
        Me.LblR2_0.Name = "LblR2_0"
        Me.LblR2_0.Size = New System.Drawing.Size(13, 13)
        Me.LblR2_0.TabIndex = 57
        Me.LblR2_0.Text = "0"
        Me.LblR2_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'LblR_5
        Me.LblR_5.AutoSize = True
        Me.LblR_5.BackColor = System.Drawing.Color.White
        Me.LblR_5.Location = New System.Drawing.Point(99, 63)
        Me.LblR_5.Name = "LblR_5"
        Me.LblR_5.Size = New System.Drawing.Size(13, 13)
        Me.LblR_5.TabIndex = 48
        Me.LblR_5.Text = "5"
        Me.LblR_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label5_5
        Me.Label5_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5_5.AutoEllipsis = True
        Me.Label5_5.BackColor = System.Drawing.Color.Gold
        Me.Label5_5.Location = New System.Drawing.Point(104, 21)
        Me.Label5_5.Name = "Label5_5"
        Me.Label5_5.Size = New System.Drawing.Size(4, 37)
        Me.Label5_5.TabIndex = 47
        Me.Label5_5.Text = " "
        'LblR_4
        Me.LblR_4.AutoSize = True
        Me.LblR_4.BackColor = System.Drawing.Color.White
        Me.LblR_4.Location = New System.Drawing.Point(85, 4)
        Me.LblR_4.Name = "LblR_4"
        Me.LblR_4.Size = New System.Drawing.Size(13, 13)
        Me.LblR_4.TabIndex = 35
        Me.LblR_4.Text = "4"
        Me.LblR_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LblR_3
        Me.LblR_3.AutoSize = True
        Me.LblR_3.BackColor = System.Drawing.Color.White
        Me.LblR_3.Location = New System.Drawing.Point(71, 61)
        Me.LblR_3.Name = "LblR_3"
        Me.LblR_3.Size = New System.Drawing.Size(13, 13)
        Me.LblR_3.TabIndex = 34
        Me.LblR_3.Text = "3"
        Me.LblR_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'LblR_2
        Me.LblR_2.AutoSize = True
        Me.LblR_2.BackColor = System.Drawing.Color.White
        Me.LblR_2.Location = New System.Drawing.Point(57, 4)
        Me.LblR_2.Name = "LblR_2"
        Me.LblR_2.Size = New System.Drawing.Size(13, 13)
        Me.LblR_2.TabIndex = 33
        Me.LblR_2.Text = "2"
        Me.LblR_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LblR_1
        Me.LblR_1.AutoSize = True
        Me.LblR_1.BackColor = System.Drawing.Color.White
        Me.LblR_1.Location = New System.Drawing.Point(46, 61)
        Me.LblR_1.Name = "LblR_1"
        Me.LblR_1.Size = New System.Drawing.Size(13, 13)
        Me.LblR_1.TabIndex = 32
        Me.LblR_1.Text = "1"
        Me.LblR_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label5_4
        Me.Label5_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5_4.AutoEllipsis = True
        Me.Label5_4.BackColor = System.Drawing.Color.Orange
        Me.Label5_4.Location = New System.Drawing.Point(90, 22)
        Me.Label5_4.Name = "Label5_4"
        Me.Label5_4.Size = New System.Drawing.Size(4, 35)
        Me.Label5_4.TabIndex = 30
        Me.Label5_4.Text = " "
        'Label5_3
        Me.Label5_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5_3.AutoEllipsis = True
        Me.Label5_3.BackColor = System.Drawing.Color.Lime
        Me.Label5_3.Location = New System.Drawing.Point(76, 22)
        Me.Label5_3.Name = "Label5_3"
        Me.Label5_3.Size = New System.Drawing.Size(4, 35)
        Me.Label5_3.TabIndex = 29
        'Label5_2
        Me.Label5_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5_2.AutoEllipsis = True
        Me.Label5_2.BackColor = System.Drawing.Color.Yellow
        Me.Label5_2.Location = New System.Drawing.Point(62, 22)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.Size = New System.Drawing.Size(4, 35)
        Me.Label5_2.TabIndex = 28
        Me.Label5_2.Text = " "
        'Label5_1
        Me.Label5_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5_1.AutoEllipsis = True
        Me.Label5_1.BackColor = System.Drawing.Color.Blue
        Me.Label5_1.Location = New System.Drawing.Point(49, 22)
        Me.Label5_1.Name = "Label5_1"
        Me.Label5_1.Size = New System.Drawing.Size(4, 35)
        Me.Label5_1.TabIndex = 27
        'Label5_0
        Me.Label5_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5_0.AutoEllipsis = True
        Me.Label5_0.BackColor = System.Drawing.Color.Red
        Me.Label5_0.Location = New System.Drawing.Point(29, 16)
        Me.Label5_0.Name = "Label5_0"
        Me.Label5_0.Size = New System.Drawing.Size(8, 47)
        Me.Label5_0.TabIndex = 26
        'PicR1
        Me.PicR1.BackColor = System.Drawing.Color.White
        Me.PicR1.ErrorImage = Nothing
        Me.PicR1.Image = CType(resources.GetObject("PicR1.Image"), System.Drawing.Image)
        Me.PicR1.InitialImage = Nothing
        Me.PicR1.Location = New System.Drawing.Point(1, 13)
        Me.PicR1.Name = "PicR1"
        Me.PicR1.Size = New System.Drawing.Size(155, 59)
        Me.PicR1.TabIndex = 25
        Me.PicR1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicR1, resources.GetString("PicR1.ToolTip"))
        'LblR_0
        Me.LblR_0.AutoSize = True
        Me.LblR_0.BackColor = System.Drawing.Color.White
        Me.LblR_0.Location = New System.Drawing.Point(25, 0)
        Me.LblR_0.Name = "LblR_0"
        Me.LblR_0.Size = New System.Drawing.Size(13, 13)
        Me.LblR_0.TabIndex = 31
        Me.LblR_0.Text = "0"
        Me.LblR_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'BtnClear
        Me.BtnClear.Location = New System.Drawing.Point(39, 365)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(89, 23)
        Me.BtnClear.TabIndex = 10
        Me.BtnClear.Text = "Очистить"
        Me.BtnClear.UseVisualStyleBackColor = True
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ФайлToolStripMenuItem, Me.ВидToolStripMenuItem, Me.СправкаToolStripMenuItem, Me.НашиПрограммыToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(820, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        'ФайлToolStripMenuItem
        Me.ФайлToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ВыходToolStripMenuItem})
        Me.ФайлToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ФайлToolStripMenuItem.Name = "ФайлToolStripMenuItem"
        Me.ФайлToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.ФайлToolStripMenuItem.Text = "&Файл"
        'ВыходToolStripMenuItem
        Me.ВыходToolStripMenuItem.Image = CType(resources.GetObject("ВыходToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ВыходToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ВыходToolStripMenuItem.Name = "ВыходToolStripMenuItem"
        Me.ВыходToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ВыходToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ВыходToolStripMenuItem.Text = "В&ыход"
        Me.ВыходToolStripMenuItem.ToolTipText = "Тип детали, режим работы и местоположение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "окна запоминаются в файле" & _
            " конфигурации."
        'ВидToolStripMenuItem
        Me.ВидToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPoverh})
        Me.ВидToolStripMenuItem.Name = "ВидToolStripMenuItem"
        Me.ВидToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.ВидToolStripMenuItem.Text = "Вид"
        'mnuPoverh
        Me.mnuPoverh.Checked = My.MySettings.Default.MeTop
        Me.mnuPoverh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPoverh.Name = "mnuPoverh"
        Me.mnuPoverh.Size = New System.Drawing.Size(175, 22)
        Me.mnuPoverh.Text = "Поверх всех окон"
        Me.mnuPoverh.ToolTipText = "Тип детали, режим работы и местоположение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "окна запоминаются в файле" & _
            " конфигурации."
        'СправкаToolStripMenuItem
        Me.СправкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СправкаRCToolStripMenuItem, Me.ДомашняяСтраницаToolStripMenuItem, Me.ОПрограммеToolStripMenuItem})
        Me.СправкаToolStripMenuItem.Name = "СправкаToolStripMenuItem"
        Me.СправкаToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.СправкаToolStripMenuItem.Text = "&Справка"
        'СправкаRCToolStripMenuItem
        Me.СправкаRCToolStripMenuItem.Image = CType(resources.GetObject("СправкаRCToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СправкаRCToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.СправкаRCToolStripMenuItem.Name = "СправкаRCToolStripMenuItem"
        Me.СправкаRCToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.СправкаRCToolStripMenuItem.Text = "С&правка RC"
        'ДомашняяСтраницаToolStripMenuItem
        Me.ДомашняяСтраницаToolStripMenuItem.Image = CType(resources.GetObject("ДомашняяСтраницаToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ДомашняяСтраницаToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ДомашняяСтраницаToolStripMenuItem.Name = "ДомашняяСтраницаToolStripMenuItem"
        Me.ДомашняяСтраницаToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ДомашняяСтраницаToolStripMenuItem.Text = "&Домашняя страница"
        'ОПрограммеToolStripMenuItem
        Me.ОПрограммеToolStripMenuItem.Image = CType(resources.GetObject("ОПрограммеToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ОПрограммеToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ОПрограммеToolStripMenuItem.Name = "ОПрограммеToolStripMenuItem"
        Me.ОПрограммеToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ОПрограммеToolStripMenuItem.Text = "&О программе"
        'НашиПрограммыToolStripMenuItem
        Me.НашиПрограммыToolStripMenuItem.Name = "НашиПрограммыToolStripMenuItem"
        Me.НашиПрограммыToolStripMenuItem.Size = New System.Drawing.Size(104, 20)
        Me.НашиПрограммыToolStripMenuItem.Text = "&Наши программы"
        'ToolTip1
        Me.ToolTip1.AutoPopDelay = 25000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        'ButMarkPoNomSMD
        Me.ButMarkPoNomSMD.Location = New System.Drawing.Point(161, 31)
        Me.ButMarkPoNomSMD.Name = "ButMarkPoNomSMD"
        Me.ButMarkPoNomSMD.Size = New System.Drawing.Size(30, 20)
        Me.ButMarkPoNomSMD.TabIndex = 20
        Me.ButMarkPoNomSMD.Text = "="
        Me.ToolTip1.SetToolTip(Me.ButMarkPoNomSMD, "Получить результат, возможные маркировки детали")
        Me.ButMarkPoNomSMD.UseVisualStyleBackColor = True
        'NotifyIcon1
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Левая кн. мыши - показать/скрыть главное окно;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "правая - меню."
        Me.NotifyIcon1.Visible = True
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ГлавноеОкноToolStripMenuItem, Me.ОПрограммеToolStripMenuItem1, Me.ToolStripMenuItem4, Me.ВыходToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(163, 100)
        'ГлавноеОкноToolStripMenuItem
        Me.ГлавноеОкноToolStripMenuItem.Image = CType(resources.GetObject("ГлавноеОкноToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ГлавноеОкноToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ГлавноеОкноToolStripMenuItem.Name = "ГлавноеОкноToolStripMenuItem"
        Me.ГлавноеОкноToolStripMenuItem.Size = New System.Drawing.Size(162, 30)
        Me.ГлавноеОкноToolStripMenuItem.Text = "Главное окно"
        'ОПрограммеToolStripMenuItem1
        Me.ОПрограммеToolStripMenuItem1.Image = CType(resources.GetObject("ОПрограммеToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ОПрограммеToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ОПрограммеToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.White
        Me.ОПрограммеToolStripMenuItem1.Name = "ОПрограммеToolStripMenuItem1"
        Me.ОПрограммеToolStripMenuItem1.Size = New System.Drawing.Size(162, 30)
        Me.ОПрограммеToolStripMenuItem1.Text = "О программе"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(159, 6)
        'ВыходToolStripMenuItem1
        Me.ВыходToolStripMenuItem1.Image = CType(resources.GetObject("ВыходToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ВыходToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.White
        Me.ВыходToolStripMenuItem1.Name = "ВыходToolStripMenuItem1"
        Me.ВыходToolStripMenuItem1.Size = New System.Drawing.Size(162, 30)
        Me.ВыходToolStripMenuItem1.Text = "Выход"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(151, 6)
        'HelpProvider1
        Me.HelpProvider1.HelpNamespace = ""
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(151, 6)
        'LblListIdx
        Me.LblListIdx.AutoSize = True
        Me.LblListIdx.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SelectDetal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LblListIdx.Location = New System.Drawing.Point(297, 700)
        Me.LblListIdx.Name = "LblListIdx"
        Me.LblListIdx.Size = New System.Drawing.Size(13, 13)
        Me.LblListIdx.TabIndex = 17
        Me.LblListIdx.Text = My.MySettings.Default.SelectDetal
        'LblListSMD
        Me.LblListSMD.AutoSize = True
        Me.LblListSMD.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SelectSMD", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LblListSMD.Location = New System.Drawing.Point(297, 684)
        Me.LblListSMD.Name = "LblListSMD"
        Me.LblListSMD.Size = New System.Drawing.Size(13, 13)
        Me.LblListSMD.TabIndex = 18
        Me.LblListSMD.Text = My.MySettings.Default.SelectSMD
        'GrpOprMarkPoNomSMD
        Me.GrpOprMarkPoNomSMD.Controls.Add(Me.TxtRezM_Po_NSMD)
        Me.GrpOprMarkPoNomSMD.Controls.Add(Me.ButMarkPoNomSMD)
        Me.GrpOprMarkPoNomSMD.Controls.Add(Me.CboOm_mOm)
        Me.GrpOprMarkPoNomSMD.Controls.Add(Me.TxtOprMarkPoNomSMD)
        Me.GrpOprMarkPoNomSMD.Location = New System.Drawing.Point(565, 597)
        Me.GrpOprMarkPoNomSMD.Name = "GrpOprMarkPoNomSMD"
        Me.GrpOprMarkPoNomSMD.Size = New System.Drawing.Size(254, 143)
        Me.GrpOprMarkPoNomSMD.TabIndex = 19
        Me.GrpOprMarkPoNomSMD.TabStop = False
        Me.GrpOprMarkPoNomSMD.Text = "Определение маркировки резисторов SMD по номиналу"
        'TxtRezM_Po_NSMD
        Me.TxtRezM_Po_NSMD.Location = New System.Drawing.Point(6, 59)
        Me.TxtRezM_Po_NSMD.Multiline = True
        Me.TxtRezM_Po_NSMD.Name = "TxtRezM_Po_NSMD"
        Me.TxtRezM_Po_NSMD.Size = New System.Drawing.Size(242, 78)
        Me.TxtRezM_Po_NSMD.TabIndex = 21
        'CboOm_mOm
        Me.CboOm_mOm.FormattingEnabled = True
        Me.CboOm_mOm.Items.AddRange(New Object() {"Ом", "кОм", "МОм"})
        Me.CboOm_mOm.Location = New System.Drawing.Point(93, 31)
        Me.CboOm_mOm.Name = "CboOm_mOm"
        Me.CboOm_mOm.Size = New System.Drawing.Size(60, 21)
        Me.CboOm_mOm.TabIndex = 1
        Me.CboOm_mOm.Text = "Ом"
        'TxtOprMarkPoNomSMD
        Me.TxtOprMarkPoNomSMD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TxtOprMarkPoNomSMD.Location = New System.Drawing.Point(41, 32)
        Me.TxtOprMarkPoNomSMD.MaxLength = 4
        Me.TxtOprMarkPoNomSMD.Name = "TxtOprMarkPoNomSMD"
        Me.TxtOprMarkPoNomSMD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtOprMarkPoNomSMD.Size = New System.Drawing.Size(46, 20)
        Me.TxtOprMarkPoNomSMD.TabIndex = 0
        Me.TxtOprMarkPoNomSMD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'frmRC
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 744)
        Me.Controls.Add(Me.LblListSMD)
        Me.Controls.Add(Me.GroupBox0)
        Me.Controls.Add(Me.GrpOprMarkPoNomSMD)
        Me.Controls.Add(Me.LblListIdx)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GrpOprMarkPoNom)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GrpOprNomPoMark)
        Me.Controls.Add(Me.GroupBox1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "MainFormLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = My.MySettings.Default.MainFormLocation
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmRC"
        Me.Text = "Маркировка резисторов и конденсаторов (цветовая и буквенно-цифровая)"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox0.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrpOprNomPoMark.ResumeLayout(False)
        Me.GrpOprNomPoMark.PerformLayout()
        Me.GrpOprMarkPoNom.ResumeLayout(False)
        Me.GrpOprMarkPoNom.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GrpSMDKodMark.ResumeLayout(False)
        Me.PanelRSMD.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCe.ResumeLayout(False)
        Me.PanelCe.PerformLayout()
        Me.PanelCet.ResumeLayout(False)
        Me.PanelCet.PerformLayout()
        CType(Me.PicCet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCe1.ResumeLayout(False)
        Me.PanelCe1.PerformLayout()
        CType(Me.PicCe1kv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCe2.ResumeLayout(False)
        Me.PanelCe2.PerformLayout()
        CType(Me.PicCe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCe1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelC.ResumeLayout(False)
        Me.PanelC.PerformLayout()
        CType(Me.PicC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelR.ResumeLayout(False)
        Me.PanelR.PerformLayout()
        Me.PanelR2.ResumeLayout(False)
        Me.PanelR2.PerformLayout()
        CType(Me.PicR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GrpOprMarkPoNomSMD.ResumeLayout(False)
        Me.GrpOprMarkPoNomSMD.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
