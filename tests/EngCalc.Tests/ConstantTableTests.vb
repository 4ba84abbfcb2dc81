''' <summary>
''' Checks the Engineering Constants group: one- and two-key pick lists in FrmConstperiodic, the
''' per-column lists of FrmMultiValues, and tables shown as text in frmHelp. Picking a key must move
''' every value list to the same row.
''' </summary>
Public Class ConstantTableTests
    Implements IDisposable

    Private Const Group As String = "Engineering Constants"
    Private ReadOnly main As frmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Theory>
    <InlineData("Emissivity of Surfaces", "Surface", "Emissivity", "Copper, polished", "0.03")>
    <InlineData("Pipe Sizes NPS - DN", "NPS (in)", "DN (mm)", "2", "50")>
    Public Sub SingleKeyTableListsNamesAndMovesEveryListToThePickedRow(ByVal title As String, ByVal nameCaption As String, ByVal valueCaption As String, ByVal name As String, ByVal value As String)
        Dim form As FrmConstperiodic = Launch(main, Group, title)
        Assert.Equal({nameCaption, valueCaption}, {form.lblchem.Text, form.lblval0.Text})
        ' Name and value lists hold the same five entries, so an index in one is a row in the
        ' other.
        Assert.Equal(5, form.cbochem.Items.Count)
        Assert.Equal(5, form.cboval0.Items.Count)
        form.cbochem.SelectedIndex = form.cbochem.FindStringExact(name)
        Assert.Equal(value, form.cboval0.Text)
    End Sub

    <Fact>
    Public Sub TwoKeyTableListsTypesAndValuesOfThePickedMaterialFromThatTable()
        Dim form As FrmConstperiodic = Launch(main, Group, "Mechanical Properties of Metals")
        Assert.Equal({"Material", "Type", "Tensile strength (MPa)", "Thermal expansion (um/m C)"}, {form.lblchem.Text, form.lbltype.Text, form.lblval0.Text, form.lblval8.Text})
        form.cbochem.SelectedIndex = form.cbochem.FindStringExact("Steel")
        ' Only Steel's types are listed, in table order; picking the second shows that row's
        ' strength and expansion.
        Assert.Equal({"1020 hot rolled", "1040 cold drawn"}, form.cboType.Items.Cast(Of Object).Select(Function(item) item.ToString()).ToArray())
        form.cboType.SelectedIndex = 1
        Assert.Equal({"590", "11.3"}, {form.cboval0.Text, form.cboval8.Text})
        ' Switching material rebuilds the type list rather than appending: Copper has just one
        ' type.
        form.cbochem.SelectedIndex = form.cbochem.FindStringExact("Copper")
        Assert.Equal(1, form.cboType.Items.Count)
        form.cboType.SelectedIndex = 0
        Assert.Equal("220", form.cboval0.Text)
    End Sub

    <Theory>
    <InlineData("Resistivity of Conductors", "Resistivity at 20 C (ohm m)", "Copper", "1.68E-8")>
    <InlineData("Wire Gauges AWG", "Diameter (mm)", "14", "1.628")>
    Public Sub OtherTablesOpenOneCaptionedListPerColumnMovingTogether(ByVal title As String, ByVal caption As String, ByVal key As String, ByVal value As String)
        Dim form As FrmMultiValues = Launch(main, Group, title)
        Assert.Equal(caption, form.lblValues2.Text)
        form.cbval0.SelectedIndex = form.cbval0.FindStringExact(key)
        Assert.Equal(value, form.cbval1.Text)
        ' The link runs both ways: moving the value list back to row 0 moves the key list too.
        form.cbval1.SelectedIndex = 0
        Assert.Equal(0, form.cbval0.SelectedIndex)
        ' Focus on a value list writes caption = value to the title once DoEvents processes the
        ' event.
        form.cbval1.Focus()
        Application.DoEvents()
        Assert.Equal(caption & " = " & form.cbval1.Text, form.LblTitle1.Text)
    End Sub

    <Fact>
    Public Sub GalvanicSeriesOpensHelpListingTheTableUnderItsTitle()
        Dim form As frmHelp = Launch(main, Group, "Galvanic Series")
        Assert.Equal("Galvanic Series", form.LblTitle.Text)
        Dim lines As String() = form.txtHelp.Lines
        ' frmHelp moves the table's last row, its captions, to the top, then lists the data rows
        ' with cells joined by two spaces.
        Assert.Equal("Metal (anodic to cathodic)  Potential in sea water (V)", lines(0))
        Assert.Equal({"Magnesium  -1.60", "Gold  +0.15"}, {lines(1), lines(lines.Length - 1)})
    End Sub

    <Fact>
    Public Sub AluminiumTempersOpenHelpWithThatTable()
        Dim form As frmHelp = Launch(main, Group, "Aluminium Tempers")
        Assert.Equal("Aluminium Tempers", form.LblTitle.Text)
        ' Aluminium Tempers goes to the same help view; only one known row is checked, not its
        ' position.
        Assert.Contains("T6  Solution heat treated, artificially aged", form.txtHelp.Lines)
    End Sub
End Class
