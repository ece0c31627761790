Imports System.IO
''' <summary>
''' The game's tables, read by LoadSys from the game's data file in the game folder. Name tables are
''' code page 936 byte ranges; record tables are read in file order by the record classes.
''' </summary>
Public Module mSys
    Public Const sSysFile = "SYS.DAT"
    Public Const iCodePage = 936
    ' Byte ranges of the name tables, inclusive, in file order.
    Public Const fRoleName = &H0, tRoleName = &H37
    Public Const fMagicName = &H40, tMagicName = &H1FF
    Public Const fMagicDesc = &H200, tMagicDesc = &H635
    Public Const fSkillName = &H640, tSkillName = &H76C
    Public Const fGoodsName = &H770, tGoodsName = &H99F
    Public Const fGoodsDesc = &H9A0, tGoodsDesc = &HEE5
    Public Const fEquipName = &HEF0, tEquipName = &H1517
    Public Const fEquipDesc = &H1520, tEquipDesc = &H228B
    Public Const fRaceName = &H2290, tRaceName = &H2361
    ' Offsets and record counts of the record tables. The race table holds one record per race
    ' name.
    Public Const fMagic = &H2370, qMagicRec = 64
    Public Const fSkill = &H26F0, qSkillRec = 40
    Public Const fEquip = &H2970, qEquipRec = 190
    Public Const fGoods = &H3550, qGoodsRec = 76
    Public Const fRace = &H38E0

    Public sGameDir As String
    Public aRoleName, aRaceName As cStrTab
    Public aMagicName, aMagicDesc, aSkillName As cStrTab
    Public aGoodsName, aGoodsDesc As cStrTab
    Public sEquipName, sEquipDesc As cStrTab
    Public aMagic() As cMagic
    Public aSkill() As cSkill
    Public aEquip() As cEquip
    Public aGoods() As cGoods
    Public aRace() As cRace
    Public aMagicType, aMagicRange, aEquipType, aSide As cTxtTab
    Public aGoodsType, aCase, aState, aCheck As cTxtTab

    ''' <summary>
    ''' The editor runs in the game folder, so sGameDir is the working directory with a separator.
    ''' </summary>
    Public Sub LoadSys()
        Dim br As BinaryReader, Idx As Integer

        sGameDir = CurDir() & Path.DirectorySeparatorChar
        br = New BinaryReader(New FileStream(sGameDir & sSysFile, FileMode.Open, FileAccess.Read))

        aRoleName = New cStrTab(br, fRoleName, tRoleName, iCodePage)
        aMagicName = New cStrTab(br, fMagicName, tMagicName, iCodePage)
        aMagicDesc = New cStrTab(br, fMagicDesc, tMagicDesc, iCodePage)
        aSkillName = New cStrTab(br, fSkillName, tSkillName, iCodePage)
        aGoodsName = New cStrTab(br, fGoodsName, tGoodsName, iCodePage)
        aGoodsDesc = New cStrTab(br, fGoodsDesc, tGoodsDesc, iCodePage)
        sEquipName = New cStrTab(br, fEquipName, tEquipName, iCodePage)
        sEquipDesc = New cStrTab(br, fEquipDesc, tEquipDesc, iCodePage)
        aRaceName = New cStrTab(br, fRaceName, tRaceName, iCodePage)

        br.BaseStream.Seek(fMagic, SeekOrigin.Begin)
        ReDim aMagic(qMagicRec - 1)
        For Idx = 0 To aMagic.Length - 1
            aMagic(Idx) = New cMagic(br)
        Next
        br.BaseStream.Seek(fSkill, SeekOrigin.Begin)
        ReDim aSkill(qSkillRec - 1)
        For Idx = 0 To aSkill.Length - 1
            aSkill(Idx) = New cSkill(br)
        Next
        br.BaseStream.Seek(fEquip, SeekOrigin.Begin)
        ReDim aEquip(qEquipRec - 1)
        For Idx = 0 To aEquip.Length - 1
            aEquip(Idx) = New cEquip(br)
        Next
        br.BaseStream.Seek(fGoods, SeekOrigin.Begin)
        ReDim aGoods(qGoodsRec - 1)
        For Idx = 0 To aGoods.Length - 1
            aGoods(Idx) = New cGoods(br)
        Next
        br.BaseStream.Seek(fRace, SeekOrigin.Begin)
        ReDim aRace(aRaceName.Count - 1)
        For Idx = 0 To aRace.Length - 1
            aRace(Idx) = New cRace(br)
        Next
        br.Close()

        aMagicType = New cTxtTab(New String() {"攻击", "恢复", "辅助", "状态"})
        aMagicRange = New cTxtTab(New String() {"单体", "全体", "自身"})
        ' The six kinds in cRole's order: WuQi, FangJu, ZuDai, TouJin, HuShou, HuFu.
        aEquipType = New cTxtTab(New String() {"武器", "防具", "足袋", "头巾", "护手", "护符"})
        aSide = New cTxtTab(New String() {"无", "毒", "麻痹", "睡眠", "混乱"})
        aGoodsType = New cTxtTab(New String() {"恢复", "攻击", "辅助", "剧情"})
        aCase = New cTxtTab(New String() {"平时", "战斗", "均可"})
        aState = New cTxtTab(New String() {"正常", "中毒", "麻痹", "昏迷"})
        aCheck = New cTxtTab(New String() {"", "√"})
    End Sub
    ''' <summary>
    ''' A character's name, without its terminator.
    ''' </summary>
    Public Function sRole(ByVal v_Role As Integer) As String

        Return aRoleName(v_Role).TrimEnd(vbNullChar)
    End Function
    ''' <summary>
    ''' The names of all characters whose bit is set: bit i is character i.
    ''' </summary>
    Public Function sApply(ByVal v_Apply As UShort) As String
        Dim Result As String = ""

        For Idx As Integer = 0 To 15
            If (v_Apply >> Idx And 1) = 1 Then Result &= " " & sRole(Idx)
        Next
        Return Result.Trim()
    End Function
    ''' <summary>
    ''' An award below the goods count names goods; from there on it names the equipment
    ''' v_Award - 80.
    ''' </summary>
    Public Function sAward(ByVal v_Award As UShort) As String

        If v_Award < cSlot.qGoods Then
            Return aGoodsName(v_Award)
        Else
            Return sEquipName(v_Award - cSlot.qGoods)
        End If
    End Function
End Module
