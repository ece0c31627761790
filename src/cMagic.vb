' Reads one 14-byte record of seven little-endian UInt16 fields in the declared order, leaving the
' reader at the following record.
Imports System.IO
Public Class cMagic
    Public Name, MP As UShort
    Public Type, Range As UShort
    Public Rev04 As UShort
    Public ZhiShi, Apply As UShort
    Public Sub New(ByVal v_br As BinaryReader)
        Name = v_br.ReadUInt16
        MP = v_br.ReadUInt16
        Type = v_br.ReadUInt16
        Range = v_br.ReadUInt16
        Rev04 = v_br.ReadUInt16
        ZhiShi = v_br.ReadUInt16
        Apply = v_br.ReadUInt16
    End Sub
End Class
