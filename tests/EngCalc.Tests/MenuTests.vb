''' <summary>
''' Clicks the main window's menu items and checks the window each one opens. For the expression
''' calculator, the test covers results, refusal of bad input and clearing. Dispose closes all
''' windows.
''' </summary>
Public Class MenuTests
    Implements IDisposable

    Private ReadOnly main As frmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Compares the open forms before and after the click. Single fails unless exactly one new form
    ''' appeared.
    ''' </summary>
    Private Function Opens(ByVal item As MenuItem) As Form
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        item.PerformClick()
        Return Application.OpenForms.Cast(Of Form)().Single(Function(f) Not before.Contains(f))
    End Function

    <Fact>
    Public Sub HelpContentsShowsTheMainWindowHelp()
        Dim form As frmHelp = Opens(main.MenuItem8)
        Assert.Equal("Main Menu", form.LblTitle.Text)
        Assert.StartsWith("Pick a group", form.txtHelp.Text)
    End Sub

    <Fact>
    Public Sub AboutAndOptionsOpenTheirWindows()
        Dim about As frmAbout = Opens(main.MenuItem7)
        Assert.Equal("EngCalc Elect v1.4", about.lblName.Text)
        Assert.IsType(Of frmoption)(Opens(main.MenuItem10))
    End Sub

    <Fact>
    Public Sub MxCalcEvaluatesArithmeticAndRefusesAMalformedExpression()
        Dim form As frmMxCalc = Opens(main.MenuItem1)
        form.txtExpression.Text = "(2+3)*4"
        form.MenuItem1.PerformClick()
        Assert.Equal("20", form.txtResult.Text)
        form.txtExpression.Text = "7/2"
        form.MenuItem1.PerformClick()
        ' 7/2 gives 3.5, so division is not truncated to a whole number.
        Assert.Equal("3.5", form.txtResult.Text)
        ' Both a dangling operator and an empty expression get the same message and leave the
        ' result empty.
        For Each expression As String In {"2+*", ""}
            form.txtExpression.Text = expression
            Assert.Equal("Please enter an expression of numbers, + - * / and brackets", MessageOf(Sub() form.MenuItem1.PerformClick()))
            Assert.Equal("", form.txtResult.Text)
        Next
        form.MenuItem3.PerformClick()
        Assert.Equal("", form.txtExpression.Text)
    End Sub
End Class
