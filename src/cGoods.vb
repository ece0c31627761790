' Reads one 12-byte record of six little-endian UInt16 fields in the declared order, leaving the
' reader at the following record.
Imports System.IO
Public Class cGoods
    Public Name, Type As UShort
    Public Range, iCase As UShort
    Public Price, Rev04 As UShort
    Public Sub New(ByVal v_br As BinaryReader)
        Name = v_br.ReadUInt16
        Type = v_br.ReadUInt16
        Range = v_br.ReadUInt16
        iCase = v_br.ReadUInt16
        Price = v_br.ReadUInt16
        Rev04 = v_br.ReadUInt16
    End Sub
End Class
