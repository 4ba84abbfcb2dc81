''' <summary>
''' Checks frmFormulaDisp1 entries and the Ohm's law solver launched from Electrical Formulas:
''' titles, captions with units in brackets, computed outputs, messages and clearing.
''' </summary>
Public Class FormulaTests
    Implements IDisposable

    Private ReadOnly main As frmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub FormulaEntryShowsCaptionsWithUnitsAndComputes()
        Dim form As frmFormulaDisp1 = Launch(main, "Electrical Formulas", "Power and Resistance")
        Assert.Equal("Power and Resistance - EngCalc", form.Text)
        Assert.Equal("Power and Resistance", form.lblTitle.Text)
        Assert.Equal({"Voltage (volt)", "Current (amp)", "Power (watt)", "Resistance (ohm)"}, {form.lblValues1.Text, form.lblValues2.Text, form.lblValO1.Text, form.lblValO2.Text})
        form.txtValues1.Text = "12"
        form.txtValues2.Text = "2"
        form.MenuItem1.PerformClick()
        ' 12 V and 2 A give power 12 x 2 = 24 W and resistance 12 / 2 = 6 ohm.
        Assert.Equal({"24", "6"}, {form.txtValOP1.Text, form.txtValOP2.Text})
        form.MenuItem3.PerformClick()
        Assert.Equal({"", "", ""}, {form.txtValues1.Text, form.txtValues2.Text, form.txtValOP1.Text})
    End Sub

    <Fact>
    Public Sub BlankOrNonNumericInputGivesAMessageAndNoOutput()
        Dim form As frmFormulaDisp1 = Launch(main, "Electrical Formulas", "Power and Resistance")
        ' The second input stays blank, and a blank box fails IsNumeric just as "two" does, so
        ' both runs stop before any output.
        form.txtValues1.Text = "12"
        Assert.Equal("Please enter a number in every input box", MessageOf(Sub() form.MenuItem1.PerformClick()))
        form.txtValues2.Text = "two"
        Assert.Equal("Please enter a number in every input box", MessageOf(Sub() form.MenuItem1.PerformClick()))
        Assert.Equal("", form.txtValOP1.Text)
    End Sub

    <Fact>
    Public Sub NoUnitSlotShowsNoUnit()
        Dim form As frmFormulaDisp1 = Launch(main, "Electrical Formulas", "Voltage Gain")
        Assert.Equal("Output voltage (volt)", form.lblValues1.Text)
        ' A slot without a unit still shows its empty brackets.
        Assert.Equal("Gain ()", form.lblValO1.Text)
        form.txtValues1.Text = "10"
        form.txtValues2.Text = "4"
        form.MenuItem1.PerformClick()
        ' 10 and 4 give 2.5, the first input over the second.
        Assert.Equal("2.5", form.txtValOP1.Text)
    End Sub

    <Fact>
    Public Sub FourInputEntryWrapsItsLongCaptionAndComputes()
        Dim form As frmFormulaDisp1 = Launch(main, "Electrical Formulas", "Energy Cost")
        ' The fourth caption is long enough to wrap, so its label is taller than a one-line one.
        Assert.Equal(28, form.lblValues4.Height)
        Assert.Equal(20, form.lblValues1.Height)
        Assert.Equal("Cost (dollar)", form.lblValO2.Text)
        form.txtValues1.Text = "100"
        form.txtValues2.Text = "5"
        form.txtValues3.Text = "30"
        form.txtValues4.Text = "0.2"
        form.MenuItem1.PerformClick()
        ' Inputs 100, 5, 30 and 0.2 give 100 x 5 x 30 / 1000 = 15, then 15 x 0.2 = 3.
        Assert.Equal({"15", "3"}, {form.txtValOP1.Text, form.txtValOP2.Text})
    End Sub

    <Fact>
    Public Sub OhmsLawSolvesAnyPairAndRefusesThreeInputs()
        Dim form As frmOhmsLaw = Launch(main, "Electrical Formulas", "Ohm's Law")
        Assert.Equal({"Ohm's Law", "Voltage (volt)", "Power (watt)"}, {form.lblTitle.Text, form.lblvalues1.Text, form.lblvalues4.Text})
        form.txtValues1.Text = "12"
        form.txtValues2.Text = "2"
        form.MenuItem1.PerformClick()
        ' From 12 V and 2 A the solver fills R = 6 and P = 24.
        Assert.Equal({"6", "24"}, {form.txtValues3.Text, form.txtValues4.Text})
        form.MenuItem4.PerformClick()
        form.txtValues3.Text = "6"
        form.txtValues4.Text = "24"
        ' Back from R = 6 and P = 24: V = sqrt(24 x 6) = 12 and I = sqrt(24 / 6) = 2.
        form.MenuItem1.PerformClick()
        Assert.Equal({"12", "2"}, {form.txtValues1.Text, form.txtValues2.Text})
        Assert.Equal("You cannot have more than two inputs", MessageOf(Sub()
                                                                          ' Blanking the voltage leaves current, resistance
                                                                          ' and power filled, three inputs, which the solver
                                                                          ' refuses.
                                                                          form.txtValues1.Text = ""
                                                                          form.MenuItem1.PerformClick()
                                                                      End Sub))
    End Sub
End Class
