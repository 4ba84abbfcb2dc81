''' <summary>
''' Checks the CalcForm circuit solvers of the Electrical Formulas group: captions, solving the
''' blank box from the filled ones, clearing, input-count messages and the keypad. Each test gets
''' its own main window, and Dispose closes every form afterwards.
''' </summary>
Public Class CalcFormTests
    Implements IDisposable

    Private ReadOnly main As frmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Fills the four value boxes in order; an empty string leaves a box blank.
    ''' </summary>
    Private Sub Type(ByVal form As CalcForm, ByVal ParamArray values() As String)
        Ui.Type({form.txtValues1, form.txtValues2, form.txtValues3, form.txtValues4}, values)
    End Sub

    <Fact>
    Public Sub VoltageDividerSolvesClearsAndRefusesTwoInputs()
        Dim form As CalcForm = Launch(main, "Electrical Formulas", "Voltage Divider")
        Assert.Equal("Voltage Divider", form.lblTitle.Text)
        ' 12 V over 1000 and 2000 ohm: the blank fourth box becomes 12 x 2000 / 3000 = 8.
        Type(form, "12", "1000", "2000", "")
        form.MenuItem1.PerformClick()
        Assert.Equal("8", form.txtValues4.Text)
        form.MenuItem4.PerformClick()
        Assert.All({form.txtValues1, form.txtValues2, form.txtValues3, form.txtValues4}, Sub(box) Assert.Equal("", box.Text))
        Type(form, "12", "", "", "")
        Assert.Equal("You need atleast three inputs", MessageOf(Sub() form.MenuItem1.PerformClick()))
    End Sub

    <Theory>
    <InlineData("Transformer Values (Single Phase)", "Volts", "230", "10", "2.3")>
    <InlineData("Transformer Values (Three Phase)", "Volts", "400", "10", "6.928")>
    <InlineData("L.E.D. and Zener diode resistor", "Vin value (volt)", "12", "11", "")>
    <InlineData("High Pass Passive Filter", "freq value (hz)", "1000", "-3.0103", "")>
    Public Sub EachCircuitOpensWithItsCaptionsAndSolves(ByVal title As String, ByVal firstCaption As String, ByVal first As String, ByVal second As String, ByVal third As String)
        Dim form As CalcForm = Launch(main, "Electrical Formulas", title)
        Assert.Equal(title, form.lblTitle.Text)
        Assert.Equal(firstCaption, form.lblvalues1.Text)
        ' An empty expected value types 2 into box 3 and only checks that box 4 is numeric;
        ' otherwise box 3 must solve, as 230 x 10 / 1000 = 2.3 or 400 x 10 x sqrt(3) / 1000 =
        ' 6.928.
        If third = "" Then
            Type(form, first, second, "2", "")
            form.MenuItem1.PerformClick()
            Assert.True(IsNumeric(form.txtValues4.Text))
        Else
            Type(form, first, second, "", "")
            form.MenuItem1.PerformClick()
            Assert.Equal(third, form.txtValues3.Text)
        End If
    End Sub

    <Fact>
    Public Sub ThreePhaseTransformerRefusesThreeInputs()
        Dim form As CalcForm = Launch(main, "Electrical Formulas", "Transformer Values (Three Phase)")
        ' Three filled boxes are one more than this solver takes.
        Type(form, "400", "10", "6.928", "")
        Assert.Equal("You need only two inputs, please press clear and enter only two inputs", MessageOf(Sub() form.MenuItem1.PerformClick()))
    End Sub

    <Fact>
    Public Sub KeypadTypesIntoTheBoxLastFocused()
        Dim form As CalcForm = Launch(main, "Electrical Formulas", "Voltage Divider")
        form.txtValues1.Focus()
        ' DoEvents lets the focus change land first; keys 1, 2, point, 5 and backspace leave 12.
        Application.DoEvents()
        For Each key As PictureButton In {form.ibut1, form.ibut2, form.ibutdec, form.ibut5, form.ibacksp}
            Click(key)
        Next
        Assert.Equal("12.", form.txtValues1.Text)
    End Sub
End Class
