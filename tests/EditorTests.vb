Imports System.Reflection
''' <summary>
''' The editor's jobs through frmMain, started in a temporary copy of the stand-in game folder.
''' </summary>
Public Class EditorTests
    Implements IDisposable
    ''' <summary>
    ''' Temporary game folder for this test; Dispose deletes it with everything written into it.
    ''' </summary>
    Private sDir As String
    Private pForm As frmMain

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from fresh copies of the
    ''' game and slot files.
    ''' </summary>
    Public Sub New()
        sDir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(sDir)
        For Each sFile As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "game"))
            File.Copy(sFile, Path.Combine(sDir, Path.GetFileName(sFile)))
        Next
        ' mSys.LoadSys builds sGameDir from the current directory, so this must be set before the
        ' form is created.
        Environment.CurrentDirectory = sDir
        pForm = New frmMain()
        pForm.Show()
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        pForm.Close()
        pForm.Dispose()
        Directory.Delete(sDir, True)
    End Sub

    ''' <summary>
    ''' WinForms has no public way to raise DoubleClick or ColumnClick, so this invokes the
    ''' control's protected On method, which sends the event to the form's handlers. A name that
    ''' matches no method makes GetMethod return Nothing, and Invoke then throws.
    ''' </summary>
    Private Sub Raise(ByVal v_Control As Control, ByVal v_Method As String, ByVal v_e As EventArgs)
        v_Control.GetType().GetMethod(v_Method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(v_Control, New Object() {v_e})
    End Sub
    ''' <summary>
    ''' Double-clicks a row and answers the InputBox that opens: Nothing presses Cancel.
    ''' </summary>
    Private Sub DoubleClickAnswer(ByVal v_lvw As ListView, ByVal v_Row As Integer, ByVal v_Answer As String)
        ' The InputBox is modal, so the raise below does not return until the box closes; this
        ' timer ticks inside the box's message loop and answers it from there.
        Dim pTimer As New Timer With {.Interval = 50}
        AddHandler pTimer.Tick,
            Sub()
                ' Any open form other than the main one is taken as the box.
                For Each pBox As Form In Application.OpenForms
                    If pBox IsNot pForm Then
                        ' Stopped first so that a later tick cannot act on a box that is already
                        ' closing.
                        pTimer.Stop()
                        If v_Answer Is Nothing Then
                            ' Cancel makes InputBox return an empty string.
                            pBox.CancelButton.PerformClick()
                        Else
                            For Each pText As TextBox In pBox.Controls.OfType(Of TextBox)()
                                pText.Text = v_Answer
                            Next
                            pBox.AcceptButton.PerformClick()
                        End If
                        Exit For
                    End If
                Next
            End Sub
        ' Started before the raise, because the raise blocks while the box is open.
        pTimer.Start()
        pForm.tabMain.SelectedTab = v_lvw.Parent
        ' Leaves exactly one selected row, v_Row.
        v_lvw.SelectedItems.Clear()
        v_lvw.Items(v_Row).Selected = True
        Raise(v_lvw, "OnDoubleClick", EventArgs.Empty)
        ' If no box opens, the raise returns at once and the timer is disposed before it ticks.
        pTimer.Dispose()
    End Sub

    <Fact>
    Public Sub StartFillsTheTablesFromTheGameFile()
        ' Skills, equipment and goods show more rows than mSys reads records for: 40, 190 and 76.
        Assert.Equal(64, pForm.lvwMagic.Items.Count)
        Assert.Equal(43, pForm.lvwSkill.Items.Count)
        Assert.Equal(197, pForm.lvwEquip.Items.Count)
        Assert.Equal(80, pForm.lvwGoods.Items.Count)
        Assert.Equal(30, pForm.lvwRace.Items.Count)
        With pForm.lvwMagic.Items(3)
            ' Same form as cIdx.sIndex: the decimal index, then its bytes in hex, with widths
            ' sized for the 64 rows.
            Assert.Equal("03 [03]", .Text)
            Assert.StartsWith("魔法03", .SubItems(1).Text)
            Assert.Equal("状态", .SubItems(3).Text)
            Assert.Equal("11", .SubItems(5).Text)
        End With
        ' Magic type 4 has no label, so its number shows.
        Assert.Equal("4", pForm.lvwMagic.Items(4).SubItems(3).Text)
        ' Rows past the skill records keep blank stat columns.
        Assert.Equal("", pForm.lvwSkill.Items(41).SubItems(5).Text)
        Assert.StartsWith("第41号道具的说明", pForm.lvwGoods.Items(41).SubItems(7).Text)
        Assert.StartsWith("装备012", pForm.lvwRace.Items(4).SubItems(5).Text)
        ' Names are joined with single spaces and no edge spaces, as sApply builds them.
        Assert.Equal("人物乙 人物戊", pForm.lvwMagic.Items(1).SubItems(7).Text)
    End Sub

    <Fact>
    Public Sub ChoosingASlotShowsItsPartyAndMoney()
        Assert.Equal(12345D, pForm.numMoney.Value)
        Assert.Equal("人物甲", pForm.lstRole.Items(0))
        ' Index i reads APPARE0(i+1).SAV, so slot 1's values replace slot 0's.
        pForm.cboSlot.SelectedIndex = 1
        Assert.Equal(987654D, pForm.numMoney.Value)
        Assert.Equal(New Object() {"人物己", "人物庚", "人物辛", "人物乙", "人物丁"}, pForm.lstRole.Items.Cast(Of Object)().ToArray())
        Assert.Equal("4", pForm.lvwEquip.Items(3).SubItems(3).Text)
        ' A slot file of another size, or none, leaves the form as it was.
        File.WriteAllBytes(Path.Combine(sDir, "APPARE03.SAV"), New Byte(99) {})
        pForm.cboSlot.SelectedIndex = 2
        pForm.cboSlot.SelectedIndex = 3
        Assert.Equal(987654D, pForm.numMoney.Value)
        Assert.Equal("人物己", pForm.lstRole.Items(0))
        ' Nor does Save write the shown slot under the missing file's name.
        pForm.mnuSave.PerformClick()
        Assert.False(File.Exists(Path.Combine(sDir, "APPARE04.SAV")))
    End Sub

    <Fact>
    Public Sub PickingARoleShowsItsNumbersAndMarks()
        pForm.lstRole.SelectedIndex = 1
        Assert.Equal(15D, pForm.numLv.Value)
        Assert.Equal(144070D, pForm.numExp.Value)
        Assert.Equal("麻痹", pForm.txtState.Text)
        Assert.StartsWith("装备066", pForm.txtWuQi.Text)
        Assert.Equal("√", pForm.lvwMagic.Items(2).SubItems(2).Text)
        Assert.Equal("", pForm.lvwMagic.Items(1).SubItems(2).Text)
        Assert.Equal("√", pForm.lvwSkill.Items(0).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditedNumbersAndKeepsEveryOtherByte()
        Dim sSlot As String = Path.Combine(sDir, "APPARE01.SAV")
        Dim aBefore() As Byte = File.ReadAllBytes(sSlot)
        pForm.lstRole.SelectedIndex = 1
        ' 66051 is &H10203 and 16909060 is &H1020304, so every byte of these little-endian values
        ' differs, and a misplaced or swapped byte fails the comparison.
        pForm.numExp.Value = 66051
        pForm.numMoney.Value = 16909060
        ' A non-empty answer marks magic 1 as learned, and a count answer sets goods 2 to 42.
        DoubleClickAnswer(pForm.lvwMagic, 1, "x")
        DoubleClickAnswer(pForm.lvwGoods, 2, "42")
        pForm.mnuSave.PerformClick()
        ' Role 1's Exp at 1024 + 270 + 16, magic 1 after its 56 header bytes, goods 2, Money.
        Dim aAfter() As Byte = File.ReadAllBytes(sSlot)
        aBefore(1310) = 3 : aBefore(1311) = 2 : aBefore(1312) = 1 : aBefore(1313) = 0
        aBefore(1352) = 1 : aBefore(1353) = 0
        aBefore(2378) = 42 : aBefore(2379) = 0
        aBefore(2988) = 4 : aBefore(2989) = 3 : aBefore(2990) = 2 : aBefore(2991) = 1
        ' Comparing whole files also checks that the length stays the same.
        Assert.Equal(aBefore, aAfter)
    End Sub

    <Fact>
    Public Sub ReloadShowsWhatIsOnDisk()
        Dim sSlot As String = Path.Combine(sDir, "APPARE01.SAV")
        Dim aData() As Byte = File.ReadAllBytes(sSlot)
        ' Writes Money = 7 at the same offset, directly on disk.
        aData(2988) = 7 : aData(2989) = 0 : aData(2990) = 0 : aData(2991) = 0
        File.WriteAllBytes(sSlot, aData)
        ' An unsaved value that Load must replace.
        pForm.numMoney.Value = 500
        pForm.mnuLoad.PerformClick()
        Assert.Equal(7D, pForm.numMoney.Value)
    End Sub

    <Fact>
    Public Sub DoubleClickLearnsAndForgetsMagicAndSkills()
        DoubleClickAnswer(pForm.lvwMagic, 1, "x")
        Assert.Equal("√", pForm.lvwMagic.Items(1).SubItems(2).Text)
        DoubleClickAnswer(pForm.lvwMagic, 1, "")
        Assert.Equal("", pForm.lvwMagic.Items(1).SubItems(2).Text)
        ' Cancel returns an empty string, and the row ends unmarked.
        DoubleClickAnswer(pForm.lvwSkill, 1, Nothing)
        Assert.Equal("", pForm.lvwSkill.Items(1).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub DoubleClickSetsACountOnlyFromANumber()
        DoubleClickAnswer(pForm.lvwEquip, 5, "3")
        Assert.Equal("3", pForm.lvwEquip.Items(5).SubItems(3).Text)
        ' Text that is not a number leaves the count at 3.
        DoubleClickAnswer(pForm.lvwEquip, 5, "many")
        Assert.Equal("3", pForm.lvwEquip.Items(5).SubItems(3).Text)
        DoubleClickAnswer(pForm.lvwGoods, 1, Nothing)
        Assert.Equal("4", pForm.lvwGoods.Items(1).SubItems(6).Text)
    End Sub

    <Fact>
    Public Sub VersionMenuShowsTheProgramsVersion()
        Dim sVersion As String = GetType(frmMain).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion
        Assert.Equal("Version " & sVersion, pForm.mnuUpdate.Text)
    End Sub

    <Fact>
    Public Sub ClickingARaceColumnSortsAndASecondClickReverses()
        pForm.tabMain.SelectedTab = pForm.tpRace
        ' Reads each row's Tag, so the order is checked by the stored numbers rather than by the
        ' shown text.
        Dim aExp = Function() pForm.lvwRace.Items.Cast(Of ListViewItem)().Select(Function(p) CInt(p.SubItems(2).Tag)).ToArray()
        Raise(pForm.lvwRace, "OnColumnClick", New ColumnClickEventArgs(2))
        Assert.Equal(aExp().OrderBy(Function(i) i), aExp())
        ' A second click on the same column reverses the order.
        Raise(pForm.lvwRace, "OnColumnClick", New ColumnClickEventArgs(2))
        Assert.Equal(aExp().OrderByDescending(Function(i) i), aExp())
        Raise(pForm.lvwRace, "OnColumnClick", New ColumnClickEventArgs(1))
        Assert.StartsWith("种族29", pForm.lvwRace.Items(0).SubItems(1).Text)
    End Sub
End Class
