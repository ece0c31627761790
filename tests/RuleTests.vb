Imports System.Text
''' <summary>
''' The table classes that the jobs rest on. The slot, role and sorter rules run through frmMain in
''' EditorTests.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub StrTabSplitsAtZerosAndEditsInPlace()
        ' Offsets: "ab\0" at 2–4, "cdef\0" at 5–9, "gh" at 10–11; the bytes at 0–1 and 12–13 fall
        ' outside the range.
        Dim aFile() As Byte = Encoding.ASCII.GetBytes("XXab" & vbNullChar & "cdef" & vbNullChar & "ghYY")
        Dim pTab As New cStrTab(New BinaryReader(New MemoryStream(aFile)), 2, 11, 936)
        ' The last byte of the range closes the tail, which has no zero.
        Assert.Equal(3, pTab.Count)
        Assert.Equal(New String() {"ab" & vbNullChar, "cdef" & vbNullChar, "gh"}, {pTab(0), pTab(1), pTab(2)})
        ' An index past Count reads as its own number.
        Assert.Equal("7", pTab(7))
        ' From gives an entry's file offset.
        Assert.Equal(5, pTab.From(1))

        pTab(1) = "123456"
        ' Each entry keeps its byte length: longer text is cut to fit before the terminator, and
        ' shorter text is padded with spaces.
        Assert.Equal("1234" & vbNullChar, pTab(1))
        pTab(1) = "z"
        Assert.Equal("z   " & vbNullChar, pTab(1))
        Assert.Equal(5, pTab.Length(1))

        Dim pOut As New MemoryStream()
        pOut.Write(aFile, 0, aFile.Length)
        ' Write puts the entries back at their own offsets and leaves the bytes outside the range
        ' as they were.
        pTab.Write(New BinaryWriter(pOut))
        Assert.Equal("XXab" & vbNullChar & "z   " & vbNullChar & "ghYY", Encoding.ASCII.GetString(pOut.ToArray()))
    End Sub

    <Fact>
    Public Sub TxtTabShowsNumbersForMissingLabelsAndGrows()
        Dim pTab As New cTxtTab(New String() {"a", "b"})
        Assert.Equal("b", pTab(1))
        Assert.Equal("5", pTab(5))
        ' The same happens for negative indexes.
        Assert.Equal("-1", pTab(-1))
        ' Assigning past the end grows the table, and the gap entries read as their numbers.
        pTab(4) = "e"
        Assert.Equal(5, pTab.Count)
        Assert.Equal(New String() {"a", "b", "2", "3", "e"}, {pTab(0), pTab(1), pTab(2), pTab(3), pTab(4)})

        Dim pNew As New cTxtTab()
        Assert.Equal(0, pNew.Count)
        Assert.Equal("1", pNew(1))
        pNew(1) = "x"
        Assert.Equal("0", pNew(0))
    End Sub

    <Fact>
    Public Sub IdxTakesItsWidthsFromTheHighestIndex()
        ' The widths come from 300: three decimal digits, two bytes low byte first, and three hex
        ' digits; sPrefix adds a trailing space.
        Dim pIdx As New cIdx(300)
        Assert.Equal("300 [2C 01]", pIdx.sIndex(300))
        Assert.Equal("005 [05 00] ", pIdx.sPrefix(5))
        Assert.Equal("12C", pIdx.sHex(300))
        Assert.Equal("00A", pIdx.sHex(10))
    End Sub
End Class
