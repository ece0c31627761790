' Edits a table of NUL-terminated strings inside a byte range of a file without moving anything.
' The constructor copies the range and splits it into entries, the indexer decodes or rewrites one
' entry inside its fixed slot, and Write puts the whole range back at its original offset. fItem
' holds each entry's start within Data plus one end marker, so Length, From and Buffer all derive
' from consecutive fItem values.
Imports System.IO
Imports System.Text
Public Class cStrTab
    Private Offset, CodePage As Integer
    Private fItem(0) As Integer, sItem() As String
    Private Data() As Byte

    Public Sub New(ByVal v_br As BinaryReader, ByVal v_From As Integer, ByVal v_To As Integer, ByVal v_codepage As Integer)
        Dim Idx As Integer, enc As Encoding

        Offset = v_From : CodePage = v_codepage
        enc = Encoding.GetEncoding(CodePage)

        v_br.BaseStream.Seek(Offset, SeekOrigin.Begin)
        Data = v_br.ReadBytes(v_To - v_From + 1)

        ' Each entry runs up to and including its 0 byte, and the range's last byte closes a final
        ' entry even if it is not 0. For example, bytes "AB\0C\0" give entries of 3 and 2 bytes
        ' and fItem {0, 3, 5}.
        Idx = 0 : fItem(Idx) = 0
        For j As Integer = 0 To Data.Length - 1
            If Data(j) = 0 Or j = Data.Length - 1 Then
                ReDim Preserve sItem(Idx)
                sItem(Idx) = enc.GetString(Data, fItem(Idx), j - fItem(Idx) + 1)
                Idx += 1 : ReDim Preserve fItem(Idx) : fItem(Idx) = j + 1
            End If
        Next
    End Sub
    Public Sub Write(ByVal v_bw As BinaryWriter)

        v_bw.BaseStream.Seek(Offset, SeekOrigin.Begin)
        v_bw.Write(Data)
    End Sub
    Default Public Property Text(ByVal v_Index As Integer) As String
        Get
            If v_Index >= 0 And v_Index < Count Then
                Return sItem(v_Index)
            Else
                ' An out-of-range index returns the index itself as text.
                Return v_Index
            End If
        End Get
        Set(ByVal value As String)
            Dim bData() As Byte, eMax As Integer
            Dim eHit As Boolean
            Dim enc As Encoding

            enc = Encoding.GetEncoding(CodePage)

            bData = enc.GetBytes(value)

            ' At most Length - 1 bytes are copied, so the slot never grows. In a 6-byte slot, "xy"
            ' becomes "xy" plus three spaces and a 0, and "abcdefgh" becomes "abcde" and a 0.
            If (Length(v_Index) - 1) > bData.Length Then
                eMax = bData.Length
            Else
                eMax = Length(v_Index) - 1
            End If

            For Idx As Integer = 0 To eMax - 1
                Data(fItem(v_Index) + Idx) = bData(Idx)
            Next
            Data(fItem(v_Index) + eMax) = 0

            eHit = False
            For Idx As Integer = fItem(v_Index) To fItem(v_Index + 1) - 2
                If Data(Idx) = 0 Then eHit = True
                If eHit Then Data(Idx) = 32 '// Clear the left spaces
            Next
            Data(fItem(v_Index + 1) - 1) = 0

            sItem(v_Index) = enc.GetString(Data, fItem(v_Index), Length(v_Index))
        End Set
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            Return sItem.Length
        End Get
    End Property
    Public ReadOnly Property Buffer(ByVal v_Index As Integer) As Byte()
        Get
            Dim Result(fItem(v_Index + 1) - fItem(v_Index) - 1) As Byte

            For Idx As Integer = 0 To Result.Length - 1
                Result(Idx) = Data(fItem(v_Index) + Idx)
            Next

            Return Result
        End Get
    End Property
    Public ReadOnly Property From(ByVal v_Index As Integer) As Integer
        Get
            Return Offset + fItem(v_Index)
        End Get
    End Property
    Public ReadOnly Property Length(ByVal v_Index As Integer) As Integer
        Get
            Return fItem(v_Index + 1) - fItem(v_Index)
        End Get
    End Property
End Class
