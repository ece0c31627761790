' Loads and saves a whole 3048-byte save file: 1024 opaque bytes, five 270-byte role records, 80
' goods and 197 equipment UInt16 slots, 30 more UInt16 values, a UInt32 Money and 56 trailing
' bytes. The constructor reads the file in one pass, and Write emits the same fields in the same
' order.
Imports System.IO
Public Class cSlot
    Public Const qGoods = 80
    Public Const qEquip = 197
    Public Rev01(1023) As Byte
    Public aRole(4) As cRole
    Public aGoods(qGoods - 1) As UShort
    Public aEquip(qEquip - 1) As UShort
    Public Rev02(30 - 1) As UShort
    Public Money As UInteger
    Public Rev03(56 - 1) As Byte
    Public Sub New(ByVal v_File As String)
        Dim br As BinaryReader, fs As FileStream
        Dim Idx As Integer

        fs = New FileStream(v_File, FileMode.Open)
        br = New BinaryReader(fs)

        ' The preset array length decides how many bytes are read. The returned array replaces it,
        ' and Write later emits whatever length the array then has.
        Rev01 = br.ReadBytes(Rev01.Length)
        For Idx = 0 To aRole.Length - 1
            aRole(Idx) = New cRole(br)
        Next
        For Idx = 0 To aGoods.Length - 1
            aGoods(Idx) = br.ReadUInt16
        Next
        For Idx = 0 To aEquip.Length - 1
            aEquip(Idx) = br.ReadUInt16
        Next
        For Idx = 0 To Rev02.Length - 1
            Rev02(Idx) = br.ReadUInt16
        Next
        Money = br.ReadUInt32
        Rev03 = br.ReadBytes(Rev03.Length)
        br.Close()
    End Sub
    Public Sub Write(ByVal v_File As String)
        Dim bw As BinaryWriter, fs As FileStream
        Dim Idx As Integer

        ' OpenOrCreate writes from the start of an existing file without truncating it, so a
        ' longer file keeps its bytes past offset 3048.
        fs = New FileStream(v_File, FileMode.OpenOrCreate)
        bw = New BinaryWriter(fs)

        bw.Write(Rev01)
        For Idx = 0 To aRole.Length - 1
            aRole(Idx).Write(bw)
        Next
        For Idx = 0 To aGoods.Length - 1
            bw.Write(aGoods(Idx))
        Next
        For Idx = 0 To aEquip.Length - 1
            bw.Write(aEquip(Idx))
        Next
        For Idx = 0 To Rev02.Length - 1
            bw.Write(Rev02(Idx))
        Next
        bw.Write(Money)
        bw.Write(Rev03)
        bw.Close()
    End Sub
End Class
