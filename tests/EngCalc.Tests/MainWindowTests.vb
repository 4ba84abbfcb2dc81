''' <summary>
''' Checks the main window from a fresh start for each test: the group list, which entries each
''' group shows and in what order, the title label for a picked entry, and that closing it ends the
''' program. Dispose closes any window left open.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly main As frmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' GetItemText gives each item as the list displays it, so items compare by shown text whatever
    ''' their type.
    ''' </summary>
    Private Function Listed(ByVal list As ListControl, ByVal items As IList) As String()
        Return items.Cast(Of Object).Select(Function(item) list.GetItemText(item)).ToArray()
    End Function

    <Fact>
    Public Sub StartListsTheGroupsWithGrpDFZeroAndTheFirstGroupsEntries()
        ' There are exactly these two groups, in this order.
        Assert.Equal({"Electrical Formulas", "Engineering Constants"}, Listed(main.cbGroup, main.cbGroup.Items))
        ' At start the list shows the first group's entries, and its text is the selected entry.
        Assert.Equal("Cable Reel Length Estimate", main.lstMain.Text)
    End Sub

    <Fact>
    Public Sub PickingAGroupListsItsEntriesSortedOrItsConstantTables()
        main.cbGroup.SelectedIndex = 1
        Dim tables As String() = Listed(main.lstMain, main.lstMain.Items)
        Assert.Contains("Galvanic Series", tables)
        ' Ordinal order compares by character code, so uppercase sorts before lowercase: "Z" comes
        ' before "a".
        Assert.Equal(tables.OrderBy(Function(t) t, StringComparer.Ordinal).ToArray(), tables)
        main.cbGroup.SelectedIndex = 0
        Dim entries As String() = Listed(main.lstMain, main.lstMain.Items)
        Assert.Contains("Voltage Divider", entries)
        Assert.Equal(entries.OrderBy(Function(t) t, StringComparer.Ordinal).ToArray(), entries)
    End Sub

    <Fact>
    Public Sub PickingAnEntryShowsItsTitle()
        main.lstMain.SelectedIndex = main.lstMain.FindStringExact("Voltage Drop Calculator")
        Assert.Equal("Voltage Drop Calculator", main.lblDisplay.Text)
        ' Switching groups refills the list, so the table is found only after the group changes.
        main.cbGroup.SelectedIndex = 1
        main.lstMain.SelectedIndex = main.lstMain.FindStringExact("Galvanic Series")
        Assert.Equal("Galvanic Series", main.lblDisplay.Text)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        ' A second window is open, so the test shows that closing the main window also closes
        ' other windows. One DoEvents leaves none open.
        Dim other As New frmAbout
        other.Show()
        main.Close()
        Application.DoEvents()
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
