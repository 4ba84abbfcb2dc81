''' <summary>
''' Checks the cable reel, board trace width and series-parallel resistor forms: their input
''' messages and worked outputs.
''' </summary>
Public Class Frm4NewFormTests
    Implements IDisposable

    Private ReadOnly main As frmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub CableReelEstimatesFlangeHeightAndLength()
        Dim form As frm4CTRolEstim = Launch(main, "Electrical Formulas", "Cable Reel Length Estimate")
        Dim inputs() As TextBox = {form.txtValues1, form.txtValues2, form.txtValues3, form.txtValues4, form.txtValues5}
        ' A blank clearance fails the number check, so no output is written.
        Type(inputs, "48", "24", "24", "1", "")
        Assert.Equal("Please enter a number in every input box", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP1.Text)
        Type(inputs, "48", "24", "24", "1", "2")
        ' This first Calc runs on the input tab, so it shows a message, compared against Hint.
        Assert.Equal(Hint, MessageOf(Sub() form.MenuItem1.PerformClick()))
        ' Height (48 - 24) / 2 - 2 = 10; length (10 + 24) x 10 x 24 x 0.262 / 1 = 2137.92.
        Assert.Equal("10", form.txtValOP1.Text)
        Assert.Equal(2137.92, CDbl(form.txtValOP2.Text), 2)
        form.MenuItem3.PerformClick()
        Assert.Equal({"", ""}, {form.txtValues1.Text, form.txtValOP2.Text})
    End Sub

    <Fact>
    Public Sub BoardEtchGivesAreaAndWidthForTheLayer()
        Dim form As frm4BoardEtch = Launch(main, "Electrical Formulas", "PC Board Etch Trace Width")
        Type({form.txtValues1, form.txtValues2, form.txtValues3}, "1", "10", "1")
        Assert.Equal("Please enter a number in every input box and pick a layer", MessageOf(Sub() form.MenuItem1.PerformClick()))
        form.cboval0.SelectedIndex = form.cboval0.FindStringExact("External")
        MessageOf(Sub() form.MenuItem1.PerformClick())
        ' External k 0.048: (1 / (0.048 x 10 ^ 0.44)) ^ (1 / 0.725) is about 16.3 square mils, and
        ' 16.3 / 1.378 about 11.83 mils.
        Assert.Equal(16.3, CDbl(form.txtValOP1.Text), 1)
        Assert.Equal(11.83, CDbl(form.txtValOP2.Text), 2)
        form.cboval0.SelectedIndex = form.cboval0.FindStringExact("Internal")
        ' The tab is already on output, so no message shows; halving k raises the area to about
        ' 42.4.
        form.MenuItem1.PerformClick()
        Assert.Equal(42.4, CDbl(form.txtValOP1.Text), 1)
    End Sub

    <Fact>
    Public Sub SeriesParallelLeavesBlanksOutAndNeedsTwoValues()
        Dim form As frm4SPResistor = Launch(main, "Electrical Formulas", "Series and Parallel Resistors")
        Dim inputs() As TextBox = {form.txtValues1, form.txtValues2, form.txtValues3, form.txtValues4}
        Type(inputs, "100", "", "", "")
        Assert.Equal("You need atleast two inputs", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Type(inputs, "100", "x", "", "")
        Assert.Equal("Please enter numbers only", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP1.Text)
        Type(inputs, "100", "", "200", "300")
        ' Blanks are skipped: series 100 + 200 + 300 = 600, parallel 1 / (1/100 + 1/200 + 1/300)
        ' about 54.55.
        MessageOf(Sub() form.MenuItem1.PerformClick())
        Assert.Equal("600", form.txtValOP1.Text)
        Assert.Equal(54.55, CDbl(form.txtValOP2.Text), 2)
    End Sub
End Class
