''' <summary>
''' Series and parallel totals of up to four resistors. Blank boxes are left out; at least two
''' values are needed.
''' </summary>
Public Class frm4SPResistor

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim series, conductance As Double
        Dim count As Integer
        For Each box As TextBox In New TextBox() {txtValues1, txtValues2, txtValues3, txtValues4}
            If Trim(box.Text) <> "" Then
                If Not IsNumeric(box.Text) Then
                    MsgBox("Please enter numbers only", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
                    Exit Sub
                End If
                series = series + CDbl(box.Text)
                conductance = conductance + 1 / CDbl(box.Text)
                count = count + 1
            End If
        Next
        If count < 2 Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
            Exit Sub
        End If
        txtValOP1.Text = series
        txtValOP2.Text = 1 / conductance
        If TabControl1.SelectedIndex = 0 Then
            MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", , "EngCalc- CYVELOR Tech")
        End If
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Shows "label = value" in the wide title box, so a long value can be read in full.
    ''' </summary>
    Private Sub txtValOP_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP1.GotFocus, txtValOP2.GotFocus
        Dim caption As Label = IIf(sender Is txtValOP1, lblValO1, lblValO2)
        If Len(sender.Text) > 0 Then lblTitle.Text = caption.Text & " = " & sender.Text
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtValues1.Text = ""
        txtValues2.Text = ""
        txtValues3.Text = ""
        txtValues4.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
    End Sub
End Class
