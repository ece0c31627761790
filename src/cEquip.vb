' Reads one 16-byte record of eight little-endian UInt16 fields from a BinaryReader in the
' declared order, leaving the reader at the next record.
Imports System.IO
Public Class cEquip
    Public Name, Type As UShort
    Public Min, Random As UShort
    Public Side As UShort
    Public Apply, Power, Price As UShort
    Public Sub New(ByVal v_br As BinaryReader)
        Name = v_br.ReadUInt16
        Type = v_br.ReadUInt16
        Min = v_br.ReadUInt16
        Random = v_br.ReadUInt16
        Side = v_br.ReadUInt16
        Apply = v_br.ReadUInt16
        Power = v_br.ReadUInt16
        Price = v_br.ReadUInt16
    End Sub
End Class
