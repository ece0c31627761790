<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvwEquip = New System.Windows.Forms.ListView()
        Me.lvwGoods = New System.Windows.Forms.ListView()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.cboSlot = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tpRole = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.numZhiLiAdj = New System.Windows.Forms.NumericUpDown()
        Me.numSuduAdj = New System.Windows.Forms.NumericUpDown()
        Me.numWanLiAdj = New System.Windows.Forms.NumericUpDown()
        Me.numMPAdj = New System.Windows.Forms.NumericUpDown()
        Me.numHPAdj = New System.Windows.Forms.NumericUpDown()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numRev01 = New System.Windows.Forms.NumericUpDown()
        Me.lvwMagic = New System.Windows.Forms.ListView()
        Me.numZhiShi = New System.Windows.Forms.NumericUpDown()
        Me.txtFangJu = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtWuQi = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtHuFu = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtZuDai = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHuShou = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTouJin = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numMoney = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.numMPMax = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.numHPMax = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.numExp = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numXingYun = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numSuDuCur = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numQiLi = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numZhiLiCur = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numQiangDu = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numWanLiCur = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numMPCur = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numHPCur = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numLv = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstRole = New System.Windows.Forms.ListBox()
        Me.lvwSkill = New System.Windows.Forms.ListView()
        Me.tpGoods = New System.Windows.Forms.TabPage()
        Me.tpEquip = New System.Windows.Forms.TabPage()
        Me.tpRace = New System.Windows.Forms.TabPage()
        Me.lvwRace = New System.Windows.Forms.ListView()
        Me.mnuMain.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tpRole.SuspendLayout()
        CType(Me.numZhiLiAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSuduAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWanLiAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMPAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHPAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRev01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numZhiShi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMPMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHPMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numXingYun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSuDuCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numQiLi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numZhiLiCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numQiangDu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWanLiCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMPCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHPCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGoods.SuspendLayout()
        Me.tpEquip.SuspendLayout()
        Me.tpRace.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwEquip
        '
        Me.lvwEquip.FullRowSelect = True
        Me.lvwEquip.HideSelection = False
        Me.lvwEquip.Location = New System.Drawing.Point(3, 3)
        Me.lvwEquip.MultiSelect = False
        Me.lvwEquip.Name = "lvwEquip"
        Me.lvwEquip.Size = New System.Drawing.Size(778, 509)
        Me.lvwEquip.TabIndex = 36
        Me.lvwEquip.UseCompatibleStateImageBehavior = False
        Me.lvwEquip.View = System.Windows.Forms.View.Details
        '
        'lvwGoods
        '
        Me.lvwGoods.FullRowSelect = True
        Me.lvwGoods.HideSelection = False
        Me.lvwGoods.Location = New System.Drawing.Point(6, 6)
        Me.lvwGoods.MultiSelect = False
        Me.lvwGoods.Name = "lvwGoods"
        Me.lvwGoods.Size = New System.Drawing.Size(775, 506)
        Me.lvwGoods.TabIndex = 37
        Me.lvwGoods.UseCompatibleStateImageBehavior = False
        Me.lvwGoods.View = System.Windows.Forms.View.Details
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cboSlot, Me.mnuLoad, Me.mnuSave, Me.mnuUpdate})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(790, 27)
        Me.mnuMain.TabIndex = 38
        Me.mnuMain.Text = "MenuStrip1"
        '
        'cboSlot
        '
        Me.cboSlot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSlot.Name = "cboSlot"
        Me.cboSlot.Size = New System.Drawing.Size(121, 23)
        '
        'mnuLoad
        '
        Me.mnuLoad.Name = "mnuLoad"
        Me.mnuLoad.Size = New System.Drawing.Size(43, 23)
        Me.mnuLoad.Text = "读取"
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(43, 23)
        Me.mnuSave.Text = "保存"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.Size = New System.Drawing.Size(58, 23)
        Me.mnuUpdate.Text = "Version"
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tpRole)
        Me.tabMain.Controls.Add(Me.tpGoods)
        Me.tabMain.Controls.Add(Me.tpEquip)
        Me.tabMain.Controls.Add(Me.tpRace)
        Me.tabMain.Location = New System.Drawing.Point(0, 30)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(792, 541)
        Me.tabMain.TabIndex = 39
        '
        'tpRole
        '
        Me.tpRole.Controls.Add(Me.Label26)
        Me.tpRole.Controls.Add(Me.Label25)
        Me.tpRole.Controls.Add(Me.Label24)
        Me.tpRole.Controls.Add(Me.numZhiShi)
        Me.tpRole.Controls.Add(Me.Label23)
        Me.tpRole.Controls.Add(Me.Label22)
        Me.tpRole.Controls.Add(Me.Label21)
        Me.tpRole.Controls.Add(Me.numZhiLiAdj)
        Me.tpRole.Controls.Add(Me.numSuduAdj)
        Me.tpRole.Controls.Add(Me.numWanLiAdj)
        Me.tpRole.Controls.Add(Me.numMPAdj)
        Me.tpRole.Controls.Add(Me.numHPAdj)
        Me.tpRole.Controls.Add(Me.txtState)
        Me.tpRole.Controls.Add(Me.Label20)
        Me.tpRole.Controls.Add(Me.numRev01)
        Me.tpRole.Controls.Add(Me.lvwMagic)
        Me.tpRole.Controls.Add(Me.txtFangJu)
        Me.tpRole.Controls.Add(Me.Label19)
        Me.tpRole.Controls.Add(Me.txtWuQi)
        Me.tpRole.Controls.Add(Me.Label18)
        Me.tpRole.Controls.Add(Me.txtHuFu)
        Me.tpRole.Controls.Add(Me.Label7)
        Me.tpRole.Controls.Add(Me.txtZuDai)
        Me.tpRole.Controls.Add(Me.Label6)
        Me.tpRole.Controls.Add(Me.txtHuShou)
        Me.tpRole.Controls.Add(Me.Label5)
        Me.tpRole.Controls.Add(Me.txtTouJin)
        Me.tpRole.Controls.Add(Me.Label4)
        Me.tpRole.Controls.Add(Me.numMoney)
        Me.tpRole.Controls.Add(Me.Label17)
        Me.tpRole.Controls.Add(Me.numMPMax)
        Me.tpRole.Controls.Add(Me.Label15)
        Me.tpRole.Controls.Add(Me.numHPMax)
        Me.tpRole.Controls.Add(Me.Label16)
        Me.tpRole.Controls.Add(Me.numExp)
        Me.tpRole.Controls.Add(Me.Label12)
        Me.tpRole.Controls.Add(Me.numXingYun)
        Me.tpRole.Controls.Add(Me.Label13)
        Me.tpRole.Controls.Add(Me.numSuDuCur)
        Me.tpRole.Controls.Add(Me.Label14)
        Me.tpRole.Controls.Add(Me.numQiLi)
        Me.tpRole.Controls.Add(Me.Label11)
        Me.tpRole.Controls.Add(Me.numZhiLiCur)
        Me.tpRole.Controls.Add(Me.Label10)
        Me.tpRole.Controls.Add(Me.numQiangDu)
        Me.tpRole.Controls.Add(Me.Label9)
        Me.tpRole.Controls.Add(Me.numWanLiCur)
        Me.tpRole.Controls.Add(Me.Label8)
        Me.tpRole.Controls.Add(Me.numMPCur)
        Me.tpRole.Controls.Add(Me.Label3)
        Me.tpRole.Controls.Add(Me.numHPCur)
        Me.tpRole.Controls.Add(Me.Label2)
        Me.tpRole.Controls.Add(Me.numLv)
        Me.tpRole.Controls.Add(Me.Label1)
        Me.tpRole.Controls.Add(Me.lstRole)
        Me.tpRole.Controls.Add(Me.lvwSkill)
        Me.tpRole.Location = New System.Drawing.Point(4, 22)
        Me.tpRole.Name = "tpRole"
        Me.tpRole.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRole.Size = New System.Drawing.Size(784, 515)
        Me.tpRole.TabIndex = 0
        Me.tpRole.Text = "角色"
        Me.tpRole.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(255, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 13)
        Me.Label26.TabIndex = 101
        Me.Label26.Text = "知识"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(255, 166)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 13)
        Me.Label25.TabIndex = 100
        Me.Label25.Text = "上升"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(255, 192)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 13)
        Me.Label24.TabIndex = 99
        Me.Label24.Text = "上升"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(255, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 98
        Me.Label23.Text = "上升"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(255, 114)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 13)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "上升"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(255, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 96
        Me.Label21.Text = "上升"
        '
        'numZhiLiAdj
        '
        Me.numZhiLiAdj.Location = New System.Drawing.Point(292, 162)
        Me.numZhiLiAdj.Name = "numZhiLiAdj"
        Me.numZhiLiAdj.Size = New System.Drawing.Size(80, 20)
        Me.numZhiLiAdj.TabIndex = 95
        Me.numZhiLiAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numSuduAdj
        '
        Me.numSuduAdj.Location = New System.Drawing.Point(292, 188)
        Me.numSuduAdj.Name = "numSuduAdj"
        Me.numSuduAdj.Size = New System.Drawing.Size(80, 20)
        Me.numSuduAdj.TabIndex = 94
        Me.numSuduAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numWanLiAdj
        '
        Me.numWanLiAdj.Location = New System.Drawing.Point(292, 136)
        Me.numWanLiAdj.Name = "numWanLiAdj"
        Me.numWanLiAdj.Size = New System.Drawing.Size(80, 20)
        Me.numWanLiAdj.TabIndex = 93
        Me.numWanLiAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numMPAdj
        '
        Me.numMPAdj.Location = New System.Drawing.Point(292, 110)
        Me.numMPAdj.Name = "numMPAdj"
        Me.numMPAdj.Size = New System.Drawing.Size(80, 20)
        Me.numMPAdj.TabIndex = 92
        Me.numMPAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numHPAdj
        '
        Me.numHPAdj.Location = New System.Drawing.Point(292, 84)
        Me.numHPAdj.Name = "numHPAdj"
        Me.numHPAdj.Size = New System.Drawing.Size(80, 20)
        Me.numHPAdj.TabIndex = 91
        Me.numHPAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(169, 32)
        Me.txtState.Name = "txtState"
        Me.txtState.ReadOnly = True
        Me.txtState.Size = New System.Drawing.Size(80, 20)
        Me.txtState.TabIndex = 90
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(132, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "状态"
        '
        'numRev01
        '
        Me.numRev01.Location = New System.Drawing.Point(169, 6)
        Me.numRev01.Name = "numRev01"
        Me.numRev01.Size = New System.Drawing.Size(80, 20)
        Me.numRev01.TabIndex = 87
        Me.numRev01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lvwMagic
        '
        Me.lvwMagic.FullRowSelect = True
        Me.lvwMagic.HideSelection = False
        Me.lvwMagic.Location = New System.Drawing.Point(5, 266)
        Me.lvwMagic.MultiSelect = False
        Me.lvwMagic.Name = "lvwMagic"
        Me.lvwMagic.Size = New System.Drawing.Size(775, 244)
        Me.lvwMagic.TabIndex = 85
        Me.lvwMagic.UseCompatibleStateImageBehavior = False
        Me.lvwMagic.View = System.Windows.Forms.View.Details
        '
        'numZhiShi
        '
        Me.numZhiShi.Location = New System.Drawing.Point(292, 32)
        Me.numZhiShi.Name = "numZhiShi"
        Me.numZhiShi.Size = New System.Drawing.Size(80, 20)
        Me.numZhiShi.TabIndex = 84
        Me.numZhiShi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFangJu
        '
        Me.txtFangJu.Location = New System.Drawing.Point(46, 240)
        Me.txtFangJu.Name = "txtFangJu"
        Me.txtFangJu.ReadOnly = True
        Me.txtFangJu.Size = New System.Drawing.Size(80, 20)
        Me.txtFangJu.TabIndex = 82
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 244)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 13)
        Me.Label19.TabIndex = 81
        Me.Label19.Text = "防具"
        '
        'txtWuQi
        '
        Me.txtWuQi.Location = New System.Drawing.Point(46, 214)
        Me.txtWuQi.Name = "txtWuQi"
        Me.txtWuQi.ReadOnly = True
        Me.txtWuQi.Size = New System.Drawing.Size(80, 20)
        Me.txtWuQi.TabIndex = 80
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 218)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 79
        Me.Label18.Text = "武器"
        '
        'txtHuFu
        '
        Me.txtHuFu.Location = New System.Drawing.Point(292, 240)
        Me.txtHuFu.Name = "txtHuFu"
        Me.txtHuFu.ReadOnly = True
        Me.txtHuFu.Size = New System.Drawing.Size(80, 20)
        Me.txtHuFu.TabIndex = 78
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(255, 244)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "护符"
        '
        'txtZuDai
        '
        Me.txtZuDai.Location = New System.Drawing.Point(292, 214)
        Me.txtZuDai.Name = "txtZuDai"
        Me.txtZuDai.ReadOnly = True
        Me.txtZuDai.Size = New System.Drawing.Size(80, 20)
        Me.txtZuDai.TabIndex = 76
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(255, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "足袋"
        '
        'txtHuShou
        '
        Me.txtHuShou.Location = New System.Drawing.Point(169, 240)
        Me.txtHuShou.Name = "txtHuShou"
        Me.txtHuShou.ReadOnly = True
        Me.txtHuShou.Size = New System.Drawing.Size(80, 20)
        Me.txtHuShou.TabIndex = 74
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(132, 244)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "护手"
        '
        'txtTouJin
        '
        Me.txtTouJin.Location = New System.Drawing.Point(169, 214)
        Me.txtTouJin.Name = "txtTouJin"
        Me.txtTouJin.ReadOnly = True
        Me.txtTouJin.Size = New System.Drawing.Size(80, 20)
        Me.txtTouJin.TabIndex = 72
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(132, 218)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "头巾"
        '
        'numMoney
        '
        Me.numMoney.Location = New System.Drawing.Point(292, 6)
        Me.numMoney.Name = "numMoney"
        Me.numMoney.Size = New System.Drawing.Size(80, 20)
        Me.numMoney.TabIndex = 70
        Me.numMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(255, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 69
        Me.Label17.Text = "金"
        '
        'numMPMax
        '
        Me.numMPMax.Location = New System.Drawing.Point(169, 110)
        Me.numMPMax.Name = "numMPMax"
        Me.numMPMax.Size = New System.Drawing.Size(80, 20)
        Me.numMPMax.TabIndex = 68
        Me.numMPMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(132, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "最大"
        '
        'numHPMax
        '
        Me.numHPMax.Location = New System.Drawing.Point(169, 84)
        Me.numHPMax.Name = "numHPMax"
        Me.numHPMax.Size = New System.Drawing.Size(80, 20)
        Me.numHPMax.TabIndex = 66
        Me.numHPMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(132, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "最大"
        '
        'numExp
        '
        Me.numExp.Location = New System.Drawing.Point(292, 58)
        Me.numExp.Name = "numExp"
        Me.numExp.Size = New System.Drawing.Size(80, 20)
        Me.numExp.TabIndex = 64
        Me.numExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(255, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "业"
        '
        'numXingYun
        '
        Me.numXingYun.Location = New System.Drawing.Point(46, 188)
        Me.numXingYun.Name = "numXingYun"
        Me.numXingYun.Size = New System.Drawing.Size(80, 20)
        Me.numXingYun.TabIndex = 62
        Me.numXingYun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 192)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "幸运"
        '
        'numSuDuCur
        '
        Me.numSuDuCur.Location = New System.Drawing.Point(169, 188)
        Me.numSuDuCur.Name = "numSuDuCur"
        Me.numSuDuCur.Size = New System.Drawing.Size(80, 20)
        Me.numSuDuCur.TabIndex = 60
        Me.numSuDuCur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(132, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "速度"
        '
        'numQiLi
        '
        Me.numQiLi.Location = New System.Drawing.Point(46, 162)
        Me.numQiLi.Name = "numQiLi"
        Me.numQiLi.Size = New System.Drawing.Size(80, 20)
        Me.numQiLi.TabIndex = 58
        Me.numQiLi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "气力"
        '
        'numZhiLiCur
        '
        Me.numZhiLiCur.Location = New System.Drawing.Point(169, 162)
        Me.numZhiLiCur.Name = "numZhiLiCur"
        Me.numZhiLiCur.Size = New System.Drawing.Size(80, 20)
        Me.numZhiLiCur.TabIndex = 56
        Me.numZhiLiCur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(132, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "智力"
        '
        'numQiangDu
        '
        Me.numQiangDu.Location = New System.Drawing.Point(46, 136)
        Me.numQiangDu.Name = "numQiangDu"
        Me.numQiangDu.Size = New System.Drawing.Size(80, 20)
        Me.numQiangDu.TabIndex = 54
        Me.numQiangDu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 140)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "强度"
        '
        'numWanLiCur
        '
        Me.numWanLiCur.Location = New System.Drawing.Point(169, 136)
        Me.numWanLiCur.Name = "numWanLiCur"
        Me.numWanLiCur.Size = New System.Drawing.Size(80, 20)
        Me.numWanLiCur.TabIndex = 52
        Me.numWanLiCur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(132, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "腕力"
        '
        'numMPCur
        '
        Me.numMPCur.Location = New System.Drawing.Point(46, 110)
        Me.numMPCur.Name = "numMPCur"
        Me.numMPCur.Size = New System.Drawing.Size(80, 20)
        Me.numMPCur.TabIndex = 42
        Me.numMPCur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "法力"
        '
        'numHPCur
        '
        Me.numHPCur.Location = New System.Drawing.Point(46, 84)
        Me.numHPCur.Name = "numHPCur"
        Me.numHPCur.Size = New System.Drawing.Size(80, 20)
        Me.numHPCur.TabIndex = 40
        Me.numHPCur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "体力"
        '
        'numLv
        '
        Me.numLv.Location = New System.Drawing.Point(169, 58)
        Me.numLv.Name = "numLv"
        Me.numLv.Size = New System.Drawing.Size(80, 20)
        Me.numLv.TabIndex = 38
        Me.numLv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(132, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "心格"
        '
        'lstRole
        '
        Me.lstRole.FormattingEnabled = True
        Me.lstRole.Location = New System.Drawing.Point(6, 6)
        Me.lstRole.Name = "lstRole"
        Me.lstRole.Size = New System.Drawing.Size(120, 69)
        Me.lstRole.TabIndex = 36
        '
        'lvwSkill
        '
        Me.lvwSkill.FullRowSelect = True
        Me.lvwSkill.HideSelection = False
        Me.lvwSkill.Location = New System.Drawing.Point(378, 3)
        Me.lvwSkill.MultiSelect = False
        Me.lvwSkill.Name = "lvwSkill"
        Me.lvwSkill.Size = New System.Drawing.Size(402, 257)
        Me.lvwSkill.TabIndex = 86
        Me.lvwSkill.UseCompatibleStateImageBehavior = False
        Me.lvwSkill.View = System.Windows.Forms.View.Details
        '
        'tpGoods
        '
        Me.tpGoods.Controls.Add(Me.lvwGoods)
        Me.tpGoods.Location = New System.Drawing.Point(4, 22)
        Me.tpGoods.Name = "tpGoods"
        Me.tpGoods.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGoods.Size = New System.Drawing.Size(784, 515)
        Me.tpGoods.TabIndex = 1
        Me.tpGoods.Text = "道具"
        Me.tpGoods.UseVisualStyleBackColor = True
        '
        'tpEquip
        '
        Me.tpEquip.Controls.Add(Me.lvwEquip)
        Me.tpEquip.Location = New System.Drawing.Point(4, 22)
        Me.tpEquip.Name = "tpEquip"
        Me.tpEquip.Size = New System.Drawing.Size(784, 515)
        Me.tpEquip.TabIndex = 2
        Me.tpEquip.Text = "装备"
        Me.tpEquip.UseVisualStyleBackColor = True
        '
        'tpRace
        '
        Me.tpRace.Controls.Add(Me.lvwRace)
        Me.tpRace.Location = New System.Drawing.Point(4, 22)
        Me.tpRace.Name = "tpRace"
        Me.tpRace.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRace.Size = New System.Drawing.Size(784, 515)
        Me.tpRace.TabIndex = 3
        Me.tpRace.Text = "种族"
        Me.tpRace.UseVisualStyleBackColor = True
        '
        'lvwRace
        '
        Me.lvwRace.FullRowSelect = True
        Me.lvwRace.HideSelection = False
        Me.lvwRace.Location = New System.Drawing.Point(5, 4)
        Me.lvwRace.MultiSelect = False
        Me.lvwRace.Name = "lvwRace"
        Me.lvwRace.Size = New System.Drawing.Size(775, 506)
        Me.lvwRace.TabIndex = 38
        Me.lvwRace.UseCompatibleStateImageBehavior = False
        Me.lvwRace.View = System.Windows.Forms.View.Details
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 570)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.mnuMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.mnuMain
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "天晴传 伏龙之章"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.tpRole.ResumeLayout(False)
        Me.tpRole.PerformLayout()
        CType(Me.numZhiLiAdj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSuduAdj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWanLiAdj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMPAdj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHPAdj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRev01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numZhiShi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMPMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHPMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numXingYun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSuDuCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numQiLi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numZhiLiCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numQiangDu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWanLiCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMPCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHPCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGoods.ResumeLayout(False)
        Me.tpEquip.ResumeLayout(False)
        Me.tpRace.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvwEquip As System.Windows.Forms.ListView
    Friend WithEvents lvwGoods As System.Windows.Forms.ListView
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents cboSlot As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tpRole As System.Windows.Forms.TabPage
    Friend WithEvents tpGoods As System.Windows.Forms.TabPage
    Friend WithEvents tpEquip As System.Windows.Forms.TabPage
    Friend WithEvents numMoney As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numMPMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents numHPMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents numExp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numXingYun As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents numSuDuCur As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numQiLi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numZhiLiCur As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numQiangDu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numWanLiCur As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numMPCur As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numHPCur As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numLv As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstRole As System.Windows.Forms.ListBox
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtFangJu As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtWuQi As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtHuFu As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtZuDai As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHuShou As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTouJin As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numZhiShi As System.Windows.Forms.NumericUpDown
    Friend WithEvents lvwMagic As System.Windows.Forms.ListView
    Friend WithEvents lvwSkill As System.Windows.Forms.ListView
    Friend WithEvents tpRace As System.Windows.Forms.TabPage
    Friend WithEvents lvwRace As System.Windows.Forms.ListView
    Friend WithEvents numRev01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents numZhiLiAdj As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSuduAdj As System.Windows.Forms.NumericUpDown
    Friend WithEvents numWanLiAdj As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMPAdj As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHPAdj As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label

End Class
