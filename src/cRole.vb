' Reads and writes one 270-byte character record: eight UInt16 values, a UInt32 Exp, 18 more
' UInt16 values, then 64 magic slots and 43 skill slots of UInt16 each. The constructor and Write
' walk the fields in the same order, so a record that is read and written back comes out byte for
' byte unchanged. Any field that is added or moved must change in both methods.
Imports System.IO
Public Class cRole
    ''' <summary>
    ''' These counts fix the array lengths and therefore the record size; each extra entry adds 2
    ''' bytes.
    ''' </summary>
    Public Const qMagic = 64
    Public Const qSkill = 43
    Public Race As UShort
    Public Rev01 As UShort
    Public Lv, State As UShort
    Public HPMax, HPCur As UShort
    Public MPMax, MPCur As UShort
    ''' <summary>
    ''' Exp is the only 4-byte field and occupies bytes 16 to 19. BinaryWriter.Write picks the
    ''' 4-byte overload from its UInteger type, so changing its type changes the layout.
    ''' </summary>
    Public Exp As UInteger
    Public WanLiCur As UShort
    Public QiangDu As UShort
    Public ZhiLiCur As UShort
    Public QiLi As UShort
    Public SuDuCur As UShort
    Public HPAdj, MPAdj As UShort
    Public WanLiAdj As UShort
    Public SuDuAdj As UShort
    Public ZhiLiAdj As UShort
    Public XingYun, ZhiShi As UShort

    Public WuQi, FangJu As UShort
    Public ZuDai, TouJin As UShort
    Public HuShou, HuFu As UShort
    ''' <summary>
    ''' Upper bounds of qMagic - 1 and qSkill - 1 give exactly qMagic and qSkill elements, which
    ''' start at byte offsets 56 and 184.
    ''' </summary>
    Public aMagic(qMagic - 1) As UShort
    Public aSkill(qSkill - 1) As UShort
    Public Sub New(ByVal v_br As BinaryReader)
        Dim Idx As Integer

        Race = v_br.ReadUInt16
        Rev01 = v_br.ReadUInt16
        Lv = v_br.ReadUInt16
        State = v_br.ReadUInt16
        HPMax = v_br.ReadUInt16
        HPCur = v_br.ReadUInt16
        MPMax = v_br.ReadUInt16
        MPCur = v_br.ReadUInt16
        Exp = v_br.ReadUInt32
        WanLiCur = v_br.ReadUInt16
        QiangDu = v_br.ReadUInt16
        ZhiLiCur = v_br.ReadUInt16
        QiLi = v_br.ReadUInt16
        SuDuCur = v_br.ReadUInt16
        HPAdj = v_br.ReadUInt16
        MPAdj = v_br.ReadUInt16
        WanLiAdj = v_br.ReadUInt16
        SuDuAdj = v_br.ReadUInt16
        ZhiLiAdj = v_br.ReadUInt16
        XingYun = v_br.ReadUInt16
        ZhiShi = v_br.ReadUInt16
        WuQi = v_br.ReadUInt16
        FangJu = v_br.ReadUInt16
        ZuDai = v_br.ReadUInt16
        TouJin = v_br.ReadUInt16
        HuShou = v_br.ReadUInt16
        HuFu = v_br.ReadUInt16
        For Idx = 0 To aMagic.Length - 1
            aMagic(Idx) = v_br.ReadUInt16
        Next
        For Idx = 0 To aSkill.Length - 1
            aSkill(Idx) = v_br.ReadUInt16
        Next
    End Sub
    ''' <summary>
    ''' Expects the writer to be positioned where this record belongs, and advances it by 270 bytes.
    ''' </summary>
    Public Sub Write(ByVal v_bw As BinaryWriter)
        Dim Idx As Integer

        v_bw.Write(Race)
        v_bw.Write(Rev01)
        v_bw.Write(Lv)
        v_bw.Write(State)
        v_bw.Write(HPMax)
        v_bw.Write(HPCur)
        v_bw.Write(MPMax)
        v_bw.Write(MPCur)
        v_bw.Write(Exp)
        v_bw.Write(WanLiCur)
        v_bw.Write(QiangDu)
        v_bw.Write(ZhiLiCur)
        v_bw.Write(QiLi)
        v_bw.Write(SuDuCur)
        v_bw.Write(HPAdj)
        v_bw.Write(MPAdj)
        v_bw.Write(WanLiAdj)
        v_bw.Write(SuDuAdj)
        v_bw.Write(ZhiLiAdj)
        v_bw.Write(XingYun)
        v_bw.Write(ZhiShi)
        v_bw.Write(WuQi)
        v_bw.Write(FangJu)
        v_bw.Write(ZuDai)
        v_bw.Write(TouJin)
        v_bw.Write(HuShou)
        v_bw.Write(HuFu)
        For Idx = 0 To aMagic.Length - 1
            v_bw.Write(aMagic(Idx))
        Next
        For Idx = 0 To aSkill.Length - 1
            v_bw.Write(aSkill(Idx))
        Next
    End Sub
End Class
