''' <summary>
''' Shows one tbMain formula. The launch in frmMain fills the captions before Show; Calc evaluates
''' the row's formulas (columns 29 to 36) with each input bound to its name (columns 13 to 20).
''' </summary>
Public Class frmFormulaDisp1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        inputs = New TextBox() {txtValues1, txtValues2, txtValues3, txtValues4, txtValues5, txtValues6, txtValues7, txtValues8}
        outputs = New TextBox() {txtValOP1, txtValOP2, txtValOP3, txtValOP4, txtValOP5, txtValOP6, txtValOP7, txtValOP8}
    End Sub

    ' The input and output boxes, in slot order.
    Dim inputs(), outputs() As TextBox

    ' Read once at Load from the row Module2.value names, since later launches reuse that global.
    ' An input takes part when its caption is set and an output when its caption is set, as in
    ' the launch.
    Dim inputNames(7), formulas(7) As String

    Private Sub frmFormulaDisp1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rec As New InTheHand.AdoceNet.Recordset
        rec.Open("select * from tbMain where ID = ?", con, value)
        Me.Text = rec.Fields(2).Value & " - EngCalc"
        For n As Integer = 0 To 7
            If rec.Fields(5 + n).Value.ToString <> "" Then inputNames(n) = rec.Fields(13 + n).Value.ToString
            If rec.Fields(21 + n).Value.ToString <> "" Then formulas(n) = rec.Fields(29 + n).Value.ToString
        Next
        rec.Close()
    End Sub

    ''' <summary>
    ''' Binds each input to a column of a one-row table and evaluates every formula as an
    ''' expression column of that table. A blank or non-numeric input writes no output.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim table As New DataTable
        For n As Integer = 0 To 7
            If inputNames(n) <> "" Then
                If Not IsNumeric(inputs(n).Text) Then
                    MsgBox("Please enter a number in every input box", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
                    Exit Sub
                End If
                table.Columns.Add(inputNames(n), GetType(Double)).DefaultValue = CDbl(inputs(n).Text)
            End If
        Next
        table.Rows.Add(table.NewRow())
        For n As Integer = 0 To 7
            If formulas(n) <> "" Then
                table.Columns.Add("Output " & n, GetType(Double), formulas(n))
                outputs(n).Text = table.Rows(0)("Output " & n)
            End If
        Next
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        For n As Integer = 0 To 7
            inputs(n).Text = ""
            outputs(n).Text = ""
        Next
    End Sub
End Class
