' Works out the voltage drop on a conductor run from a metal, a wire size, a supply system, a run
' length and a load current. The constructor places twelve image buttons as an on-screen keypad.
' They add a character to, or remove the last one from, whichever input box last set bytCntrIndex1
' by focus, click, key press or text change. Load fills the three lists. The Calc menu handler
' turns each selected index into a metal factor, a conductor area, a system factor and a nominal
' voltage, then writes four results and switches to the second tab. Tapping a filled result box
' copies its label and value into lblTitle so a long number can be read in full.
Option Explicit On 

Public Class frm4Voltdrop

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        ' The keypad keys sit in one row at y=250, each 17 wide. Keys 1 to 9 run from x=0 in steps
        ' of 18, then come 0 at 162, the decimal point at 180 and the wider backspace at 198.
        ' Digit key N uses IList1 images 2N and 2N+1 for its normal and pressed faces, so IList1
        ' must hold at least 22 images.
        ibut0 = New PictureButton
        ibut0.Parent = Me
        ibut0.Bounds = New Rectangle(162, 250, 17, 20)
        ibut0.ForeColor = Color.Black
        ibut0.BackgroundImage = IList1.Images(0)
        ibut0.PressedImage = IList1.Images(1)


        ibut1 = New PictureButton
        ibut1.Parent = Me
        ibut1.Bounds = New Rectangle(0, 250, 17, 20)
        ibut1.ForeColor = Color.Black
        ibut1.BackgroundImage = IList1.Images(2)
        ibut1.PressedImage = IList1.Images(3)

        ibut2 = New PictureButton
        ibut2.Parent = Me
        ibut2.Bounds = New Rectangle(18, 250, 17, 20)
        ibut2.ForeColor = Color.Black
        ibut2.BackgroundImage = IList1.Images(4)
        ibut2.PressedImage = IList1.Images(5)

        ibut3 = New PictureButton
        ibut3.Parent = Me
        ibut3.Bounds = New Rectangle(36, 250, 17, 20)
        ibut3.ForeColor = Color.Black
        ibut3.BackgroundImage = IList1.Images(6)
        ibut3.PressedImage = IList1.Images(7)

        ibut4 = New PictureButton
        ibut4.Parent = Me
        ibut4.Bounds = New Rectangle(54, 250, 17, 20)
        ibut4.ForeColor = Color.Black
        ibut4.BackgroundImage = IList1.Images(8)
        ibut4.PressedImage = IList1.Images(9)

        ibut5 = New PictureButton
        ibut5.Parent = Me
        ibut5.Bounds = New Rectangle(72, 250, 17, 20)
        ibut5.ForeColor = Color.Black
        ibut5.BackgroundImage = IList1.Images(10)
        ibut5.PressedImage = IList1.Images(11)

        ibut6 = New PictureButton
        ibut6.Parent = Me
        ibut6.Bounds = New Rectangle(90, 250, 17, 20)
        ibut6.ForeColor = Color.Black
        ibut6.BackgroundImage = IList1.Images(12)
        ibut6.PressedImage = IList1.Images(13)

        ibut7 = New PictureButton
        ibut7.Parent = Me
        ibut7.Bounds = New Rectangle(108, 250, 17, 20)
        ibut7.ForeColor = Color.Black
        ibut7.BackgroundImage = IList1.Images(14)
        ibut7.PressedImage = IList1.Images(15)

        ibut8 = New PictureButton
        ibut8.Parent = Me
        ibut8.Bounds = New Rectangle(126, 250, 17, 20)
        ibut8.ForeColor = Color.Black
        ibut8.BackgroundImage = IList1.Images(16)
        ibut8.PressedImage = IList1.Images(17)

        ibut9 = New PictureButton
        ibut9.Parent = Me
        ibut9.Bounds = New Rectangle(144, 250, 17, 20)
        ibut9.ForeColor = Color.Black
        ibut9.BackgroundImage = IList1.Images(18)
        ibut9.PressedImage = IList1.Images(19)


        ibutdec = New PictureButton
        ibutdec.Parent = Me
        ibutdec.Bounds = New Rectangle(180, 250, 17, 20)
        ibutdec.ForeColor = Color.Black
        ibutdec.BackgroundImage = IList1.Images(20)
        ibutdec.PressedImage = IList1.Images(21)

        ibacksp = New PictureButton
        ibacksp.Parent = Me
        ibacksp.Bounds = New Rectangle(198, 250, 41, 20)
        ibacksp.ForeColor = Color.Black
        ibacksp.BackgroundImage = IList2.Images(0)
        ibacksp.PressedImage = IList2.Images(1)

    End Sub

    Dim childFormOpen As String = 0

    ''' <summary>
    ''' The order of these Items.Add calls is what MenuItem1_Click relies on, because its If chains
    ''' test SelectedIndex. Inserting an entry before 12 AWG would move 12 AWG to index 4, and it
    ''' would then be given 10380 instead of 6530.
    ''' </summary>
    Private Sub frm4Voltdrop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cboval0.Items.Add("COPPER")
        cboval0.Items.Add("ALUMINUM")

        cboval1.Items.Add("18 AWG")
        cboval1.Items.Add("16 AWG")
        cboval1.Items.Add("14 AWG")
        cboval1.Items.Add("12 AWG")
        cboval1.Items.Add("10 AWG")
        cboval1.Items.Add("8 AWG")
        cboval1.Items.Add("6 AWG")
        cboval1.Items.Add("4 AWG")
        cboval1.Items.Add("3 AWG")
        cboval1.Items.Add("2 AWG")
        cboval1.Items.Add("1 AWG")
        cboval1.Items.Add("1/0 AWG")
        cboval1.Items.Add("2/0 AWG")
        cboval1.Items.Add("3/0 AWG")
        cboval1.Items.Add("4/0 AWG")
        cboval1.Items.Add("250 kcmil")
        cboval1.Items.Add("300 kcmil")
        cboval1.Items.Add("350 kcmil")
        cboval1.Items.Add("400 kcmil")
        cboval1.Items.Add("500 kcmil")
        cboval1.Items.Add("600 kcmil")
        cboval1.Items.Add("700 kcmil")
        cboval1.Items.Add("750 kcmil")
        cboval1.Items.Add("800 kcmil")
        cboval1.Items.Add("900 kcmil")
        cboval1.Items.Add("1000 kcmil")
        cboval1.Items.Add("1250 kcmil")
        cboval1.Items.Add("1500 kcmil")
        cboval1.Items.Add("1750 kcmil")
        cboval1.Items.Add("2000 kcmil")

        cboval2.Items.Add("120 Volts 1-phase")
        cboval2.Items.Add("240 Volts 1-phase")
        cboval2.Items.Add("208 Volts 3-phase 3-wire")
        cboval2.Items.Add("120/208 Volts 3-phase 4-wire")
        cboval2.Items.Add("277 Volts 1-phase")
        cboval2.Items.Add("480 Volts 3-phase")
        cboval2.Items.Add("277/480 3-phase 4-wire")
        cboval2.Items.Add("24 DC or 1-phase AC")
        cboval2.Items.Add("48 DC or 1-phase AC")
    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' m, s and p are Strings holding the selected index. Each "= n" test converts back to
        ' a number. With nothing selected the index is -1, no branch matches, and Calc stops
        ' with a message below.
        Dim amp, cma, vd, vdp, ls, v, k, ka As Double
        Dim m, s, p As String
        m = cboval0.SelectedIndex
        ' ka is the metal factor: 12.5 for COPPER at index 0 and 18 for ALUMINUM at index 1.
        If m = 0 Then
            ka = 12.5
        ElseIf m = 1 Then
            ka = 18
        End If

        s = cboval1.SelectedIndex
        If s = 0 Then
            ' cma is the conductor area for the chosen size, in the order of cboval1. It is
            ' also shown as "cma of conductor".
            cma = 1620
        ElseIf s = 1 Then
            cma = 2580
        ElseIf s = 2 Then
            cma = 4110
        ElseIf s = 3 Then
            cma = 6530
        ElseIf s = 4 Then
            cma = 10380
        ElseIf s = 5 Then
            cma = 16510
        ElseIf s = 6 Then
            cma = 26240
        ElseIf s = 7 Then
            cma = 41740
        ElseIf s = 8 Then
            cma = 52620
        ElseIf s = 9 Then

            cma = 66360
        ElseIf s = 10 Then

            cma = 83690
        ElseIf s = 11 Then

            cma = 105600
        ElseIf s = 12 Then

            cma = 133100
        ElseIf s = 13 Then

            cma = 167800
        ElseIf s = 14 Then

            cma = 211600
        ElseIf s = 15 Then

            cma = 250000
        ElseIf s = 16 Then

            cma = 300000
        ElseIf s = 17 Then

            cma = 350000
        ElseIf s = 18 Then

            cma = 400000
        ElseIf s = 19 Then

            cma = 500000
        ElseIf s = 20 Then

            cma = 600000
        ElseIf s = 21 Then

            cma = 700000
        ElseIf s = 22 Then

            cma = 750000
        ElseIf s = 23 Then

            cma = 800000
        ElseIf s = 24 Then

            cma = 900000
        ElseIf s = 25 Then

            cma = 1000000
        ElseIf s = 26 Then
            cma = 1250000
        ElseIf s = 27 Then
            cma = 1500000
        ElseIf s = 28 Then
            cma = 1750000
        ElseIf s = 29 Then
            cma = 2000000


        End If

        p = cboval2.SelectedIndex
        ' k scales the drop for the supply system. It is 1 for the single-phase and DC entries,
        ' 0.866 for the 208 V 3-wire and 480 V three-phase entries (indexes 2 and 5), and 0.5 for
        ' the two 4-wire entries (indexes 3 and 6).
        If p = 0 Then

            k = 1

        ElseIf p = 1 Then

            k = 1

        ElseIf p = 2 Then


            k = 0.866

        ElseIf p = 3 Then

            k = 0.5

        ElseIf p = 4 Then

            k = 1

        ElseIf p = 5 Then

            k = 0.866

        ElseIf p = 6 Then

            k = 0.5

        ElseIf p = 7 Then

            k = 1

        ElseIf p = 8 Then

            k = 1

        End If

        ' v is the nominal voltage used for the remaining voltage and the percentage. The 4-wire
        ' entries take their lower figure, so 120/208 gives 120 and 277/480 gives 277.
        p = cboval2.SelectedIndex
        If p = 0 Then
            v = 120

        ElseIf p = 1 Then
            v = 240

        ElseIf p = 2 Then
            v = 208

        ElseIf p = 3 Then
            v = 120

        ElseIf p = 4 Then
            v = 277

        ElseIf p = 5 Then
            v = 480

        ElseIf p = 6 Then
            v = 277

        ElseIf p = 7 Then
            v = 24

        ElseIf p = 8 Then
            v = 48

        End If
        ' A blank or non-numeric length or load, or a list left unpicked, stops Calc with a
        ' message before any output is written.
        If Not (IsNumeric(txtValues0.Text) And IsNumeric(txtValues1.Text)) Or m = -1 Or s = -1 Or p = -1 Then
            MsgBox("Please enter a number in every input box and pick from every list", MsgBoxStyle.Information, "EngCalc- Contoso Labs")
            Exit Sub
        End If
        ls = CDbl(txtValues0.Text)
        amp = CDbl(txtValues1.Text)

        ' The two factors of 10 cancel, so this is 2*ka*L*I*k/area. Example: copper, 12 AWG
        ' (6530), 120 V 1-phase, 100 ft, 20 A gives 2*12.5*100*20*1/6530 ≈ 7.66 V.
        vd = (2 * ka * ls * amp * k * 10) / (cma * 10)
        ' Each Double is written to Text at full precision, so a box can hold more digits than it
        ' has room to show. The GotFocus handlers below copy the whole value into lblTitle.
        txtValOP0.Text = vd

        ' vdp is the voltage left at the load. In the 7.66 V example it is 120 - 7.66 ≈ 112.34 V.
        vdp = v - vd
        txtValOP1.Text = vdp
        txtValOP2.Text = cma
        Dim vdpercent As Double

        ' This equals 100*vd/v. The example gives 7660/1200 ≈ 6.38 percent.
        vdpercent = (vd * 1000) / (v * 10)
        txtValOP3.Text = vdpercent
        ' The hint appears only when Calc is pressed from the first tab. Because the next line
        ' then moves to tab 1, pressing Calc again from the results tab skips the hint.
        If TabControl1.SelectedIndex = 0 Then
            MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", , "EngCalc- Contoso Labs")
        End If
        TabControl1.SelectedIndex = 1

    End Sub


    ''' <summary>
    ''' An empty result box leaves lblTitle unchanged, so tapping before Calc has no effect. After
    ''' Calc, the title reads as the label text, " = ", then the full value.
    ''' </summary>
    Private Sub txtValOP0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP0.GotFocus
        If Len(txtValOP0.Text) > 0 Then
            Me.lblTitle.Text = lblValO1.Text & " " & "=" & " " & txtValOP0.Text

            Me.txtValOP0.Focus()
        End If
    End Sub

    Private Sub txtValOP1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP1.GotFocus
        If Len(txtValOP1.Text) > 0 Then
            Me.lblTitle.Text = lblValO2.Text & " " & "=" & " " & txtValOP1.Text

            Me.txtValOP1.Focus()
        End If
    End Sub

    Private Sub txtValOP2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP2.GotFocus
        If Len(txtValOP2.Text) > 0 Then
            Me.lblTitle.Text = lblValO3.Text & " " & "=" & " " & txtValOP2.Text
            Me.txtValOP2.Focus()
        End If
    End Sub

    Private Sub txtValOP3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP3.GotFocus
        If Len(txtValOP3.Text) > 0 Then
            Me.lblTitle.Text = lblValO4.Text & " " & "=" & " " & txtValOP3.Text

            Me.txtValOP3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each digit key and the decimal key passes one character to NumDisplay. Which input box grows
    ''' depends only on bytCntrIndex1.
    ''' </summary>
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

    ''' <summary>
    ''' bytCntrIndex1 chooses the keypad's target: 1 for txtValues0 (run length) and 2 for
    ''' txtValues1 (load current). It is 0 until one of those boxes has been focused, clicked, typed
    ''' into or changed. While it is 0, keypad and backspace presses match neither branch and do
    ''' nothing.
    ''' </summary>
    Dim bytCntrIndex1 As Byte

    ''' <summary>
    ''' The loop runs exactly once. It appends the key's character to the box selected by
    ''' bytCntrIndex1. There is no check on the number's format, so repeated '.' characters are
    ''' accepted here and only refused when Calc is pressed.
    ''' </summary>
    Private Function NumDisplay(ByVal strNV As String)
        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues0.Text = txtValues0.Text & strNV
            End If
            If I = 2 Then
                txtValues1.Text = txtValues1.Text & strNV
            End If
        Next

    End Function

    ''' <summary>
    ''' Backspace uses the same single-pass loop as NumDisplay and trims one character from the box
    ''' that bytCntrIndex1 points to.
    ''' </summary>
    Private Sub ibacksp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibacksp.Click
        Dim intCntr2 As Integer
        For intCntr2 = bytCntrIndex1 To bytCntrIndex1
            If intCntr2 = 1 Then
                txtValues0.Text = MidValBS(txtValues0.Text)
            End If
            If intCntr2 = 2 Then
                txtValues1.Text = MidValBS(txtValues1.Text)
            End If
        Next

    End Sub

    Private Sub txtValues0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues0.GotFocus
        bytCntrIndex1 = 1
    End Sub

    Private Sub txtValues1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues1.GotFocus
        bytCntrIndex1 = 2
    End Sub

    ''' <summary>
    ''' "12.5" gives "12.". For an empty or all-blank string the assignment is skipped, so the
    ''' function returns Nothing and the caller's box is replaced with that.
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String

        If Len(Trim(strTxtVal)) > 0 Then
            MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
        End If

    End Function
    ''' <summary>
    ''' KeyAscii is shared between handlers. txtValues0_KeyPress sets it from the typed character,
    ''' and the click and TextChanged handlers re-test whatever value it last held.
    ''' </summary>
    Dim Iput1, KeyAscii, piMenuLeft, piMenuTop As Double
    Dim flgip, I As Integer

    ''' <summary>
    ''' Clicking makes the length box the keypad target. The character test here works only on the
    ''' stored KeyAscii and does not change the box's text.
    ''' </summary>
    Private Sub txtValues0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues0.Click
        flgip = 1
        bytCntrIndex1 = 1
        Dim ValidChars As String
        ValidChars = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Characters with codes up to 26, such as backspace (8), pass unchecked. Any other character
    ''' that is not a digit, '.' or '-' leaves KeyAscii at 0, and setting e.Handled stops it from
    ''' reaching the box.
    ''' </summary>
    Private Sub txtValues0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues0.KeyPress
        bytCntrIndex1 = 1
        Dim ValidChars As String

        ValidChars = "0123456789.-"

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Any change to the load box's text makes it the keypad target. This includes a change made by
    ''' the Clear menu, as long as the box had text before.
    ''' </summary>
    Private Sub txtValues1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues1.TextChanged
        flgip = 2
        bytCntrIndex1 = 2
        Dim ValidChars As String
        ValidChars = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clear empties the two inputs and the four outputs. It leaves the list selections and
    ''' lblTitle as they were. Emptying a non-empty load box fires txtValues1_TextChanged, which
    ''' sets bytCntrIndex1 to 2.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtValues0.Text = ""
        txtValues1.Text = ""
        txtValOP0.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
        txtValOP3.Text = ""
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so nothing in this class connects it to an event. When
    ''' it does run, it sets childFormOpen to 1 and opens a new non-modal about form each time.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        Dim fAbout As New frmAbout
        fAbout.Show()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub frm4Voltdrop_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
End Class
