''' <summary>
''' Launches each calculator window of the electrical group from a fresh main window, fills its
''' boxes and lists, then calculates with MenuItem1 and clears with MenuItem3. Every test checks
''' calculated outputs, then that clearing empties them, then that calculating again shows a refusal
''' message and writes no output. MessageOf reads and closes any message box so a click can return.
''' Dispose closes every window after each test.
''' </summary>
Public Class Frm4Tests
    Implements IDisposable

    ''' <summary>
    ''' StartMain closes all forms before showing this window, so Launch only ever sees the
    ''' calculator it opens as new.
    ''' </summary>
    Private ReadOnly main As frmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Sub AssertFilled(ByVal ParamArray boxes() As TextBox)
        ' CDbl throws on empty or non-numeric text, so an empty output fails here as well;
        ' box.Text is passed as the failure message.
        Assert.All(boxes, Sub(box) Assert.False(Double.IsNaN(CDbl(box.Text)) Or Double.IsInfinity(CDbl(box.Text)), box.Text))
    End Sub

    <Fact>
    Public Sub VoltageDropCalculatesAndClears()
        Dim form As frm4Voltdrop = Launch(main, "Electrical Formulas", "Voltage Drop Calculator")
        form.cboval0.SelectedIndex = 0
        form.cboval1.SelectedIndex = form.cboval1.FindStringExact("12 AWG")
        form.cboval2.SelectedIndex = 0
        form.txtValues0.Text = "100"
        form.txtValues1.Text = "20"
        ' The calculation shows the hint box. Precision 3 rounds both values to three decimals
        ' before comparing, so 7.6572 would still match 7.6570.
        Assert.Equal(Hint, MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal(7.6570, CDbl(form.txtValOP0.Text), 3)
        Assert.Equal(6.3808, CDbl(form.txtValOP3.Text), 3)
        form.MenuItem3.PerformClick()
        ' Clearing empties both the typed inputs and the outputs.
        Assert.All({form.txtValues0, form.txtValues1, form.txtValOP0, form.txtValOP3}, Sub(box) Assert.Equal("", box.Text))
        ' With the inputs just cleared, the same click now refuses and leaves the output empty.
        Assert.Equal("Please enter a number in every input box and pick from every list", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP0.Text)
    End Sub

    <Fact>
    Public Sub CurvedWireTensionMapsTheFrictionListOfTheDataFile()
        Dim form As frm4WireTension2 = Launch(main, "Electrical Formulas", "Wire Tension Pull Calculator for Curved")
        ' The list is filled from the data file.
        Assert.Equal(93, form.cboval0.Items.Count)
        ' Items are compared as text, so "0.50" at index 50 and "0.5" at the end are distinct
        ' entries. The check pins the order through the last two items, which follow index 90.
        Assert.Equal({"1.00", "0.50", "0.10", "0.0001", "0.5"}, {form.cboval0.Items(0), form.cboval0.Items(50), form.cboval0.Items(90), form.cboval0.Items(91), form.cboval0.Items(92)})
        form.cboval0.SelectedIndex = 50
        form.txtValues0.Text = "100"
        form.txtValues1.Text = "90"
        form.txtValues2.Text = "24"
        form.txtValues3.Text = "50"
        ' The message text is not checked; the call only closes the box the calculation shows.
        MessageOf(Sub() form.MenuItem1.PerformClick())
        Assert.Equal(269.3, CDbl(form.txtValOP0.Text), 1)
        Assert.Equal(600, CDbl(form.txtValOP2.Text))
        form.MenuItem3.PerformClick()
        Assert.Equal("", form.txtValOP0.Text)
        ' Emptying one box while the other three keep their numbers is enough to be refused.
        form.txtValues2.Text = ""
        Assert.Equal("Please enter a number in every input box", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP0.Text)
        ' Takes returns False because the key handler marks a letter as handled.
        Assert.False(Takes(form.txtValues0, "a"c))
    End Sub

    <Fact>
    Public Sub StraightWireTensionCalculatesFromItsLists()
        Dim form As frm4WireTension = Launch(main, "Electrical Formulas", "Wire Tension Pull Calculator for Straight")
        Assert.Equal(93, form.cboval2.Items.Count)
        ' Index 1 is the second item, so every list needs at least two entries.
        For Each list As ComboBox In {form.cboval0, form.cboval1, form.cboval2, form.cboval3, form.cboval4, form.cboval5}
            list.SelectedIndex = 1
        Next
        form.txtValues0.Text = "100"
        MessageOf(Sub() form.MenuItem1.PerformClick())
        AssertFilled(form.txtValOP0, form.txtValOP1, form.txtValOP2, form.txtValOP3, form.txtValOP4)
        ' Compared as exact text, so this output is written with no decimals.
        Assert.Equal("2580", form.txtValOP0.Text)
        form.MenuItem3.PerformClick()
        Assert.Equal("", form.txtValOP0.Text)
        Assert.Equal("Please enter the length as a number", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP0.Text)
    End Sub

    <Fact>
    Public Sub StraightCableTensionCalculatesFromItsLists()
        Dim form As frm4CableTension = Launch(main, "Electrical Formulas", "Cable Tension Pull Calculator for Straight Pulls")
        Assert.Equal(93, form.cboval2.Items.Count)
        For Each list As ComboBox In {form.cboval0, form.cboval1, form.cboval2, form.cboval3, form.cboval4, form.cboval5, form.cboval6, form.cboval7}
            list.SelectedIndex = 1
        Next
        form.txtValues0.Text = "100"
        MessageOf(Sub() form.MenuItem1.PerformClick())
        AssertFilled(form.txtValOP0, form.txtValOP1, form.txtValOP2, form.txtValOP3, form.txtValOP4, form.txtValOP5)
        ' Same length and the same list positions give the same text as the straight wire test.
        Assert.Equal("2580", form.txtValOP0.Text)
        form.MenuItem3.PerformClick()
        Assert.Equal("", form.txtValOP0.Text)
        Assert.Equal("Please enter the length as a number", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP0.Text)
    End Sub

    <Fact>
    Public Sub SheaveCableTensionCalculatesFromItsLists()
        Dim form As frm4CableTension2 = Launch(main, "Electrical Formulas", "Cable Tension Pull Calculator for Sheave and Sidewall Pressure")
        For Each list As ComboBox In {form.cboval0, form.cboval1, form.cboval2}
            list.SelectedIndex = 1
        Next
        form.txtValues0.Text = "100"
        MessageOf(Sub() form.MenuItem1.PerformClick())
        AssertFilled(form.txtValOP0, form.txtValOP1, form.txtValOP2)
        Assert.Equal("175", form.txtValOP0.Text)
        form.MenuItem3.PerformClick()
        Assert.Equal("", form.txtValOP0.Text)
        ' Clearing leaves no usable input, so the message names both the number and the sheave
        ' list.
        Assert.Equal("Please enter a number and pick a sheave diameter", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP0.Text)
        Assert.False(Takes(form.txtValues0, "a"c))
    End Sub

    <Fact>
    Public Sub RFSignalWavelengthFromItsButtons()
        Dim form As frm4RFSignal = Launch(main, "Electrical Formulas", "RF Signal Frequency Wavelength")
        form.txtValues0.Text = "146"
        MessageOf(Sub() form.QuarterWaveButton.PerformClick())
        ' Exact text, so this output is rounded to two decimals.
        Assert.Equal("0.51", form.txtValOP4.Text)
        form.MenuItem3.PerformClick()
        Assert.Equal("", form.txtValOP4.Text)
        form.TabControl1.SelectedIndex = 0
        Assert.Equal("Please enter the frequency as a number", MessageOf(Sub() form.FullWaveButton.PerformClick()))
        Assert.Equal("", form.txtValOP4.Text)
        ' Letters are refused and digits taken, as Takes reports through the Handled flag.
        Assert.False(Takes(form.txtValues0, "a"c))
        Assert.True(Takes(form.txtValues0, "5"c))
    End Sub

    <Fact>
    Public Sub KeypadTypesAndErasesInTheBoxLastFocused()
        Dim form As frm4Voltdrop = Launch(main, "Electrical Formulas", "Voltage Drop Calculator")
        form.txtValues0.Focus()
        ' DoEvents lets the focus change be processed, so txtValues0 becomes the box the keypad
        ' writes to.
        Application.DoEvents()
        ' Click raises OnClick without taking focus. 3, 0 and 7 give "307", and backspace removes
        ' the last character, leaving "30".
        For Each key As PictureButton In {form.ibut3, form.ibut0, form.ibut7, form.ibacksp}
            Click(key)
        Next
        Assert.Equal("30", form.txtValues0.Text)
    End Sub
End Class
