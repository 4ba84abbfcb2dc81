''' <summary>
''' Computes three output values from a number typed into txtValues0 and one value picked from each
''' of three drop-downs, then writes the results to three output boxes and switches to the second
''' tab. The number can be typed on the keyboard, where keys are filtered to digits, point and
''' minus, or entered with an on-screen keypad of picture buttons built in the constructor. The
''' keypad edits the entry box only after bytCntrIndex1 has been set to 1 by focusing, clicking or
''' typing in that box. IsNumeric still checks the entry before any calculation. The clear menu item
''' empties the entry and output boxes.
''' </summary>
Public Class frm4CableTension2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Each keypad key is 17 by 20 pixels on the row at y=250, spaced 18 pixels apart, with 1
        ' to 9 running from x=0 to x=144 and 0 after them at x=162. Images come in pairs from
        ' IList1, normal at an even index and pressed at the next one, so ibut0 uses 0 and 1 and
        ' ibutN for N from 1 to 9 uses 2N and 2N+1. This runs after InitializeComponent because
        ' IList1 must already exist.
        ibut0 = New PictureButton()
        ibut0.Parent = Me
        ibut0.Bounds = New Drawing.Rectangle(162, 250, 17, 20)
        ibut0.ForeColor = Color.Black
        ibut0.BackgroundImage = IList1.Images.Item(0)
        ibut0.PressedImage = IList1.Images.Item(1)

        ibut1 = New PictureButton()
        ibut1.Parent = Me
        ibut1.Bounds = New Drawing.Rectangle(0, 250, 17, 20)
        ibut1.ForeColor = Color.Black
        ibut1.BackgroundImage = IList1.Images.Item(2)
        ibut1.PressedImage = IList1.Images.Item(3)

        ibut2 = New PictureButton()
        ibut2.Parent = Me
        ibut2.Bounds = New Drawing.Rectangle(18, 250, 17, 20)
        ibut2.ForeColor = Color.Black
        ibut2.BackgroundImage = IList1.Images.Item(4)
        ibut2.PressedImage = IList1.Images.Item(5)

        ibut3 = New PictureButton()
        ibut3.Parent = Me
        ibut3.Bounds = New Drawing.Rectangle(36, 250, 17, 20)
        ibut3.ForeColor = Color.Black
        ibut3.BackgroundImage = IList1.Images.Item(6)
        ibut3.PressedImage = IList1.Images.Item(7)

        ibut4 = New PictureButton()
        ibut4.Parent = Me
        ibut4.Bounds = New Drawing.Rectangle(54, 250, 17, 20)
        ibut4.ForeColor = Color.Black
        ibut4.BackgroundImage = IList1.Images.Item(8)
        ibut4.PressedImage = IList1.Images.Item(9)

        ibut5 = New PictureButton()
        ibut5.Parent = Me
        ibut5.Bounds = New Drawing.Rectangle(72, 250, 17, 20)
        ibut5.ForeColor = Color.Black
        ibut5.BackgroundImage = IList1.Images.Item(10)
        ibut5.PressedImage = IList1.Images.Item(11)

        ibut6 = New PictureButton()
        ibut6.Parent = Me
        ibut6.Bounds = New Drawing.Rectangle(90, 250, 17, 20)
        ibut6.ForeColor = Color.Black
        ibut6.BackgroundImage = IList1.Images.Item(12)
        ibut6.PressedImage = IList1.Images.Item(13)

        ibut7 = New PictureButton()
        ibut7.Parent = Me
        ibut7.Bounds = New Drawing.Rectangle(108, 250, 17, 20)
        ibut7.ForeColor = Color.Black
        ibut7.BackgroundImage = IList1.Images.Item(14)
        ibut7.PressedImage = IList1.Images.Item(15)

        ibut8 = New PictureButton()
        ibut8.Parent = Me
        ibut8.Bounds = New Drawing.Rectangle(126, 250, 17, 20)
        ibut8.ForeColor = Color.Black
        ibut8.BackgroundImage = IList1.Images.Item(16)
        ibut8.PressedImage = IList1.Images.Item(17)

        ibut9 = New PictureButton()
        ibut9.Parent = Me
        ibut9.Bounds = New Drawing.Rectangle(144, 250, 17, 20)
        ibut9.ForeColor = Color.Black
        ibut9.BackgroundImage = IList1.Images.Item(18)
        ibut9.PressedImage = IList1.Images.Item(19)

        ' The decimal point key continues the row at x=180 with image pair 20 and 21.
        ibutdec = New PictureButton()
        ibutdec.Parent = Me
        ibutdec.Bounds = New Drawing.Rectangle(180, 250, 17, 20)
        ibutdec.ForeColor = Color.Black
        ibutdec.BackgroundImage = IList1.Images.Item(20)
        ibutdec.PressedImage = IList1.Images.Item(21)

        ' Backspace is wider, 41 pixels, ending at x=239, and takes its image pair from IList2
        ' instead of IList1.
        ibacksp = New PictureButton()
        ibacksp.Parent = Me
        ibacksp.Bounds = New Drawing.Rectangle(198, 250, 41, 20)
        ibacksp.ForeColor = Color.Black
        ibacksp.BackgroundImage = IList2.Images.Item(0)
        ibacksp.PressedImage = IList2.Images.Item(1)

    End Sub

    ''' <summary>
    ''' Holds a combo's SelectedIndex as text, reused for cboval0 and then cboval2; the If
    ''' comparisons convert it back to a number.
    ''' </summary>
    Dim Vwire As String

#Region "Form Elements "
    Private Sub frm4CableTension2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Item order matters because MenuItem1_Click maps SelectedIndex back to a number instead
        ' of reading the item text. Index i of cboval0 means 50 + 25i, index i of cboval1 means i
        ' + 1, and cboval2's three indexes mean 300, 500 and 1000. Any change to these lists must
        ' be mirrored there.
        cboval0.Items.Add("50")
        cboval0.Items.Add("75")
        cboval0.Items.Add("100")
        cboval0.Items.Add("125")
        cboval0.Items.Add("150")
        cboval0.Items.Add("175")
        cboval0.Items.Add("200")
        cboval0.Items.Add("225")
        cboval0.Items.Add("250")
        cboval0.Items.Add("275")
        cboval0.Items.Add("300")
        cboval1.Items.Add("1")
        cboval1.Items.Add("2")
        cboval1.Items.Add("3")
        cboval1.Items.Add("4")
        cboval1.Items.Add("5")
        cboval1.Items.Add("6")
        cboval1.Items.Add("7")
        cboval1.Items.Add("8")
        cboval1.Items.Add("9")
        cboval1.Items.Add("10")
        cboval1.Items.Add("11")
        cboval1.Items.Add("12")
        cboval1.Items.Add("13")
        cboval1.Items.Add("14")
        cboval1.Items.Add("15")
        cboval1.Items.Add("16")
        cboval1.Items.Add("17")
        cboval1.Items.Add("18")
        cboval1.Items.Add("19")
        cboval1.Items.Add("20")
        cboval1.Items.Add("21")
        cboval1.Items.Add("22")
        cboval1.Items.Add("23")
        cboval1.Items.Add("24")
        cboval1.Items.Add("25")
        cboval1.Items.Add("26")
        cboval1.Items.Add("27")
        cboval1.Items.Add("28")
        cboval1.Items.Add("29")
        cboval1.Items.Add("30")
        cboval1.Items.Add("31")
        cboval1.Items.Add("32")
        cboval1.Items.Add("33")
        cboval1.Items.Add("34")
        cboval1.Items.Add("35")
        cboval1.Items.Add("36")
        cboval1.Items.Add("37")
        cboval1.Items.Add("38")
        cboval1.Items.Add("39")
        cboval1.Items.Add("40")
        cboval1.Items.Add("41")
        cboval1.Items.Add("42")
        cboval1.Items.Add("43")
        cboval1.Items.Add("44")
        cboval1.Items.Add("45")
        cboval1.Items.Add("46")
        cboval1.Items.Add("47")
        cboval1.Items.Add("48")
        cboval1.Items.Add("49")
        cboval1.Items.Add("50")
        cboval1.Items.Add("51")
        cboval1.Items.Add("52")
        cboval1.Items.Add("53")
        cboval1.Items.Add("54")
        cboval1.Items.Add("55")
        cboval1.Items.Add("56")
        cboval1.Items.Add("57")
        cboval1.Items.Add("58")
        cboval1.Items.Add("59")
        cboval1.Items.Add("60")
        cboval1.Items.Add("61")
        cboval1.Items.Add("62")
        cboval1.Items.Add("63")
        cboval1.Items.Add("64")
        cboval1.Items.Add("65")
        cboval1.Items.Add("66")
        cboval1.Items.Add("67")
        cboval1.Items.Add("68")
        cboval1.Items.Add("69")
        cboval1.Items.Add("70")
        cboval1.Items.Add("71")
        cboval1.Items.Add("72")
        cboval1.Items.Add("73")
        cboval1.Items.Add("74")
        cboval1.Items.Add("75")
        cboval1.Items.Add("76")
        cboval1.Items.Add("77")
        cboval1.Items.Add("78")
        cboval1.Items.Add("79")
        cboval1.Items.Add("80")
        cboval1.Items.Add("81")
        cboval1.Items.Add("82")
        cboval1.Items.Add("83")
        cboval1.Items.Add("84")
        cboval1.Items.Add("85")
        cboval1.Items.Add("86")
        cboval1.Items.Add("87")
        cboval1.Items.Add("88")
        cboval1.Items.Add("89")
        cboval1.Items.Add("90")
        cboval1.Items.Add("91")
        cboval1.Items.Add("92")
        cboval1.Items.Add("93")
        cboval1.Items.Add("94")
        cboval1.Items.Add("95")
        cboval1.Items.Add("96")
        cboval1.Items.Add("97")
        cboval1.Items.Add("98")
        cboval1.Items.Add("99")
        cboval1.Items.Add("100")
        cboval2.Items.Add("300")
        cboval2.Items.Add("500")
        cboval2.Items.Add("1000")


    End Sub

#End Region

#Region "Menu Handler "

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim ival0, cbval0, cbval1, cbval2, valOP0, valOP1, valOP2 As Double
        ' Calc needs a number typed into txtValues0 and a sheave diameter picked first.
        If Not IsNumeric(txtValues0.Text) Or cboval1.SelectedIndex < 0 Then
            MsgBox("Please enter a number and pick a sheave diameter", MsgBoxStyle.Information, "EngCalc- Example Tech")
            Exit Sub
        End If
        ival0 = CDbl(txtValues0.Text)
        ' cboval0 is not checked by the guard above; with nothing picked, SelectedIndex is -1, no
        ' branch matches and cbval0 stays 0, so valOP0 equals the typed number.
        Vwire = cboval0.SelectedIndex
        If Vwire = 0 Then
            cbval0 = 50
        ElseIf Vwire = 1 Then
            cbval0 = 75
        ElseIf Vwire = 2 Then
            cbval0 = 100
        ElseIf Vwire = 3 Then
            cbval0 = 125
        ElseIf Vwire = 4 Then
            cbval0 = 150
        ElseIf Vwire = 5 Then
            cbval0 = 175
        ElseIf Vwire = 6 Then
            cbval0 = 200
        ElseIf Vwire = 7 Then
            cbval0 = 225
        ElseIf Vwire = 8 Then
            cbval0 = 250
        ElseIf Vwire = 9 Then
            cbval0 = 275
        ElseIf Vwire = 10 Then
            cbval0 = 300
        End If

        ' This relies on cboval1 holding "1" to "100" in order, so index 0 means 1 in.
        cbval1 = (cboval1.SelectedIndex + 1)
        ' Likewise, if cboval2 has no selection, cbval2 stays 0 and valOP2 comes out as 0.
        Vwire = cboval2.SelectedIndex
        If Vwire = 0 Then
            cbval2 = 300
        ElseIf Vwire = 1 Then
            cbval2 = 500
        ElseIf Vwire = 2 Then
            cbval2 = 1000
        End If

        ' Worked example: typed 1000, cboval0 index 2 gives 100, so valOP0 = 1100; cboval1 index
        ' 11 gives 12, and 12/24 = 0.5, so valOP1 = 1100 / 0.5 = 2200; cboval2 index 1 gives 500,
        ' so valOP2 = 500 * 0.5 = 250. cbval1 is at least 1, so the division never divides by
        ' zero.
        valOP0 = ival0 + cbval0
        valOP1 = valOP0 / (cbval1 / 24)
        valOP2 = cbval2 * (cbval1 / 24)
        ' Assigning a Double to Text converts it to its full string form, which can carry many
        ' decimal places, e.g. 1100 / (7/24).
        txtValOP0.Text = valOP0
        txtValOP1.Text = valOP1
        txtValOP2.Text = valOP2

        ' The hint appears only when calculating from the first tab; the switch to tab 1 below
        ' happens either way.
        If (TabControl1.SelectedIndex = 0) Then
            MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", 0, "EngCalc- Example Tech")
        End If

        TabControl1.SelectedIndex = 1


    End Sub
    ''' <summary>
    ''' Copies the caption beside this output and its whole value into lblTitle, e.g. caption
    ''' followed by " = 2200". An empty box leaves the title unchanged. The next two handlers do the
    ''' same for the other outputs.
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
    ''' Gate for the on-screen keypad: it starts at 0, so keypad and backspace clicks do nothing
    ''' until txtValues0 gets focus, is clicked or receives a key. Nothing shown here sets it back
    ''' to 0.
    ''' </summary>
    Dim bytCntrIndex1 As Byte
    Private Function NumDisplay(ByVal strNV As String)
        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues0.Text = txtValues0.Text & strNV
            End If
        Next I


    End Function

    ''' <summary>
    ''' Uses the same one-pass gate as NumDisplay, so backspace is also ignored until the entry box
    ''' has been used.
    ''' </summary>
    Private Sub ibacksp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibacksp.Click
        Dim I As Integer
        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues0.Text = MidValBS(txtValues0.Text)
            End If
        Next I


    End Sub
    Private Sub txtValues0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues0.GotFocus
        bytCntrIndex1 = 1
    End Sub

    ''' <summary>
    ''' Drops the last character, e.g. "12.5" becomes "12.". If the text is empty or only spaces,
    ''' the If is skipped and the function returns its default value, Nothing, which is then
    ''' assigned back to the text box.
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String
        If Len(Trim(strTxtVal)) > 0 Then

            MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
        End If
    End Function

    Dim Iput1 As Double
    ''' <summary>
    ''' Holds the character code of the last key seen by txtValues0_KeyPress; that handler sets it
    ''' to 0 to mark a rejected key, and the Click handler reads it.
    ''' </summary>
    Dim KeyAscii As Double
    Dim piMenuLeft As Double
    Dim piMenuTop As Double
    ''' <summary>
    ''' Clicking the entry box opens the keypad gate. It then applies the same filter as KeyPress to
    ''' whatever key code was stored last.
    ''' </summary>
    Private Sub txtValues0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues0.Click
        flgip = 1
        bytCntrIndex1 = 1
        Dim valFilter1 As String
        valFilter1 = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(valFilter1, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Codes 26 and below, such as backspace (8), always pass. Higher codes must appear in the
    ''' filter string, so "a" (97) is zeroed and marked handled, which keeps it out of the box.
    ''' Several points or minus signs can still be typed; IsNumeric in MenuItem1_Click rejects such
    ''' text.
    ''' </summary>
    Private Sub txtValues0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues0.KeyPress
        bytCntrIndex1 = 1
        Dim valFilter2 As String
        valFilter2 = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(valFilter2, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True

    End Sub
    ''' <summary>
    ''' Resets the entry and all three outputs. The drop-down selections and the keypad gate are
    ''' kept.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtValues0.Text = ""
        txtValOP0.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
    End Sub
    Private Sub TabPage1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.EnabledChanged

    End Sub

    Private Sub cmdNumPad1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Dim childFormOpen As String = 0

    ''' <summary>
    ''' One help form is created along with this form, so each Show in MenuItem4_Click shows that
    ''' same instance again.
    ''' </summary>
    Dim hp As New frmHelp
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        hp.Show()
    End Sub
#End Region

#Region "Form level Handlers "


    Private Sub frm4CableTension2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
    Dim flgip As Integer

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


#End Region

End Class
