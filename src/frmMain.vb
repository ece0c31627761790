''' <summary>
''' Edits one save slot file at a time and shows reference tables of magic, skills, equipment, goods
''' and races alongside it. On load the form builds every list from global tables, one row per table
''' index, then offers eight slot files and selects the first, which loads it. Loading creates pSlot
''' from the file, fills the per-slot count columns and the role list, and then LoadRole copies the
''' role at iRole into the numeric boxes and check columns. The double-click handlers write edits
''' straight into pSlot, while Save copies the numeric boxes back into the current role and writes
''' the whole slot to sSlot. The state shared by all of this is sSlot, pSlot and iRole, and rows
''' must exist before LoadSlot and LoadRole address them by index.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Full path of the selected slot file, built as sGameDir followed directly by the combo text;
    ''' no separator is added here.
    ''' </summary>
    Private sSlot As String
    ''' <summary>
    ''' The loaded slot, or Nothing until a file passes the checks in LoadSlot; every editing
    ''' handler exits early while it is Nothing.
    ''' </summary>
    Private pSlot As cSlot
    ''' <summary>
    ''' Position in pSlot.aRole of the role being shown and edited; it matches the lstRole index and
    ''' is kept across reloads.
    ''' </summary>
    Private iRole As Integer
    ''' <summary>
    ''' Comparer attached to lvwRace; lvwRace_ColumnClick sets its column and text mode before
    ''' sorting.
    ''' </summary>
    Private pLviSorter As cLviSorter

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before any of the global tables below are read.
        LoadSys()
        mnuUpdate.Text = "Version " & Application.ProductVersion
        ' Maxima are raised before LoadRole assigns Value, because a NumericUpDown throws when
        ' Value exceeds Maximum, and the default Maximum is 100; 65535 is the largest unsigned
        ' 16-bit value.
        numRev01.Maximum = 65535
        numLv.Maximum = 65535
        numHPCur.Maximum = 65535
        numHPMax.Maximum = 65535
        numMPCur.Maximum = 65535
        numMPMax.Maximum = 65535
        numWanLiCur.Maximum = 65535
        numQiangDu.Maximum = 65535
        numZhiLiCur.Maximum = 65535
        numQiLi.Maximum = 65535
        numSuDuCur.Maximum = 65535
        numHPAdj.Maximum = 65535
        numMPAdj.Maximum = 65535
        numWanLiAdj.Maximum = 65535
        numSuduAdj.Maximum = 65535
        numZhiLiAdj.Maximum = 65535
        numXingYun.Maximum = 65535
        numZhiShi.Maximum = 65535
        ' Experience and money get the larger limit 4294967295, the largest unsigned 32-bit value.
        numExp.Maximum = 4294967295
        numMoney.Maximum = 4294967295

        lvwMagic.Columns.Clear()
        lvwMagic.Columns.Add("编号", 44)
        lvwMagic.Columns.Add("魔法", 60)
        lvwMagic.Columns.Add("会", 24, HorizontalAlignment.Center)
        lvwMagic.Columns.Add("种类", 40, HorizontalAlignment.Center)
        lvwMagic.Columns.Add("范围", 40, HorizontalAlignment.Center)
        lvwMagic.Columns.Add("ＭＰ", 40, HorizontalAlignment.Right)
        lvwMagic.Columns.Add("说明", 228)
        lvwMagic.Columns.Add("适用人物", 120, HorizontalAlignment.Center)
        lvwMagic.Columns.Add("知识", 40, HorizontalAlignment.Right)
        lvwMagic.Columns.Add("未知", 40, HorizontalAlignment.Right)

        ' pIdx supplies each row's label from its sIndex; it is rebuilt for every list with that
        ' list's highest index.
        Dim pIdx As cIdx
        pIdx = New cIdx(cRole.qMagic - 1)
        Dim pLvi As ListViewItem
        Dim iIndex As Integer

        ' Row position equals magic index; LoadRole and lvwMagic_DoubleClick both address rows by
        ' that index.
        lvwMagic.Items.Clear()
        For iIndex = 0 To cRole.qMagic - 1
            pLvi = New ListViewItem()
            pLvi.Text = pIdx.sIndex(iIndex)
            pLvi.SubItems.Add(aMagicName(iIndex))
            ' Empty placeholder for column 2, which LoadRole fills from the current role's magic
            ' flags.
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add(aMagicType(aMagic(iIndex).Type))
            pLvi.SubItems.Add(aMagicRange(aMagic(iIndex).Range))
            pLvi.SubItems.Add(aMagic(iIndex).MP)
            pLvi.SubItems.Add(aMagicDesc(iIndex))
            pLvi.SubItems.Add(sApply(aMagic(iIndex).Apply))
            pLvi.SubItems.Add(aMagic(iIndex).ZhiShi)
            pLvi.SubItems.Add(aMagic(iIndex).Rev04)

            lvwMagic.Items.Add(pLvi)
        Next

        lvwSkill.Columns.Clear()
        lvwSkill.Columns.Add("编号", 44)
        lvwSkill.Columns.Add("特技", 96)
        lvwSkill.Columns.Add("会", 24, HorizontalAlignment.Center)
        lvwSkill.Columns.Add("种类", 40, HorizontalAlignment.Center)
        lvwSkill.Columns.Add("范围", 40, HorizontalAlignment.Center)
        lvwSkill.Columns.Add("ＨＰ", 40, HorizontalAlignment.Right)
        lvwSkill.Columns.Add("人物", 60)
        lvwSkill.Columns.Add("心格", 40, HorizontalAlignment.Right)
        lvwSkill.Columns.Add("未知", 42, HorizontalAlignment.Right)
        lvwSkill.Columns.Add("未知", 40, HorizontalAlignment.Right)

        ' Reuses pIdx for the skill list, sized by cRole.qSkill rather than by the magic count.
        pIdx = New cIdx(cRole.qSkill - 1)

        lvwSkill.Items.Clear()
        For iIndex = 0 To cRole.qSkill - 1
            pLvi = New ListViewItem()
            pLvi.Text = pIdx.sIndex(iIndex)
            pLvi.SubItems.Add(aSkillName(iIndex))
            ' Eight blank subitems are added first so that SubItems(3) through SubItems(9) exist
            ' whether or not detail data is present.
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")

            ' The name list can be longer than aSkill; rows past aSkill's end keep only their
            ' number and name, with the detail cells left blank.
            If iIndex < aSkill.Length Then
                pLvi.SubItems(3).Text = aMagicType(aSkill(iIndex).Type)
                pLvi.SubItems(4).Text = aMagicRange(aSkill(iIndex).Range)
                pLvi.SubItems(5).Text = aSkill(iIndex).HP
                pLvi.SubItems(6).Text = sRole(aSkill(iIndex).Apply)
                pLvi.SubItems(7).Text = aSkill(iIndex).Lv
                pLvi.SubItems(8).Text = aSkill(iIndex).Rev05
                pLvi.SubItems(9).Text = aSkill(iIndex).Rev06
            End If

            lvwSkill.Items.Add(pLvi)
        Next

        lvwEquip.Columns.Clear()
        lvwEquip.Columns.Add("编号", 50)
        lvwEquip.Columns.Add("装备", 108)
        lvwEquip.Columns.Add("价格", 40, HorizontalAlignment.Right)
        lvwEquip.Columns.Add("个数", 40, HorizontalAlignment.Right)
        lvwEquip.Columns.Add("说明", 180)
        lvwEquip.Columns.Add("种类", 40)
        lvwEquip.Columns.Add("效果", 40, HorizontalAlignment.Right)
        lvwEquip.Columns.Add("次数", 40, HorizontalAlignment.Right)
        lvwEquip.Columns.Add("随机", 40, HorizontalAlignment.Right)
        lvwEquip.Columns.Add("特效", 40)
        lvwEquip.Columns.Add("适用人物", 120, HorizontalAlignment.Center)

        pIdx = New cIdx(cSlot.qEquip - 1)

        lvwEquip.Items.Clear()
        For iIndex = 0 To cSlot.qEquip - 1
            pLvi = New ListViewItem()
            pLvi.Text = pIdx.sIndex(iIndex)
            pLvi.SubItems.Add(sEquipName(iIndex))
            ' Column 3 holds the per-slot count, which stays blank until LoadSlot fills it from
            ' pSlot.aEquip.
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add(sEquipDesc(iIndex))
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")

            ' Same guard as for skills: equipment rows beyond aEquip keep blank detail cells.
            If iIndex < aEquip.Length Then
                pLvi.SubItems(2).Text = aEquip(iIndex).Price
                pLvi.SubItems(5).Text = aEquipType(aEquip(iIndex).Type)
                pLvi.SubItems(6).Text = aEquip(iIndex).Power
                pLvi.SubItems(7).Text = aEquip(iIndex).Min
                pLvi.SubItems(8).Text = aEquip(iIndex).Random
                pLvi.SubItems(9).Text = aSide(aEquip(iIndex).Side)
                pLvi.SubItems(10).Text = sApply(aEquip(iIndex).Apply)

            End If
            lvwEquip.Items.Add(pLvi)
        Next


        lvwGoods.Columns.Clear()
        lvwGoods.Columns.Add("编号", 44)
        lvwGoods.Columns.Add("道具", 108)
        lvwGoods.Columns.Add("种类", 40, HorizontalAlignment.Center)
        lvwGoods.Columns.Add("范围", 40, HorizontalAlignment.Center)
        lvwGoods.Columns.Add("场合", 40, HorizontalAlignment.Center)
        lvwGoods.Columns.Add("价格", 42, HorizontalAlignment.Right)
        lvwGoods.Columns.Add("个数", 40, HorizontalAlignment.Right)
        lvwGoods.Columns.Add("说明", 200)
        lvwGoods.Columns.Add("未知", 42, HorizontalAlignment.Right)

        pIdx = New cIdx(cSlot.qGoods - 1)

        lvwGoods.Items.Clear()
        For iIndex = 0 To cSlot.qGoods - 1
            pLvi = New ListViewItem()
            pLvi.Text = pIdx.sIndex(iIndex)
            pLvi.SubItems.Add(aGoodsName(iIndex))
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add("")
            pLvi.SubItems.Add(aGoodsDesc(iIndex))
            ' Column 6 is the per-slot count, filled by LoadSlot and by lvwGoods_DoubleClick.
            pLvi.SubItems.Add("")

            If iIndex < aGoods.Length Then
                pLvi.SubItems(2).Text = aGoodsType(aGoods(iIndex).Type)
                pLvi.SubItems(3).Text = aMagicRange(aGoods(iIndex).Range)
                pLvi.SubItems(4).Text = aCase(aGoods(iIndex).iCase)
                pLvi.SubItems(5).Text = aGoods(iIndex).Price
                pLvi.SubItems(8).Text = aGoods(iIndex).Rev04
            End If
            lvwGoods.Items.Add(pLvi)
        Next
        ' The sorter is attached before rows are added; only this list is sortable.
        pLviSorter = New cLviSorter()
        lvwRace.ListViewItemSorter = pLviSorter

        lvwRace.Columns.Clear()
        lvwRace.Columns.Add("编号", 50)
        lvwRace.Columns.Add("名称", 108)
        lvwRace.Columns.Add("业", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("金", 42, HorizontalAlignment.Right)
        lvwRace.Columns.Add("概率", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("物品", 108)
        lvwRace.Columns.Add("ＨＰ", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("ＭＰ", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("攻击", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("防御", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("术攻", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("术防", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("速度", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)
        lvwRace.Columns.Add("未知", 40, HorizontalAlignment.Right)

        ' Unlike the other lists, the race list is sized by its name table, aRaceName.Count,
        ' rather than by a constant.
        pIdx = New cIdx(aRaceName.Count - 1)

        lvwRace.Items.Clear()
        For iIndex = 0 To aRaceName.Count - 1
            pLvi = New ListViewItem()
            pLvi.Text = pIdx.sIndex(iIndex)
            ' The item Tag keeps the original race index, so a row can still be traced to aRace
            ' after sorting reorders the list.
            pLvi.Tag = iIndex
            ' Each subitem's Tag holds the unformatted value beside its displayed text; for column
            ' 5 the Tag is the raw Award number, while the text is its name from sAward.
            pLvi.SubItems(0).Tag = iIndex
            pLvi.SubItems.Add(aRaceName(iIndex))
            pLvi.SubItems(1).Tag = iIndex
            pLvi.SubItems.Add(aRace(iIndex).Exp)
            pLvi.SubItems(2).Tag = aRace(iIndex).Exp
            pLvi.SubItems.Add(aRace(iIndex).Bonus)
            pLvi.SubItems(3).Tag = aRace(iIndex).Bonus
            pLvi.SubItems.Add(aRace(iIndex).Rate)
            pLvi.SubItems(4).Tag = aRace(iIndex).Rate
            pLvi.SubItems.Add(sAward(aRace(iIndex).Award))
            pLvi.SubItems(5).Tag = aRace(iIndex).Award
            pLvi.SubItems.Add(aRace(iIndex).HP)
            pLvi.SubItems(6).Tag = aRace(iIndex).HP
            pLvi.SubItems.Add(aRace(iIndex).Rev02)
            pLvi.SubItems(7).Tag = aRace(iIndex).Rev02
            pLvi.SubItems.Add(aRace(iIndex).Rev03)
            pLvi.SubItems(8).Tag = aRace(iIndex).Rev03
            pLvi.SubItems.Add(aRace(iIndex).Rev04)
            pLvi.SubItems(9).Tag = aRace(iIndex).Rev04
            pLvi.SubItems.Add(aRace(iIndex).Rev05)
            pLvi.SubItems(10).Tag = aRace(iIndex).Rev05
            pLvi.SubItems.Add(aRace(iIndex).Rev06)
            pLvi.SubItems(11).Tag = aRace(iIndex).Rev06
            pLvi.SubItems.Add(aRace(iIndex).Rev07)
            pLvi.SubItems(12).Tag = aRace(iIndex).Rev07
            pLvi.SubItems.Add(aRace(iIndex).Rev10)
            pLvi.SubItems(13).Tag = aRace(iIndex).Rev10
            pLvi.SubItems.Add(aRace(iIndex).Rev11)
            pLvi.SubItems(14).Tag = aRace(iIndex).Rev11
            pLvi.SubItems.Add(aRace(iIndex).Rev12)
            pLvi.SubItems(15).Tag = aRace(iIndex).Rev12
            pLvi.SubItems.Add(aRace(iIndex).Rev13)
            pLvi.SubItems(16).Tag = aRace(iIndex).Rev13
            pLvi.SubItems.Add(aRace(iIndex).Rev14)
            pLvi.SubItems(17).Tag = aRace(iIndex).Rev14
            pLvi.SubItems.Add(aRace(iIndex).Rev15)
            pLvi.SubItems(18).Tag = aRace(iIndex).Rev15
            pLvi.SubItems.Add(aRace(iIndex).Rev16)
            pLvi.SubItems(19).Tag = aRace(iIndex).Rev16
            pLvi.SubItems.Add(aRace(iIndex).Rev17)
            pLvi.SubItems(20).Tag = aRace(iIndex).Rev17

            lvwRace.Items.Add(pLvi)
        Next

        ' Builds APPARE01.SAV through APPARE08.SAV; for example iIndex 3 gives "APPARE0" & 3 &
        ' ".SAV", which is APPARE03.SAV.
        cboSlot.Items.Clear()
        For iIndex = 1 To 8
            cboSlot.Items.Add("APPARE0" & iIndex & ".SAV")
        Next
        ' Setting the index raises SelectedIndexChanged, which loads the first slot; this must
        ' come after all list rows exist, because LoadSlot writes into them by index.
        cboSlot.SelectedIndex = 0
    End Sub

    Private Sub cboSlot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSlot.SelectedIndexChanged
        sSlot = sGameDir & cboSlot.SelectedItem
        ' The previous slot's data is dropped, so a slot that does not load saves nothing under
        ' the new name.
        pSlot = Nothing
        ' If the new file is missing or the wrong size, pSlot stays Nothing and all edits and
        ' saves are ignored.
        LoadSlot()

    End Sub

    Private Sub mnuLoad_Click(sender As Object, e As EventArgs) Handles mnuLoad.Click
        ' Rereads the current slot file, discarding unsaved edits; if the file now fails the
        ' checks, the earlier pSlot is left in place.
        LoadSlot()
    End Sub

    Private Sub LoadSlot()
        ' Fails silently: a missing file, or one whose length is not exactly &HBE8 bytes, leaves
        ' the form unchanged.
        If Not System.IO.File.Exists(sSlot) Then
            Exit Sub
        End If
        Dim info As New System.IO.FileInfo(sSlot)
        If info.Length <> &HBE8 Then
            Exit Sub
        End If

        pSlot = New cSlot(sSlot)
        numMoney.Value = pSlot.Money
        Dim iIndex As Integer
        ' Counts go into rows by position, so these arrays must not hold more entries than the
        ' lists have rows.
        For iIndex = 0 To pSlot.aEquip.Length - 1
            lvwEquip.Items(iIndex).SubItems(3).Text = pSlot.aEquip(iIndex)
        Next
        For iIndex = 0 To pSlot.aGoods.Length - 1
            lvwGoods.Items(iIndex).SubItems(6).Text = pSlot.aGoods(iIndex)
        Next
        ' Refills the role names; iRole is not reset, so LoadRole shows the role at the same
        ' position as before the reload.
        lstRole.Items.Clear()
        For iIndex = 0 To pSlot.aRole.Length - 1
            lstRole.Items.Add(sRole(pSlot.aRole(iIndex).Race))
        Next
        LoadRole()
    End Sub

    Private Sub mnuSave_Click(sender As Object, e As EventArgs) Handles mnuSave.Click
        If IsNothing(pSlot) Then
            Exit Sub
        End If
        ' Only these numeric fields and Money are copied back; the state and equipment text boxes
        ' are display-only. Magic, skill, goods and equipment edits were already stored in pSlot
        ' and are written along with these.
        With pSlot.aRole(iRole)
            .Rev01 = numRev01.Value
            .Lv = numLv.Value
            .HPCur = numHPCur.Value
            .HPMax = numHPMax.Value
            .MPCur = numMPCur.Value
            .MPMax = numMPMax.Value
            .WanLiCur = numWanLiCur.Value
            .QiangDu = numQiangDu.Value
            .ZhiLiCur = numZhiLiCur.Value
            .QiLi = numQiLi.Value
            .SuDuCur = numSuDuCur.Value
            .HPAdj = numHPAdj.Value
            .MPAdj = numMPAdj.Value
            .WanLiAdj = numWanLiAdj.Value
            .SuDuAdj = numSuduAdj.Value
            .ZhiLiAdj = numZhiLiAdj.Value
            .XingYun = numXingYun.Value
            .ZhiShi = numZhiShi.Value
            .Exp = numExp.Value
        End With
        pSlot.Money = numMoney.Value
        ' Writes the whole slot back to the path it was loaded from.
        pSlot.Write(sSlot)
    End Sub

    Private Sub mnuUpdate_Click(sender As Object, e As EventArgs) Handles mnuUpdate.Click
        ' Hands the address to the shell, which opens it with the system's default handler.
        System.Diagnostics.Process.Start("http://tools.example")
    End Sub

    Private Sub lstRole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRole.SelectedIndexChanged
        ' Guards against index -1, which a list reports when it has no selection, such as right
        ' after Items.Clear.
        If lstRole.SelectedIndex < 0 Then
            Exit Sub
        End If
        iRole = lstRole.SelectedIndex
        LoadRole()
    End Sub

    Private Sub LoadRole()
        If IsNothing(pSlot) Then
            Exit Sub
        End If
        Dim pRole As cRole
        pRole = pSlot.aRole(iRole)
        numRev01.Value = pRole.Rev01
        numLv.Value = pRole.Lv
        ' State is shown only as text looked up in aState and is not written back by Save.
        txtState.Text = aState(pRole.State)
        numHPCur.Value = pRole.HPCur
        numHPMax.Value = pRole.HPMax
        numMPCur.Value = pRole.MPCur
        numMPMax.Value = pRole.MPMax
        numWanLiCur.Value = pRole.WanLiCur
        numQiangDu.Value = pRole.QiangDu
        numZhiLiCur.Value = pRole.ZhiLiCur
        numQiLi.Value = pRole.QiLi
        numSuDuCur.Value = pRole.SuDuCur
        numHPAdj.Value = pRole.HPAdj
        numMPAdj.Value = pRole.MPAdj
        numWanLiAdj.Value = pRole.WanLiAdj
        numSuduAdj.Value = pRole.SuDuAdj
        numZhiLiAdj.Value = pRole.ZhiLiAdj
        numXingYun.Value = pRole.XingYun
        numZhiShi.Value = pRole.ZhiShi
        ' numExp accepts this value because Load raised its Maximum to 4294967295.
        numExp.Value = pRole.Exp
        ' Equipment ids are turned into names through sEquipName and are not editable here.
        txtWuQi.Text = sEquipName(pRole.WuQi)
        txtFangJu.Text = sEquipName(pRole.FangJu)
        txtTouJin.Text = sEquipName(pRole.TouJin)
        txtHuShou.Text = sEquipName(pRole.HuShou)
        txtZuDai.Text = sEquipName(pRole.ZuDai)
        txtHuFu.Text = sEquipName(pRole.HuFu)
        Dim iIndex As Integer
        For iIndex = 0 To pRole.aMagic.Length - 1
            ' The stored flag indexes aCheck to choose the mark shown in column 2.
            lvwMagic.Items(iIndex).SubItems(2).Text = aCheck(pRole.aMagic(iIndex))
        Next
        For iIndex = 0 To pRole.aSkill.Length - 1
            lvwSkill.Items(iIndex).SubItems(2).Text = aCheck(pRole.aSkill(iIndex))
        Next
    End Sub


    Private Sub lvwMagic_DoubleClick(sender As Object, e As EventArgs) Handles lvwMagic.DoubleClick
        If IsNothing(pSlot) Then
            Exit Sub
        End If
        If lvwMagic.SelectedIndices.Count > 0 Then
            Dim iIndex As Integer
            iIndex = lvwMagic.SelectedIndices(0)
            Dim sInput As String
            ' Any non-empty input sets the flag to 1; an empty input sets it to 0. InputBox
            ' returns an empty string on Cancel, so cancelling also clears the flag.
            sInput = InputBox("输入任意值为会，不输为不会。", aMagicName(iIndex))
            If sInput.Length = 0 Then
                pSlot.aRole(iRole).aMagic(iIndex) = 0
            Else
                pSlot.aRole(iRole).aMagic(iIndex) = 1
            End If
            ' Redraws only the changed cell; the change lives in pSlot until Save writes the file.
            lvwMagic.Items(iIndex).SubItems(2).Text = aCheck(pSlot.aRole(iRole).aMagic(iIndex))
        End If
    End Sub

    Private Sub lvwSkill_DoubleClick(sender As Object, e As EventArgs) Handles lvwSkill.DoubleClick
        If IsNothing(pSlot) Then
            Exit Sub
        End If
        If lvwSkill.SelectedIndices.Count > 0 Then
            Dim iIndex As Integer
            iIndex = lvwSkill.SelectedIndices(0)
            Dim sInput As String
            ' Same rule as for magic: typing "x" stores 1, while leaving the box empty or pressing
            ' Cancel stores 0.
            sInput = InputBox("输入任意值为会，不输为不会。", aSkillName(iIndex))
            If sInput.Length = 0 Then
                pSlot.aRole(iRole).aSkill(iIndex) = 0
            Else
                pSlot.aRole(iRole).aSkill(iIndex) = 1
            End If
            lvwSkill.Items(iIndex).SubItems(2).Text = aCheck(pSlot.aRole(iRole).aSkill(iIndex))
        End If
    End Sub

    Private Sub lvwGoods_DoubleClick(sender As Object, e As EventArgs) Handles lvwGoods.DoubleClick
        If IsNothing(pSlot) Then
            Exit Sub
        End If
        If lvwGoods.SelectedIndices.Count > 0 Then
            Dim iIndex As Integer
            iIndex = lvwGoods.SelectedIndices(0)
            Dim sInput As String
            sInput = InputBox("请输入新个数", aGoodsName(iIndex))
            ' Non-numeric input, including Cancel, leaves the count unchanged. CInt rounds to the
            ' nearest even number on .5, so "2.5" stores 2 and "3.5" stores 4.
            If IsNumeric(sInput) Then
                pSlot.aGoods(iIndex) = CInt(sInput)
                lvwGoods.Items(iIndex).SubItems(6).Text = pSlot.aGoods(iIndex)
            End If
        End If
    End Sub

    Private Sub lvwEquip_DoubleClick(sender As Object, e As EventArgs) Handles lvwEquip.DoubleClick
        If IsNothing(pSlot) Then
            Exit Sub
        End If
        If lvwEquip.SelectedIndices.Count > 0 Then
            Dim iIndex As Integer
            iIndex = lvwEquip.SelectedIndices(0)
            Dim sInput As String
            sInput = InputBox("请输入新个数", sEquipName(iIndex))
            If IsNumeric(sInput) Then
                ' Equipment counts follow the same IsNumeric and CInt rules as goods and reach the
                ' file only on Save.
                pSlot.aEquip(iIndex) = CInt(sInput)
                lvwEquip.Items(iIndex).SubItems(3).Text = pSlot.aEquip(iIndex)
            End If
        End If
    End Sub

    Private Sub lvwRace_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvwRace.ColumnClick
        ' The sorter updates its column first; the text mode set below is chosen from that column.
        pLviSorter.ColumnClick(e)
        Select Case pLviSorter.Column
            ' Column 1 holds names and is compared as text; every other column is compared with
            ' IsText set to False.
            Case 1
                pLviSorter.IsText = True
            Case Else
                pLviSorter.IsText = False
        End Select
        lvwRace.Sort()
    End Sub
End Class
