''' <summary>
''' Cable reel length estimate: the usable flange height A = (flange - drum) / 2 - clearance, and
''' the length L = (A + drum) x A x traverse width x 0.262 / cable diameter squared, in feet.
''' </summary>
Public Class frm4CTRolEstim

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim flange, drum, width, cable, clearance, height As Double
        If Not (IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) And IsNumeric(txtValues5.Text)) Then
            MsgBox("Please enter a number in every input box", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
            Exit Sub
        End If
        flange = CDbl(txtValues1.Text)
        drum = CDbl(txtValues2.Text)
        width = CDbl(txtValues3.Text)
        cable = CDbl(txtValues4.Text)
        clearance = CDbl(txtValues5.Text)
        height = (flange - drum) / 2 - clearance
        txtValOP1.Text = height
        txtValOP2.Text = (height + drum) * height * width * 0.262 / (cable ^ 2)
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
        txtValues5.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
    End Sub
End Class
