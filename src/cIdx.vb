''' <summary>
''' Sizes index labels from the largest expected value. The constructor counts how many bytes,
''' decimal digits and hex digits v_Max needs, and the functions format any index zero-padded to
''' those widths. With v_Max = 300 that is 2 bytes, 3 decimal digits and 3 hex digits, so
''' sIndex(300) yields "300 [2C 01]".
''' </summary>
Public Class cIdx
    Dim DataLen As UInteger
    Dim DecLen As UInteger, DecFmt As String
    Dim HexLen As UInteger, HexFmt As String
    Public Sub New(ByVal v_Max As UInteger)
        Dim Idx As UInteger

        Idx = v_Max : DataLen = 0
        Do While Idx > 0
            DataLen += 1 : Idx >>= 8
        Loop

        Idx = v_Max : DecLen = 0
        Do While Idx > 0
            DecLen += 1 : Idx \= 10
        Loop
        DecFmt = "{0:D" & DecLen & "}"

        Idx = v_Max : HexLen = 0
        Do While Idx > 0
            HexLen += 1 : Idx >>= 4
        Loop
        HexFmt = "{0:X" & HexLen & "}"
    End Sub
    Public Function sDec(ByVal v_Index As UInteger) As String

        Return String.Format(DecFmt, v_Index)
    End Function
    Public Function sHex(ByVal v_Index As UInteger) As String

        Return String.Format(HexFmt, v_Index)
    End Function
    Public Function sData(ByVal v_Index As UInteger) As String
        Dim Result As String, Idx As Long

        ' Bytes are listed low byte first, matching little-endian file order, and only DataLen
        ' bytes are shown, so bytes above that width do not appear.
        Result = String.Format("{0:X2}", v_Index And &HFF)
        For Idx = 1 To DataLen - 1
            v_Index >>= 8
            Result &= String.Format(" {0:X2}", v_Index And &HFF)
        Next
        Return Result
    End Function
    Public Function sIndex(ByVal v_Index As UInteger)

        Return sDec(v_Index) & " [" & sData(v_Index) & "]"
    End Function
    Public Function sPrefix(ByVal v_Index As UInteger)

        ' Same text as sIndex plus a trailing space, for putting in front of other text.
        Return sDec(v_Index) & " [" & sData(v_Index) & "] "
    End Function
End Class
