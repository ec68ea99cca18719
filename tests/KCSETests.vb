Imports System.IO
Imports DevComponents.DotNetBar.Controls
Imports Xunit

''' <summary>
''' Works the real main form on a save file that each test writes. Under Mono a form needs a
''' display, so the tests run under Xvfb.
''' </summary>
Public Class KCSETests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own temporary
    ''' save file and its own form, and Dispose closes the form before deleting that file.
    ''' </summary>
    Private ReadOnly SavePath As String = Path.GetTempFileName()
    Private ReadOnly Editor As New KCSE

    Public Sub Dispose() Implements IDisposable.Dispose
        Editor.Dispose()
        File.Delete(SavePath)
    End Sub

    ''' <summary>
    ''' The buffer holds 33701 zero bytes, because the upper bound 33700 is inclusive. Each value is
    ''' copied in as its four BitConverter bytes, so a later entry overwrites an earlier one that
    ''' overlaps it. The highest offset used, 33694, ends at byte 33697.
    ''' </summary>
    Private Sub WriteSave(ParamArray slots As (Offset As Integer, Value As Integer)())
        Dim bytes(33700) As Byte
        For Each entry In slots
            BitConverter.GetBytes(entry.Value).CopyTo(bytes, entry.Offset)
        Next
        File.WriteAllBytes(SavePath, bytes)
    End Sub

    ''' <summary>
    ''' Reads the whole file again on each call, so it sees what the editor has just written.
    ''' </summary>
    Private Function Slot(offset As Integer) As Integer
        Return BitConverter.ToInt32(File.ReadAllBytes(SavePath), offset)
    End Function

    Private Function Box(name As String) As Control
        Return Editor.Controls(name)
    End Function

    Private Function MenuBar() As MenuStrip
        ' The ribbon control adds its MenuStrip to its own Controls. Single fails unless exactly
        ' one is found.
        Return Editor.Controls("RibbonControl1").Controls.OfType(Of MenuStrip)().Single()
    End Function

    Private Function FileMenu() As ToolStripMenuItem
        Return MenuBar().Items.OfType(Of ToolStripMenuItem)().Single(Function(item) item.Text = "&File")
    End Function

    <Fact>
    Public Sub MainWindowShowsTheBoxesAndTheFileMenu()
        ' Showing the form creates the ribbon, and OnCreateControl fills the menu from the quick
        ' toolbar items at that point. Before this call the menu bar is empty.
        Editor.Show()
        Assert.Equal({"&File", "&Open"}, MenuBar().Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
        Assert.Equal({"&Open...", "&Save...", "E&xit"}, FileMenu().DropDownItems.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
        Assert.Equal(8, Editor.Controls.OfType(Of ComboBoxEx)().Count())
    End Sub

    <Fact>
    Public Sub OpenShowsEachValueOrTheLabelOfItsMaximum()
        ' Going by the assertions below, 2000000000 at offset 2056 is shown with "(Max)", while
        ' 1999999999 later shows bare. The same value 16777215 shows as "Max/Infinite" at 2305 but
        ' as "Max/Not Infinite" at 2441.
        WriteSave((2056, 2000000000), (2048, 3), (2305, 16777215), (2313, 777), (2433, 5), (2441, 16777215))
        Editor.ReadFile(SavePath)
        Assert.Equal("2000000000 (Max)", Box("SoulsComboBox").Text)
        Assert.Equal("Hexen Knight", Box("DifficultyComboBox").Text)
        Assert.Equal("Max/Infinite", Box("HeinrichLifeComboBox").Text)
        Assert.Equal("777", Box("HeinrichFuryComboBox").Text)
        Assert.Equal("5", Box("GretchenLifeComboBox").Text)
        Assert.Equal("Max/Not Infinite", Box("GretchenFuryComboBox").Text)
        ' Opening with FileShare.None succeeds only if ReadFile has already closed its handle on
        ' the file.
        File.Open(SavePath, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()

        ' The value 5 has no label, so the box shows the number itself.
        For Each difficulty In {(0, "Page"), (1, "Squire"), (2, "Knight"), (4, "Witchslayer"), (5, "5")}
            WriteSave((2048, difficulty.Item1), (2056, 1999999999), (2313, 16777215))
            Editor.ReadFile(SavePath)
            Assert.Equal(difficulty.Item2, Box("DifficultyComboBox").Text)
        Next
        Assert.Equal("1999999999", Box("SoulsComboBox").Text)
        Assert.Equal("Max/Infinite", Box("HeinrichFuryComboBox").Text)
    End Sub

    <Fact>
    Public Sub SaveWritesEachChosenFieldAndLeavesTypedNumbersAlone()
        ' Typing "123" into HeinrichLifeComboBox leaves the 9 at offset 2305 unchanged. The 5
        ' seeded at 33649 is expected to become 0 after the save.
        WriteSave((2305, 9), (2441, 8), (33649, 5))
        Editor.ReadFile(SavePath)
        Box("SoulsComboBox").Text = "Max"
        Box("DifficultyComboBox").Text = "Witchslayer"
        Box("UnlocksComboBox").Text = "Unlock All"
        Box("MissionScoreComboBox").Text = "Max Score"
        Box("HeinrichLifeComboBox").Text = "123"
        Box("HeinrichFuryComboBox").Text = "Max/Infinite"
        Box("GretchenLifeComboBox").Text = "Max/Infinite"
        Editor.WriteFile(SavePath)
        ' This checks that WriteFile closed its writer, using the same exclusive-open test as
        ' above.
        File.Open(SavePath, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()

        Assert.Equal(2000000000, Slot(2056))
        Assert.Equal(4, Slot(2048))
        Assert.Equal({1, 1, 1, 1, 1, 1}, {Slot(2579), Slot(2587), Slot(3747), Slot(4963), Slot(5323), Slot(5331)})
        Assert.Equal({16777215, 16777215, 0, 65535, 65535}, {Slot(33549), Slot(33637), Slot(33649), Slot(33662), Slot(33694)})
        Assert.Equal({9, 0}, {Slot(2305), Slot(2309)})
        Assert.Equal({16777215, 16777215}, {Slot(2313), Slot(2317)})
        Assert.Equal({16777215, 16777215}, {Slot(2433), Slot(2437)})
        Assert.Equal({8, 0}, {Slot(2441), Slot(2445)})
    End Sub

    <Fact>
    Public Sub SaveWithoutAnOpenedFileThrows()
        Assert.ThrowsAny(Of Exception)(Sub() Editor.WriteFile(Nothing))
        ' FileMode.Open in OffsetFile throws FileNotFoundException for a path that does not exist.
        Assert.Throws(Of FileNotFoundException)(Sub() Editor.WriteFile(SavePath & ".missing"))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Editor.Show()
        ' PerformClick runs the menu entry's handler, which raises the Click event of the matching
        ' ButtonItem.
        FileMenu().DropDownItems.Cast(Of ToolStripItem)().Single(Function(item) item.Text = "E&xit").PerformClick()
        Assert.True(Editor.IsDisposed)
    End Sub
End Class
