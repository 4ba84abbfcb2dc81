''' <summary>
''' PC board trace width for a current (IPC-2221): area = (I / (k x rise ^ 0.44)) ^ (1 / 0.725) in
''' square mils, with k 0.048 for an external and 0.024 for an internal layer, and width = area /
''' (1.378 x copper weight) in mils.
''' </summary>
Public Class frm4BoardEtch

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frm4BoardEtch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The index is the contract with MenuItem1_Click: 0 External, 1 Internal.
        cboval0.Items.Add("External")
        cboval0.Items.Add("Internal")
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim k, area As Double
        If Not (IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text)) Or cboval0.SelectedIndex < 0 Then
            MsgBox("Please enter a number in every input box and pick a layer", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
            Exit Sub
        End If
        If cboval0.SelectedIndex = 0 Then
            k = 0.048
        Else
            k = 0.024
        End If
        area = (CDbl(txtValues1.Text) / (k * CDbl(txtValues2.Text) ^ 0.44)) ^ (1 / 0.725)
        txtValOP1.Text = area
        txtValOP2.Text = area / (1.378 * CDbl(txtValues3.Text))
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
        txtValOP1.Text = ""
        txtValOP2.Text = ""
    End Sub
End Class
