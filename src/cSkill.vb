Imports System.IO
Public Class cSkill
    Public Name, HP As UShort
    Public Type, Apply As UShort
    Public Range As UShort
    Public Rev05, Rev06 As UShort
    Public Lv As UShort
    ''' <summary>
    ''' Reads one 16-byte record as eight little-endian unsigned 16-bit values in this field order,
    ''' so reordering lines shifts fields; early stream end throws EndOfStreamException.
    ''' </summary>
    Public Sub New(ByVal v_br As BinaryReader)
        Name = v_br.ReadUInt16
        HP = v_br.ReadUInt16
        Type = v_br.ReadUInt16
        Apply = v_br.ReadUInt16
        Range = v_br.ReadUInt16
        Rev05 = v_br.ReadUInt16
        Rev06 = v_br.ReadUInt16
        Lv = v_br.ReadUInt16
    End Sub
End Class
