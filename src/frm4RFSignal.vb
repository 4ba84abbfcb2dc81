''' <summary>
''' Computes full-wave and fractional-wave results from a frequency typed into txtValues0, on a form
''' with its own on-screen digit keypad. Characters reach that box from the keyboard, filtered in
''' KeyPress, or from eleven picture buttons built in the constructor; the buttons only edit the box
''' after bytCntrIndex1 has been set to 1 by focusing, clicking or typing in it. Each wave button
''' checks the entry with FrequencyEntered, works out a value from 984 divided by the frequency,
''' fills six output boxes and moves to the second tab. Focusing a filled output box copies its
''' label and value into lblTitle.
''' </summary>
Public Class frm4RFSignal

    ''' <summary>
    ''' Builds the keypad in code rather than in the designer. It runs after InitializeComponent
    ''' because IList1 and IList2 must already hold their images when the buttons read them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ibut0 = New PictureButton
        ibut0.Parent = Me
        ibut0.Bounds = New Rectangle(162, 250, 17, 20)
        ibut0.ForeColor = Color.Black
        ' Button ibutN takes IList1 images 2N (normal) and 2N+1 (pressed): ibut0 uses 0 and 1,
        ' ibut9 uses 18 and 19, and the decimal key continues the pattern with 20 and 21.
        ibut0.BackgroundImage = IList1.Images.Item(0)
        ibut0.PressedImage = IList1.Images.Item(1)

        ibut1 = New PictureButton
        ibut1.Parent = Me
        ' All keys sit on the row y = 250 and are 17 by 20. Digits 1 to 9 start at x = 0 in steps
        ' of 18, so 0 lands at 162 and the decimal point at 180, after 9 rather than before 1.
        ibut1.Bounds = New Rectangle(0, 250, 17, 20)
        ibut1.ForeColor = Color.Black
        ibut1.BackgroundImage = IList1.Images.Item(2)
        ibut1.PressedImage = IList1.Images.Item(3)

        ibut2 = New PictureButton
        ibut2.Parent = Me
        ibut2.Bounds = New Rectangle(18, 250, 17, 20)
        ibut2.ForeColor = Color.Black
        ibut2.BackgroundImage = IList1.Images.Item(4)
        ibut2.PressedImage = IList1.Images.Item(5)

        ibut3 = New PictureButton
        ibut3.Parent = Me
        ibut3.Bounds = New Rectangle(36, 250, 17, 20)
        ibut3.ForeColor = Color.Black
        ibut3.BackgroundImage = IList1.Images.Item(6)
        ibut3.PressedImage = IList1.Images.Item(7)

        ibut4 = New PictureButton
        ibut4.Parent = Me
        ibut4.Bounds = New Rectangle(54, 250, 17, 20)
        ibut4.ForeColor = Color.Black
        ibut4.BackgroundImage = IList1.Images.Item(8)
        ibut4.PressedImage = IList1.Images.Item(9)

        ibut5 = New PictureButton
        ibut5.Parent = Me
        ibut5.Bounds = New Rectangle(72, 250, 17, 20)
        ibut5.ForeColor = Color.Black
        ibut5.BackgroundImage = IList1.Images.Item(10)
        ibut5.PressedImage = IList1.Images.Item(11)

        ibut6 = New PictureButton
        ibut6.Parent = Me
        ibut6.Bounds = New Rectangle(90, 250, 17, 20)
        ibut6.ForeColor = Color.Black
        ibut6.BackgroundImage = IList1.Images.Item(12)
        ibut6.PressedImage = IList1.Images.Item(13)

        ibut7 = New PictureButton
        ibut7.Parent = Me
        ibut7.Bounds = New Rectangle(108, 250, 17, 20)
        ibut7.ForeColor = Color.Black
        ibut7.BackgroundImage = IList1.Images.Item(14)
        ibut7.PressedImage = IList1.Images.Item(15)

        ibut8 = New PictureButton
        ibut8.Parent = Me
        ibut8.Bounds = New Rectangle(126, 250, 17, 20)
        ibut8.ForeColor = Color.Black
        ibut8.BackgroundImage = IList1.Images.Item(16)
        ibut8.PressedImage = IList1.Images.Item(17)

        ibut9 = New PictureButton
        ibut9.Parent = Me
        ibut9.Bounds = New Rectangle(144, 250, 17, 20)
        ibut9.ForeColor = Color.Black
        ibut9.BackgroundImage = IList1.Images.Item(18)
        ibut9.PressedImage = IList1.Images.Item(19)

        ibutdec = New PictureButton
        ibutdec.Parent = Me
        ibutdec.Bounds = New Rectangle(180, 250, 17, 20)
        ibutdec.ForeColor = Color.Black
        ibutdec.BackgroundImage = IList1.Images.Item(20)
        ibutdec.PressedImage = IList1.Images.Item(21)

        ibacksp = New PictureButton
        ibacksp.Parent = Me
        ' The backspace key is wider (41) and uses the separate IList2 image list.
        ibacksp.Bounds = New Rectangle(198, 250, 41, 20)
        ibacksp.ForeColor = Color.Black
        ibacksp.BackgroundImage = IList2.Images.Item(0)
        ibacksp.PressedImage = IList2.Images.Item(1)

    End Sub

    ''' <summary>
    ''' Selects which box the keypad edits. Only 1 (txtValues0) does anything. At its default of 0,
    ''' keypad presses are ignored until the input box has been focused, clicked or typed in.
    ''' </summary>
    Private bytCntrIndex1 As Byte
    ''' <summary>
    ''' Holds the character code of the last key pressed. KeyPress sets it to 0 when it rejects the
    ''' character.
    ''' </summary>
    Dim KeyAscii As Double
    Dim Iput1 As Double
    Dim piMenuLeft As Double
    Dim piMenuTop As Double
    Dim flgip As Integer

    Dim freq As Double
    Dim fbi As Double
    ''' <summary>
    ''' Declared as a String but given numbers: 0 here and 1 in MenuItem4_Click. The implicit
    ''' conversion stores "0" and "1".
    ''' </summary>
    Dim childFormOpen As String = 0
    ''' <summary>
    ''' One help form is created with this form and reused on every Show.
    ''' </summary>
    Dim hp As New frmHelp


    ''' <summary>
    ''' When an output box holds a value, the label beside it and that value are written to lblTitle
    ''' as "label = value". This shows the unrounded figure the wave buttons' message refers to. An
    ''' empty box leaves the title unchanged.
    ''' </summary>
    Private Sub txtValOP0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP0.GotFocus
        If Len(txtValOP0.Text) > 0 Then
            lblTitle.Text = lblValO1.Text & " = " & txtValOP0.Text
            txtValOP0.Focus()
        End If
    End Sub
    Private Sub txtValOP1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP1.GotFocus
        If Len(txtValOP1.Text) > 0 Then
            lblTitle.Text = lblValO2.Text & " = " & txtValOP1.Text
            txtValOP1.Focus()
        End If
    End Sub

    Private Sub txtValOP2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP2.GotFocus
        If Len(txtValOP2.Text) > 0 Then
            lblTitle.Text = lblValO3.Text & " = " & txtValOP2.Text
            txtValOP2.Focus()
        End If
    End Sub

    Private Sub txtValOP3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP3.GotFocus
        If Len(txtValOP3.Text) > 0 Then
            lblTitle.Text = lblValO4.Text & " = " & txtValOP3.Text
            txtValOP3.Focus()
        End If
    End Sub

    Private Sub txtValOP4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP4.GotFocus
        If Len(txtValOP4.Text) > 0 Then
            lblTitle.Text = lblValO5.Text & " = " & txtValOP4.Text
            txtValOP4.Focus()
        End If
    End Sub

    Private Sub txtValOP5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP5.GotFocus
        If Len(txtValOP5.Text) > 0 Then
            lblTitle.Text = lblValO6.Text & " = " & txtValOP5.Text
            txtValOP5.Focus()
        End If
    End Sub

    Private Sub ibut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut1.Click
        NumDisplay("1")
    End Sub

    Private Sub ibut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut2.Click
        NumDisplay("2")
    End Sub

    Private Sub ibut3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut3.Click
        NumDisplay("3")
    End Sub

    Private Sub ibut4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut4.Click
        NumDisplay("4")
    End Sub

    Private Sub ibut5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut5.Click
        NumDisplay("5")
    End Sub

    Private Sub ibut6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut6.Click
        NumDisplay("6")
    End Sub

    Private Sub ibut7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut7.Click
        NumDisplay("7")
    End Sub

    Private Sub ibut8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut8.Click
        NumDisplay("8")
    End Sub

    Private Sub ibut9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut9.Click
        NumDisplay("9")
    End Sub

    Private Sub ibut0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibut0.Click
        NumDisplay("0")
    End Sub

    Private Sub ibutdec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibutdec.Click
        NumDisplay(".")
    End Sub

    Private Function NumDisplay(ByVal strNV As String)
        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then txtValues0.Text = txtValues0.Text & strNV
        Next
    End Function

    ''' <summary>
    ''' Uses the same once-through loop as NumDisplay, trimming one character from txtValues0 only
    ''' when bytCntrIndex1 is 1.
    ''' </summary>
    Private Sub ibacksp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibacksp.Click
        Dim i As Integer
        For i = bytCntrIndex1 To bytCntrIndex1
            If i = 1 Then txtValues0.Text = MidValBS(txtValues0.Text)
        Next i
    End Sub

    Private Sub txtValues0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues0.GotFocus
        bytCntrIndex1 = 1
    End Sub


    ''' <summary>
    ''' Drops the last character, so "12.5" becomes "12.". If the text is empty or only spaces, no
    ''' value is assigned and the function returns Nothing, which leaves the box empty.
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String
        If Len(Trim(strTxtVal)) > 0 Then MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
    End Function

    Private Sub txtValues0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues0.Click
        flgip = 1
        bytCntrIndex1 = 1
        Dim valcheck As String
        valcheck = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(valcheck, Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Accepts only digits, "." and "-". The minus is allowed at any position, so an entry such as
    ''' "1-2" can be typed, but FrequencyEntered later rejects it.
    ''' </summary>
    Private Sub txtValues0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues0.KeyPress
        bytCntrIndex1 = 1
        Dim valcheck As String
        valcheck = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        ' Codes of 26 or below are control keys such as backspace (8), so they are passed to the
        ' box without filtering.
        If KeyAscii > 26 Then
            If InStr(valcheck, Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End If
        ' Setting Handled stops the rejected character from reaching the text box.
        If KeyAscii = 0 Then e.Handled = True
    End Sub


    ''' <summary>
    ''' Clears the input and all six output boxes. lblTitle keeps whatever it last showed.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtValues0.Text = ""
        txtValOP0.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
        txtValOP3.Text = ""
        txtValOP4.Text = ""
        txtValOP5.Text = ""
    End Sub

    Private Sub FullWaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FullWaveButton.Click
        ' An empty or non-numeric entry gives a message and changes no box; 0 gives Infinity
        ' rather than an error.
        If Not FrequencyEntered() Then Exit Sub
        ' The text converts implicitly to Double, which FrequencyEntered has just ensured will
        ' succeed.
        freq = txtValues0.Text
        ' For a frequency of 100, fbi = 984 / 100 * 12 = 118.08, and 118.08 / 39.36 = 3. txtValOP0
        ' and txtValOP1 show the same full-wave figure for every wave button.
        fbi = (984 / freq) * 12
        txtValOP2.Text = txtValues0.Text

        txtValOP0.Text = Math.Round(fbi / 39.36, 0)
        txtValOP1.Text = Math.Round(fbi / 39.36, 2)

        ' The full-wave button repeats the full-wave calculation for its own outputs. So txtValOP3
        ' to txtValOP5 equal txtValOP0 and txtValOP1, rounded to 0 and 2 places and unrounded.
        txtValOP3.Text = Math.Round(((984 / freq) * 12) / 39.36, 0)
        txtValOP4.Text = Math.Round(((984 / freq) * 12) / 39.36, 2)
        txtValOP5.Text = ((984 / freq) * 12) / 39.36
        ' The hint appears only when the user is still on the first tab. The next line then
        ' switches tabs, so repeat presses on the results tab stay silent.
        If TabControl1.SelectedIndex = 0 Then MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", , "EngCalc- CYVELOR Tech")
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' The same as the full-wave handler, but txtValOP3 to txtValOP5 use 738, three quarters of
    ''' 984. For 100 this gives 738 / 100 * 12 / 39.36 = 2.25.
    ''' </summary>
    Private Sub ThreeQuarterWaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThreeQuarterWaveButton.Click
        If Not FrequencyEntered() Then Exit Sub
        freq = txtValues0.Text
        fbi = (984 / freq) * 12
        txtValOP2.Text = txtValues0.Text

        txtValOP0.Text = Math.Round(fbi / 39.36, 0)
        txtValOP1.Text = Math.Round(fbi / 39.36, 2)

        txtValOP3.Text = ((738 / freq) * 12) / 39.36
        txtValOP3.Text = Math.Round(((738 / freq) * 12) / 39.36, 0)
        txtValOP4.Text = Math.Round(((738 / freq) * 12) / 39.36, 2)
        txtValOP5.Text = ((738 / freq) * 12) / 39.36
        If TabControl1.SelectedIndex = 0 Then MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", , "EngCalc- CYVELOR Tech")
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Uses 615, five eighths of 984. For 100 this gives 73.8 / 39.36 = 1.875 unrounded in
    ''' txtValOP5.
    ''' </summary>
    Private Sub FiveEighthsWaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FiveEighthsWaveButton.Click
        If Not FrequencyEntered() Then Exit Sub
        freq = txtValues0.Text
        fbi = (984 / freq) * 12
        txtValOP2.Text = txtValues0.Text

        txtValOP0.Text = Math.Round(fbi / 39.36, 0)
        txtValOP1.Text = Math.Round(fbi / 39.36, 2)

        txtValOP3.Text = Math.Round(((615 / freq) * 12) / 39.36, 0)
        txtValOP4.Text = Math.Round(((615 / freq) * 12) / 39.36, 2)
        txtValOP5.Text = ((615 / freq) * 12) / 39.36
        If TabControl1.SelectedIndex = 0 Then MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", , "EngCalc- CYVELOR Tech")
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Uses 492, half of 984. For 100 this gives 59.04 / 39.36 = 1.5 unrounded.
    ''' </summary>
    Private Sub HalfWaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HalfWaveButton.Click
        If Not FrequencyEntered() Then Exit Sub
        freq = txtValues0.Text
        fbi = (984 / freq) * 12

        txtValOP2.Text = txtValues0.Text

        txtValOP0.Text = Math.Round(fbi / 39.36, 0)
        txtValOP1.Text = Math.Round(fbi / 39.36, 2)

        txtValOP3.Text = Math.Round(((492 / freq) * 12) / 39.36, 0)
        txtValOP4.Text = Math.Round(((492 / freq) * 12) / 39.36, 2)
        txtValOP5.Text = ((492 / freq) * 12) / 39.36
        If TabControl1.SelectedIndex = 0 Then MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", , "EngCalc- CYVELOR Tech")
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Uses 246, a quarter of 984. For 100 this gives 29.52 / 39.36 = 0.75, which shows as 1 at 0
    ''' places and 0.75 at 2 places.
    ''' </summary>
    Private Sub QuarterWaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuarterWaveButton.Click
        If Not FrequencyEntered() Then Exit Sub
        freq = txtValues0.Text
        fbi = (984 / freq) * 12
        txtValOP2.Text = txtValues0.Text

        txtValOP0.Text = Math.Round(fbi / 39.36, 0)
        txtValOP1.Text = Math.Round(fbi / 39.36, 2)

        txtValOP3.Text = Math.Round(((246 / freq) * 12) / 39.36, 0)
        txtValOP4.Text = Math.Round(((246 / freq) * 12) / 39.36, 2)
        txtValOP5.Text = ((246 / freq) * 12) / 39.36
        If TabControl1.SelectedIndex = 0 Then MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", , "EngCalc- CYVELOR Tech")
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Returns True when the frequency box holds a number; otherwise says so and returns False.
    ''' </summary>
    Private Function FrequencyEntered() As Boolean
        ' IsNumeric also accepts negative values, so "-100" passes and produces negative outputs.
        If IsNumeric(txtValues0.Text) Then Return True
        MsgBox("Please enter the frequency as a number", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
        Return False
    End Function

    Private Sub cmdNumPad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Records that the help form has been opened, then shows the single instance held in hp.
        childFormOpen = 1
        hp.Show()
    End Sub

    Private Sub frm4RFSignal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
End Class
