' A Windows Forms calculator that reads coefficient rows from a database table into a drop-down
' list at load, then gathers four numbers into text boxes, either typed or tapped in on a row of
' picture buttons. The field bytCntrIndex1 is set by the input boxes' focus, click, key and text
' events, and it decides which box the keypad and backspace buttons edit. A menu command turns the
' list position into a coefficient and computes three outputs from the four numbers. It writes
' them to output boxes and switches to the second tab. Tapping an output box then copies its label
' and full value into lblTitle.
Imports InTheHand.AdoceNet

Public Class frm4WireTension2

    ''' <summary>
    ''' Builds the keypad in code after InitializeComponent, because IList1 and IList2 must already
    ''' exist before their images are read. Digits 1 to 9 sit left to right at x = (digit - 1) * 18,
    ''' so ibut5 lands at 72. They are followed by 0 at 162, the decimal point at 180 and a 41-pixel
    ''' backspace at 198, all on y = 250. Each button takes a normal and a pressed image as a pair:
    ''' digit d uses IList1 images 2d and 2d + 1, and 0 uses images 0 and 1. IList1 therefore needs
    ''' at least 22 images.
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

        ' Backspace draws its two images from IList2 rather than IList1, which is why it can have
        ' its own wider bounds.
        ibacksp = New PictureButton
        ibacksp.Parent = Me
        ibacksp.Bounds = New Rectangle(198, 250, 41, 20)
        ibacksp.ForeColor = Color.Black
        ibacksp.BackgroundImage = IList2.Images(0)
        ibacksp.PressedImage = IList2.Images(1)

    End Sub

    ''' <summary>
    ''' Holds the list's SelectedIndex as text. Each comparison in MenuItem1_Click converts it back
    ''' to a number, so "30" matches 30.
    ''' </summary>
    Dim Vwire As String
    Dim bytCntrIndex1 As Byte 'control snce only entry that values one at a time
    Dim Iput1 As Double
    ''' <summary>
    ''' Shared by all the key handlers: the KeyPress handlers store the last typed character code
    ''' here, and the Click and TextChanged handlers retest that stored code.
    ''' </summary>
    Dim KeyAscii As Double
    Dim piMenuLeft As Double
    Dim piMenuTop As Double
    ''' <summary>
    ''' Set to the number of the input box whose Click or TextChanged event fired last; no shown
    ''' code reads it.
    ''' </summary>
    Dim flgip As Integer
    ''' <summary>
    ''' Declared as String, so the numbers assigned to it are kept as the text "0" and "1".
    ''' </summary>
    Dim childFormOpen As String = 0
    ''' <summary>
    ''' One help form is created together with this form and reused by every help request.
    ''' </summary>
    Dim hp As New frmHelp
    ''' <summary>
    ''' Adds the first field of every row of tbFrictionCoeff to cboval0 in the order the rows come
    ''' back. The calculation uses only an item's position, not its text, so this order fixes which
    ''' coefficient each entry yields. An empty table leaves the list empty.
    ''' </summary>
    Private Sub frm4WireTension2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rec7 = New Recordset
        rec7.Open("Select * from tbFrictionCoeff", con)
        Do While Not rec7.EOF
            cboval0.Items.Add(rec7.Fields(0).Value)
            rec7.MoveNext()
        Loop
        rec7.Close()
    End Sub

    ''' <summary>
    ''' Runs the calculation: it picks Mu from the list position, checks the four inputs, derives
    ''' the three outputs and shows them on the second tab.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Dim Mu, RadBendFt As Double
        Mu = 0
        ' With nothing selected, SelectedIndex is -1, which matches no branch below.
        Vwire = cboval0.SelectedIndex
        ' Positions 0 to 90 give 1 minus position/100, so position 30 gives 0.7. Position 91 gives
        ' 0.0001 and 92 gives 0.5. Any other position leaves Mu at 0, which makes the
        ' exponential term 1.
        If Vwire = 0 Then
            Mu = 1
        ElseIf Vwire = 1 Then
            Mu = 0.99
        ElseIf Vwire = 2 Then
            Mu = 0.98
        ElseIf Vwire = 3 Then
            Mu = 0.97
        ElseIf Vwire = 4 Then
            Mu = 0.96
        ElseIf Vwire = 5 Then
            Mu = 0.95
        ElseIf Vwire = 6 Then
            Mu = 0.94
        ElseIf Vwire = 7 Then
            Mu = 0.93
        ElseIf Vwire = 8 Then
            Mu = 0.92
        ElseIf Vwire = 9 Then
            Mu = 0.91
        ElseIf Vwire = 10 Then
            Mu = 0.9
        ElseIf Vwire = 11 Then
            Mu = 0.89
        ElseIf Vwire = 12 Then
            Mu = 0.88
        ElseIf Vwire = 13 Then
            Mu = 0.87
        ElseIf Vwire = 14 Then
            Mu = 0.86
        ElseIf Vwire = 15 Then
            Mu = 0.85
        ElseIf Vwire = 16 Then
            Mu = 0.84
        ElseIf Vwire = 17 Then
            Mu = 0.83
        ElseIf Vwire = 18 Then
            Mu = 0.82
        ElseIf Vwire = 19 Then
            Mu = 0.81
        ElseIf Vwire = 20 Then
            Mu = 0.8
        ElseIf Vwire = 21 Then
            Mu = 0.79
        ElseIf Vwire = 22 Then
            Mu = 0.78
        ElseIf Vwire = 23 Then
            Mu = 0.77
        ElseIf Vwire = 24 Then
            Mu = 0.76
        ElseIf Vwire = 25 Then
            Mu = 0.75
        ElseIf Vwire = 26 Then
            Mu = 0.74
        ElseIf Vwire = 27 Then
            Mu = 0.73
        ElseIf Vwire = 28 Then
            Mu = 0.72
        ElseIf Vwire = 29 Then
            Mu = 0.71
        ElseIf Vwire = 30 Then
            Mu = 0.7
        ElseIf Vwire = 31 Then
            Mu = 0.69
        ElseIf Vwire = 32 Then
            Mu = 0.68
        ElseIf Vwire = 33 Then
            Mu = 0.67
        ElseIf Vwire = 34 Then
            Mu = 0.66
        ElseIf Vwire = 35 Then
            Mu = 0.65
        ElseIf Vwire = 36 Then
            Mu = 0.64
        ElseIf Vwire = 37 Then
            Mu = 0.63
        ElseIf Vwire = 38 Then
            Mu = 0.62
        ElseIf Vwire = 39 Then
            Mu = 0.61
        ElseIf Vwire = 40 Then
            Mu = 0.6
        ElseIf Vwire = 41 Then
            Mu = 0.59
        ElseIf Vwire = 42 Then
            Mu = 0.58
        ElseIf Vwire = 43 Then
            Mu = 0.57
        ElseIf Vwire = 44 Then
            Mu = 0.56
        ElseIf Vwire = 45 Then
            Mu = 0.55
        ElseIf Vwire = 46 Then
            Mu = 0.54
        ElseIf Vwire = 47 Then
            Mu = 0.53
        ElseIf Vwire = 48 Then
            Mu = 0.52
        ElseIf Vwire = 49 Then
            Mu = 0.51
        ElseIf Vwire = 50 Then
            Mu = 0.5
        ElseIf Vwire = 51 Then
            Mu = 0.49
        ElseIf Vwire = 52 Then
            Mu = 0.48
        ElseIf Vwire = 53 Then
            Mu = 0.47
        ElseIf Vwire = 54 Then
            Mu = 0.46
        ElseIf Vwire = 55 Then
            Mu = 0.45
        ElseIf Vwire = 56 Then
            Mu = 0.44
        ElseIf Vwire = 57 Then
            Mu = 0.43
        ElseIf Vwire = 58 Then
            Mu = 0.42
        ElseIf Vwire = 59 Then
            Mu = 0.41
        ElseIf Vwire = 60 Then
            Mu = 0.4
        ElseIf Vwire = 61 Then
            Mu = 0.39
        ElseIf Vwire = 62 Then
            Mu = 0.38
        ElseIf Vwire = 63 Then
            Mu = 0.37
        ElseIf Vwire = 64 Then
            Mu = 0.36
        ElseIf Vwire = 65 Then
            Mu = 0.35
        ElseIf Vwire = 66 Then
            Mu = 0.34
        ElseIf Vwire = 67 Then
            Mu = 0.33
        ElseIf Vwire = 68 Then
            Mu = 0.32
        ElseIf Vwire = 69 Then
            Mu = 0.31
        ElseIf Vwire = 70 Then
            Mu = 0.3
        ElseIf Vwire = 71 Then
            Mu = 0.29
        ElseIf Vwire = 72 Then
            Mu = 0.28
        ElseIf Vwire = 73 Then
            Mu = 0.27
        ElseIf Vwire = 74 Then
            Mu = 0.26
        ElseIf Vwire = 75 Then
            Mu = 0.25
        ElseIf Vwire = 76 Then
            Mu = 0.24
        ElseIf Vwire = 77 Then
            Mu = 0.23
        ElseIf Vwire = 78 Then
            Mu = 0.22
        ElseIf Vwire = 79 Then
            Mu = 0.21
        ElseIf Vwire = 80 Then
            Mu = 0.2
        ElseIf Vwire = 81 Then
            Mu = 0.19
        ElseIf Vwire = 82 Then
            Mu = 0.18
        ElseIf Vwire = 83 Then
            Mu = 0.17
        ElseIf Vwire = 84 Then
            Mu = 0.16
        ElseIf Vwire = 85 Then
            Mu = 0.15
        ElseIf Vwire = 86 Then
            Mu = 0.14
        ElseIf Vwire = 87 Then
            Mu = 0.13
        ElseIf Vwire = 88 Then
            Mu = 0.12
        ElseIf Vwire = 89 Then
            Mu = 0.11
        ElseIf Vwire = 90 Then
            Mu = 0.1
        ElseIf Vwire = 91 Then
            Mu = 0.0001
        ElseIf Vwire = 92 Then
            Mu = 0.5
        End If

        Dim Pretension, MuRad, RadBendRad, RadBendIn, AngOfArc, Tend, TensionEnd, PreTen, SidePressureLb As Double

        ' Each box is converted to Double on assignment, so empty or non-numeric text stops Calc
        ' with a message first. The feed-end box (txtValues0) feeds the exponential term; the
        ' pulling-end box (txtValues3) is only added.
        If Not (IsNumeric(txtValues0.Text) And IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text)) Then
            MsgBox("Please enter a number in every input box", MsgBoxStyle.Information, "EngCalc- CYVELOR Tech")
            Exit Sub
        End If
        Tend = txtValues0.Text
        AngOfArc = txtValues1.Text
        RadBendIn = txtValues2.Text
        Pretension = txtValues3.Text
        ' Dividing by 57.3 converts the angle from degrees to radians. For example, 90 becomes
        ' about 1.571, and with Mu 0.5 (position 50 or 92) MuRad is about 0.785.
        RadBendRad = AngOfArc / 57.3
        MuRad = Mu * RadBendRad
        RadBendFt = RadBendIn / 12
        ' 2.718 stands in for e, so the factor is roughly e^MuRad. With MuRad 0.785 it is about
        ' 2.193, so a feed-end value of 100 and an added value of 50 give PreTen of about 269.3.
        PreTen = Pretension + Tend * (2.718 ^ MuRad)
        ' The same exponential term is divided by the radius in feet. Continuing the example,
        ' 219.3 / 2 ft is about 109.7. A radius of 0 makes the divisor 0, and Double division then
        ' yields Infinity, or NaN when the feed-end value is also 0, instead of raising an error.
        TensionEnd = (Tend * (2.718 ^ MuRad)) / RadBendFt
        ' Depends only on the radius: 24 inches gives 2 ft, and 2 × 300 gives 600, whatever the
        ' tensions or the angle.
        SidePressureLb = RadBendFt * 300
        txtValOP0.Text = PreTen
        txtValOP1.Text = TensionEnd
        txtValOP2.Text = SidePressureLb

        ' The hint appears only when the user is still on the first tab. The next line then always
        ' moves to the second tab, so a repeat run from there shows no message.
        If Me.TabControl1.SelectedIndex = 0 Then MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", 0, "EngCalc- CYVELOR Tech")
        Me.TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Shows the output's label and full value in lblTitle, since the box may be too narrow to show
    ''' the whole number. An empty box leaves lblTitle as it was.
    ''' </summary>
    Private Sub txtValOP0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP0.GotFocus
        If Len(txtValOP0.Text) > 0 Then
            lblTitle.Text = lblValO1.Text + " = " + txtValOP0.Text
            txtValOP0.Focus()
        End If
    End Sub

    Private Sub txtValOP1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP1.GotFocus
        If Len(txtValOP1.Text) > 0 Then
            lblTitle.Text = lblValO2.Text + " = " + txtValOP1.Text
            txtValOP1.Focus()
        End If
    End Sub

    Private Sub txtValOP2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValOP2.GotFocus
        If Len(txtValOP2.Text) > 0 Then
            lblTitle.Text = lblValO3.Text + " = " + txtValOP2.Text
            txtValOP2.Focus()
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

    ''' <summary>
    ''' Appends a point even if the box already holds one, so text such as 1.2.3 can be built. The
    ''' IsNumeric check in MenuItem1_Click is what stops it before the calculation.
    ''' </summary>
    Private Sub ibutdec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibutdec.Click
        NumDisplay(".")
    End Sub

    ''' <summary>
    ''' Appends strNV to the input box that bytCntrIndex1 names, with values 1 to 4 mapping to
    ''' txtValues0 to txtValues3. The loop runs exactly once because both of its bounds are the same
    ''' value. If no box has been focused yet, the value is 0, so a keypad tap changes nothing.
    ''' </summary>
    Private Function NumDisplay(ByVal strNV As String)

        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues0.Text = txtValues0.Text + strNV
            End If
            If I = 2 Then
                txtValues1.Text = txtValues1.Text + strNV
            End If
            If I = 3 Then
                txtValues2.Text = txtValues2.Text + strNV
            End If

            If I = 4 Then
                txtValues3.Text = txtValues3.Text + strNV
            End If

        Next

    End Function

    ''' <summary>
    ''' Removes the last character from the box chosen by bytCntrIndex1, using the same single-pass
    ''' loop and the same 1-to-4 mapping as NumDisplay.
    ''' </summary>
    Private Sub ibacksp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibacksp.Click
        Dim I As Integer
        For I = bytCntrIndex1 To bytCntrIndex1

            If I = 1 Then
                txtValues0.Text = MidValBS(txtValues0.Text)
            End If

            If I = 2 Then
                txtValues1.Text = MidValBS(txtValues1.Text)
            End If

            If I = 3 Then
                txtValues2.Text = MidValBS(txtValues2.Text)
            End If

            If I = 4 Then
                txtValues3.Text = MidValBS(txtValues3.Text)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Each input box records its own number on focus, so tapping a box before using the keypad
    ''' directs later button presses to that box.
    ''' </summary>
    Private Sub txtValues0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues0.GotFocus

        bytCntrIndex1 = 1
    End Sub

    Private Sub txtValues1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues1.GotFocus

        bytCntrIndex1 = 2
    End Sub

    Private Sub txtValues2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues2.GotFocus

        bytCntrIndex1 = 3
    End Sub

    Private Sub txtValues3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues3.GotFocus

        bytCntrIndex1 = 4
    End Sub

    ''' <summary>
    ''' Returns the text without its final character, so "12.5" becomes "12.". For empty or
    ''' all-blank text nothing is assigned, so the function returns Nothing rather than a shortened
    ''' string.
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String
        If Len(Trim(strTxtVal)) > 0 Then
            MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
        End If
    End Function

    ''' <summary>
    ''' Besides recording box 1, this only retests the last stored key code; a rejected code changes
    ''' KeyAscii and nothing else.
    ''' </summary>
    Private Sub txtValues0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues0.Click
        flgip = 1
        bytCntrIndex1 = 1
        Dim ValidChars As String = "0123456789.-"

        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters typed characters for the feed-end box. Codes of 26 and below, such as backspace (8),
    ''' always pass. Above that, only digits, the point and the minus sign pass, so a negative value
    ''' can be typed even though the keypad has no minus button.
    ''' </summary>
    Private Sub txtValues0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues0.KeyPress
        bytCntrIndex1 = 1
        Dim ValidChars As String = "0123456789.-"

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        ' Marking the event handled stops the rejected character from reaching the box.
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Runs on every change, including changes made by the keypad or by clearing. Any change to the
    ''' box re-points the keypad at box 2, just as a focus change does.
    ''' </summary>
    Private Sub txtValues1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues1.TextChanged
        flgip = 2
        bytCntrIndex1 = 2
        Dim ValidChars As String = "0123456789.-"

        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    Private Sub txtValues2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues2.TextChanged
        flgip = 3
        bytCntrIndex1 = 3
        Dim ValidChars As String = "0123456789.-"

        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter as txtValues0_KeyPress, applied to the radius box.
    ''' </summary>
    Private Sub txtValues2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues2.KeyPress
        bytCntrIndex1 = 3
        Dim ValidChars As String = "0123456789.-"

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txtValues3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues3.TextChanged
        flgip = 4
        bytCntrIndex1 = 4
        Dim ValidChars As String = "0123456789.-"

        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter as txtValues0_KeyPress, applied to the last input box.
    ''' </summary>
    Private Sub txtValues3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues3.KeyPress
        bytCntrIndex1 = 4
        Dim ValidChars As String = "0123456789.-"

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Empties all four inputs and all three outputs. It leaves lblTitle, the list selection and
    ''' bytCntrIndex1 as they were, so the keypad still targets the last chosen box.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtValues0.Text = ""
        txtValues1.Text = ""
        txtValues2.Text = ""
        txtValues3.Text = ""
        txtValOP0.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the shared help form held in hp and records the text "1" in childFormOpen.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        hp.Show()
    End Sub

    ''' <summary>
    ''' Leaves e.Cancel unchanged, so closing is never blocked here.
    ''' </summary>
    Private Sub frm4WireTension2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
End Class
