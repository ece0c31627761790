' Reads one 40-byte record of twenty little-endian UInt16 fields from a BinaryReader in the
' declared order, leaving the reader at the next record.
Imports System.IO
Public Class cRace
    Public Name As UShort, HP As UShort
    Public Rev02 As UShort, Rev03 As UShort
    Public Rev04 As UShort, Rev05 As UShort
    Public Rev06 As UShort, Rev07 As UShort
    Public Exp, Bonus As UShort
    Public Rev10 As UShort, Rev11 As UShort
    Public Rev12 As UShort, Rev13 As UShort
    Public Rev14 As UShort, Rev15 As UShort
    Public Rev16 As UShort, Rev17 As UShort
    Public Rate, Award As UShort
    ''' <summary>
    ''' Each RevNN field here is the UInt16 at word index NN, so Exp and Bonus sit at byte offsets
    ''' 16 and 18, and Rate and Award sit at 36 and 38.
    ''' </summary>
    Public Sub New(ByVal v_br As BinaryReader)
        Name = v_br.ReadUInt16
        HP = v_br.ReadUInt16
        Rev02 = v_br.ReadUInt16
        Rev03 = v_br.ReadUInt16
        Rev04 = v_br.ReadUInt16
        Rev05 = v_br.ReadUInt16
        Rev06 = v_br.ReadUInt16
        Rev07 = v_br.ReadUInt16
        Exp = v_br.ReadUInt16
        Bonus = v_br.ReadUInt16
        Rev10 = v_br.ReadUInt16
        Rev11 = v_br.ReadUInt16
        Rev12 = v_br.ReadUInt16
        Rev13 = v_br.ReadUInt16
        Rev14 = v_br.ReadUInt16
        Rev15 = v_br.ReadUInt16
        Rev16 = v_br.ReadUInt16
        Rev17 = v_br.ReadUInt16
        Rate = v_br.ReadUInt16
        Award = v_br.ReadUInt16
    End Sub
End Class
