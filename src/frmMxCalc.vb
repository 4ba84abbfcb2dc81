''' <summary>
''' The MxCalc menu's calculator: Calc evaluates the typed arithmetic with the same DataTable
''' expressions frmFormulaDisp1 uses.
''' </summary>
Public Class frmMxCalc

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            txtResult.Text = New DataTable().Compute(txtExpression.Text, "")
        Catch
            txtResult.Text = ""
            MsgBox("Please enter an expression of numbers, + - * / and brackets", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
        End Try
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtExpression.Text = ""
        txtResult.Text = ""
    End Sub
End Class
