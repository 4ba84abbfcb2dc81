' A Windows Forms calculator page with four numeric text fields, an on-screen keypad of picture
' buttons and a menu that fills in whichever fields are left blank. The constructor builds the
' keypad. Each digit, decimal or backspace press edits the field whose number is held in
' bytCntrIndex1, which focus, key presses, clicks and text changes keep updated. Choosing the
' solve menu item lets the shared value GlVal pick one of six solver routines; each counts how
' many fields parse as numbers, copies them into the Iput fields, computes the missing values and
' writes them back. Option Strict Off lets these routines pass values between strings and Doubles
' by implicit conversion.
Option Strict Off
Option Explicit On

Public Class CalcForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Builds the on-screen keypad: twelve picture buttons in one row at y = 250, each 17 by 20
        ' pixels and spaced 18 apart, except the 41-pixel backspace key. Digit d takes images 2d
        ' and 2d+1 from IList1 for its normal and pressed looks, so IList1 must hold at least 22
        ' images and IList2 at least 2, and both are read only after InitializeComponent has run.
        ibut0 = New PictureButton
        ' Setting Parent adds the button to this form's Controls, so it is drawn and receives
        ' clicks.
        ibut0.Parent = Me
        ibut0.Bounds = New Rectangle(162, 250, 17, 20)
        ibut0.ForeColor = Color.Black
        ibut0.BackgroundImage = IList1.Images.Item(0)
        ibut0.PressedImage = IList1.Images.Item(1)

        ibut1 = New PictureButton
        ibut1.Parent = Me
        ' Digit 1 sits at the left edge and digits run left to right 1 through 9, then 0 at x =
        ' 162, so the order on screen differs from the order of creation.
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

        ' The decimal key follows 0 at x = 180 and uses images 20 and 21.
        ibutdec = New PictureButton
        ibutdec.Parent = Me
        ibutdec.Bounds = New Rectangle(180, 250, 17, 20)
        ibutdec.ForeColor = Color.Black
        ibutdec.BackgroundImage = IList1.Images.Item(20)
        ibutdec.PressedImage = IList1.Images.Item(21)

        ' Backspace is wider and draws its two images from a second list, IList2.
        ibacksp = New PictureButton
        ibacksp.Parent = Me
        ibacksp.Bounds = New Rectangle(198, 250, 41, 20)
        ibacksp.ForeColor = Color.Black
        ibacksp.BackgroundImage = IList2.Images.Item(0)
        ibacksp.PressedImage = IList2.Images.Item(1)


    End Sub

    Dim piLastX As String
    Dim piLastY As String
    ''' <summary>
    ''' Number (1 to 4) of the text field that keypad and backspace presses edit. It stays 0 until a
    ''' field gets focus, is clicked, is typed in or has its text changed, and while it is 0 those
    ''' presses change nothing.
    ''' </summary>
    Dim bytCntrIndex1 As Byte
    ''' <summary>
    ''' Iput1 to Iput4 hold the Double values of fields 1 to 4 during a solve. They keep old values
    ''' between solves, but each formula reads only fields that were just loaded.
    ''' </summary>
    Dim Iput1 As Double
    ''' <summary>
    ''' Code of the last key typed in fields 1, 3 or 4, shared with the click and text-changed
    ''' handlers; it is set to 0 when the character is rejected.
    ''' </summary>
    Dim KeyAscii As Double

    Dim piMenuLeft As Double
    Dim piMenuTop As Double

    Dim Iput2 As Double

    Dim z As Double

    Dim Iput3 As Double
    Dim Iput4 As Double

    ''' <summary>
    ''' Number of the field last clicked (field 1) or whose text last changed (fields 2 to 4); this
    ''' class only writes it.
    ''' </summary>
    Dim flgip As Integer

    Dim flag As Integer

    ''' <summary>
    ''' A String given Integer values: Option Strict Off converts 0 to "0" here and 1 to "1" later.
    ''' </summary>
    Private childFormOpen As String = 0

    ''' <summary>
    ''' One help form, created along with this form and shown from MenuItem2_Click.
    ''' </summary>
    Dim hp As New frmHelp


    Private Sub ibut1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut1.Click
        NumDisplay("1")
    End Sub
    Private Sub ibut2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut2.Click
        NumDisplay("2")
    End Sub
    Private Sub ibut3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut3.Click
        NumDisplay("3")
    End Sub
    Private Sub ibut4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut4.Click
        NumDisplay("4")
    End Sub
    Private Sub ibut5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut5.Click
        NumDisplay("5")
    End Sub
    Private Sub ibut6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut6.Click
        NumDisplay("6")
    End Sub
    Private Sub ibut7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut7.Click
        NumDisplay("7")
    End Sub
    Private Sub ibut8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut8.Click
        NumDisplay("8")
    End Sub
    Private Sub ibut9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut9.Click
        NumDisplay("9")
    End Sub

    Private Sub ibut0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibut0.Click
        NumDisplay("0")
    End Sub
    Private Sub ibutdec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibutdec.Click
        NumDisplay(".")
    End Sub
    Private Function NumDisplay(ByVal strNV As String)
        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues1.Text = txtValues1.Text & strNV

            End If
            If I = 2 Then
                txtValues2.Text = txtValues2.Text & strNV

            End If
            If I = 3 Then
                txtValues3.Text = txtValues3.Text & strNV

            End If
            If I = 4 Then
                txtValues4.Text = txtValues4.Text & strNV

            End If


        Next


    End Function

    ''' <summary>
    ''' Removes the last character of the current field through MidValBS, using the same single-pass
    ''' loop as NumDisplay; index 0 edits nothing.
    ''' </summary>
    Private Sub ibacksp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ibacksp.Click

        For I As Integer = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues1.Text = MidValBS(txtValues1.Text)
            End If
            If I = 2 Then
                txtValues2.Text = MidValBS(txtValues2.Text)

            End If
            If I = 3 Then
                txtValues3.Text = MidValBS(txtValues3.Text)

            End If
            If I = 4 Then
                txtValues4.Text = MidValBS(txtValues4.Text)

            End If

        Next

    End Sub


    ''' <summary>
    ''' Focus decides which field keypad presses go to, so the user must tap a field before using
    ''' the keypad.
    ''' </summary>
    Private Sub txtValues1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues1.GotFocus
        bytCntrIndex1 = 1
    End Sub


    Private Sub txtValues2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues2.GotFocus
        bytCntrIndex1 = 2
    End Sub

    Private Sub txtValues3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues3.GotFocus
        bytCntrIndex1 = 3
    End Sub

    Private Sub txtValues4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues4.GotFocus
        bytCntrIndex1 = 4
    End Sub

    ''' <summary>
    ''' Drops the last character: for "12.5", Mid(s, 1, 3) gives "12.". If the text is empty or only
    ''' spaces, the function returns Nothing, and assigning that to a TextBox's Text leaves it
    ''' empty, so "  " is cleared rather than shortened.
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String
        If Len(Trim(strTxtVal)) > 0 Then
            MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
        End If
    End Function

    ''' <summary>
    ''' Marks field 1 as current for keypad input and records it in flgip. The filter below runs
    ''' again on KeyAscii from the last key press, but it only zeroes that shared value; it does not
    ''' alter the click or the text.
    ''' </summary>
    Private Sub txtValues1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues1.Click
        Dim varVal As String
        flgip = 1
        bytCntrIndex1 = 1
        varVal = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(varVal, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' Filters typed characters. A code above 26 must be a digit, "." or "-", or else the key is
    ''' swallowed by setting e.Handled. Control codes such as backspace (8) pass through. Example:
    ''' "a" has code 97, InStr finds it nowhere in varVal, KeyAscii becomes 0, and the keystroke is
    ''' dropped.
    ''' </summary>
    Private Sub txtValues1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues1.KeyPress
        Dim varVal As String
        bytCntrIndex1 = 1
        varVal = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(varVal, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Runs on every change to field 2, including text written by a solver or cleared by MenuItem4,
    ''' so after such writes keypad presses go to field 2. The filter only adjusts KeyAscii and
    ''' cannot reject the change.
    ''' </summary>
    Private Sub txtValues2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues2.TextChanged
        Dim varVal As String
        flgip = 2
        bytCntrIndex1 = 2
        varVal = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(varVal, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' As with field 2, any change to field 3, including a solver's result, makes field 3 the
    ''' keypad target.
    ''' </summary>
    Private Sub txtValues3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues3.TextChanged
        Dim varVal As String
        flgip = 3
        bytCntrIndex1 = 3
        varVal = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(varVal, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as field 1, applied to field 3.
    ''' </summary>
    Private Sub txtValues3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues3.KeyPress
        Dim varVal As String
        bytCntrIndex1 = 3
        varVal = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(varVal, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Field 4 behaves likewise. When a solver writes several fields, the last one written among 2
    ''' to 4 becomes the target: funcSolve1 with fields 1 and 2 given writes field 4 and then field
    ''' 3, leaving bytCntrIndex1 at 3.
    ''' </summary>
    Private Sub txtValues4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues4.TextChanged
        Dim varVal As String
        flgip = 4
        bytCntrIndex1 = 4
        varVal = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(varVal, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same key filter for field 4; it also makes field 4 the keypad target.
    ''' </summary>
    Private Sub txtValues4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues4.KeyPress
        Dim varVal As String

        bytCntrIndex1 = 4
        varVal = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(varVal, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True
    End Sub


    '''''''''''''''''Solve for I1:'''''''''''''''
    Private Sub funcSolve1()

        ' Handles the case of two known fields out of four. The guards below reject every count
        ' other than two numeric fields: all four, none, each single field and each of the four
        ' triples. A field counts only if IsNumeric accepts it, so text such as "-" or "1.2.3" is
        ' treated as blank.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            MsgBox("You need only two inputs, please press clear and enter only two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If


        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If
        If IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If
        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If


        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If


        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then

            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")

            Exit Sub
        End If

        If IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then

            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")

            Exit Sub
        End If

        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then

            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If


        ' Loads the non-blank fields into Iput1 to Iput4 by implicit String-to-Double conversion.
        ' A field that is non-blank but not numeric, such as "-", passed the guards as blank and
        ' makes this conversion throw InvalidCastException.
        If Trim(txtValues1.Text) <> "" Then
            Iput1 = Trim(txtValues1.Text)
        End If

        If Trim(txtValues2.Text) <> "" Then
            Iput2 = Trim(txtValues2.Text)
        End If

        If Trim(txtValues3.Text) <> "" Then
            Iput3 = Trim(txtValues3.Text)
        End If

        If Trim(txtValues4.Text) <> "" Then
            Iput4 = Trim(txtValues4.Text)
        End If


        ' Each pair of given fields picks one branch, and the six branches cover all six pairs.
        ' The formulas keep field4 = field1 * field2 and field3 = field1 / field2: with 10 and 2
        ' in fields 1 and 2, field 4 gets 20 and field 3 gets 5. Dividing by a zero input gives
        ' Infinity or NaN rather than an exception.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) Then
            Iput4 = Iput1 * Iput2
            Iput3 = Iput1 / Iput2
            txtValues4.Text = Iput4
            txtValues3.Text = Iput3

        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues3.Text) Then
            Iput2 = Iput1 / Iput3
            Iput4 = (Iput1 ^ 2) / Iput3
            txtValues2.Text = Iput2
            txtValues4.Text = Iput4
        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues4.Text) Then
            Iput2 = Iput4 / Iput1
            Iput3 = (Iput1 ^ 2) / Iput4
            txtValues2.Text = Iput2
            txtValues3.Text = Iput3
        ElseIf IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            Iput1 = Iput2 * Iput3
            Iput4 = (Iput2 ^ 2) * Iput3
            txtValues1.Text = Iput1
            txtValues4.Text = Iput4
        ElseIf IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            Iput1 = Math.Sqrt(Iput4 * Iput3)
            Iput2 = Math.Sqrt(Iput4 / Iput3)
            txtValues1.Text = Iput1
            txtValues2.Text = Iput2
        ElseIf IsNumeric(txtValues2.Text) And IsNumeric(txtValues4.Text) Then
            Iput1 = Iput4 / Iput2
            Iput2 = Iput4 / (Iput2 ^ 2)
            txtValues1.Text = Iput1
            txtValues3.Text = Iput2
        End If
    End Sub

    '''''''''''''Func solve 2nd ckt'''''''''

    Private Sub funcSolve2()

        ' Needs three of the four fields. The guards reject four, none and one numeric field. With
        ' exactly two, none of the branches below matches and the fields are left as they are.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            MsgBox("You need only three inputs, please press clear and enter only two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")

            Exit Sub
        End If


        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")

            Exit Sub
        End If


        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")

            Exit Sub
        End If

        ' Values load as in funcSolve1. Blank fields keep the Iput value from the previous solve,
        ' which the chosen branch does not read.
        If Trim(txtValues1.Text) <> "" Then
            Iput1 = Trim(txtValues1.Text)
        End If

        If Trim(txtValues2.Text) <> "" Then
            Iput2 = Trim(txtValues2.Text)
        End If

        If Trim(txtValues3.Text) <> "" Then
            Iput3 = Trim(txtValues3.Text)
        End If

        If Trim(txtValues4.Text) <> "" Then
            Iput4 = Trim(txtValues4.Text)
        End If

        ' The four branches cover the four triples and keep field4 = field1 * field3 / (field2 +
        ' field3). Example: fields 1, 2 and 3 = 12, 4 and 2 give field 4 = 24 / 6 = 4. A zero
        ' denominator gives Infinity or NaN.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            Iput4 = Iput1 * Iput3 / (Iput2 + Iput3)
            txtValues4.Text = Iput4
        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            Iput2 = Iput1 * Iput3 / Iput4 - Iput3
            txtValues2.Text = Iput2
        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues4.Text) Then
            Iput3 = (Iput4 * Iput2) / (Iput1 - Iput4)
            txtValues3.Text = Iput3
        ElseIf IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            Iput1 = Iput4 * (Iput2 + Iput3) / Iput3
            txtValues1.Text = Iput1

        End If

    End Sub

    '''''''''''''''''''''' func solve 3rd ckt'''''''''

    Private Sub funcSolve3()

        ' Uses only fields 1 to 3 and ignores field 4. The guards let through exactly two numeric
        ' fields, and the three branches cover the three pairs.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            MsgBox("You need only two inputs, please press clear and enter only two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If


        If IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then

            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        ' Field 4 is not loaded here, so its text plays no part in this solve.
        If Trim(txtValues1.Text) <> "" Then
            Iput1 = Trim(txtValues1.Text)
        End If

        If Trim(txtValues2.Text) <> "" Then
            Iput2 = Trim(txtValues2.Text)
        End If

        If Trim(txtValues3.Text) <> "" Then
            Iput3 = Trim(txtValues3.Text)
        End If


        ' Keeps field3 = field1 * field2 / 1000: 230 and 10 give 2.3.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) Then
            Iput3 = Iput2 * Iput1 / 1000
            txtValues3.Text = Iput3

        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues3.Text) Then
            Iput2 = Iput3 * 1000 / Iput1
            txtValues2.Text = Iput2

        ElseIf IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            Iput1 = Iput3 * 1000 / Iput2
            txtValues1.Text = Iput1




        End If

    End Sub

    '''''''''ckt4''''''''

    Private Sub funcSolve4()
        ' Same three-field check as funcSolve3: exactly two of fields 1 to 3 must be numeric.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            MsgBox("You need only two inputs, please press clear and enter only two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If


        If IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If

        If Not IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If

        If Trim(txtValues1.Text) <> "" Then
            Iput1 = Trim(txtValues1.Text)
        End If

        If Trim(txtValues2.Text) <> "" Then
            Iput2 = Trim(txtValues2.Text)
        End If

        If Trim(txtValues3.Text) <> "" Then
            Iput3 = Trim(txtValues3.Text)
        End If


        ' Like funcSolve3 with an extra factor of 1.732: 400 and 10 give 400 * 10 * 1.732 / 1000 =
        ' 6.928.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) Then
            Iput3 = Iput2 * Iput1 * 1.732 / 1000
            txtValues3.Text = Iput3

        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues3.Text) Then
            Iput2 = Iput3 * 1000 / (Iput1 * 1.732)
            txtValues2.Text = Iput2

        ElseIf IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            Iput1 = Iput3 * 1000 / (Iput2 * 1.732)
            txtValues1.Text = Iput1

        End If

    End Sub


    ''''solvefor5th ckt''''''''''

    Private Sub funcSolve5()

        ' Three-of-four solve with the same guards as funcSolve2, so two numeric fields fall
        ' through every branch and nothing changes.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            MsgBox("You need only three inputs, please press clear and enter only two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")

            Exit Sub
        End If


        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs" _
             )
            Exit Sub
        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")

            Exit Sub
        End If

        If Trim(txtValues1.Text) <> "" Then
            Iput1 = Trim(txtValues1.Text)
        End If

        If Trim(txtValues2.Text) <> "" Then
            Iput2 = Trim(txtValues2.Text)
        End If

        If Trim(txtValues3.Text) <> "" Then
            Iput3 = Trim(txtValues3.Text)
        End If

        If Trim(txtValues4.Text) <> "" Then
            Iput4 = Trim(txtValues4.Text)
        End If

        ' Keeps field4 = (field1 - field2) / field3: 12, 2 and 5 give 2.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            Iput4 = (Iput1 - Iput2) / Iput3
            txtValues4.Text = Iput4
        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            Iput2 = Iput1 - Iput3 * Iput4
            txtValues2.Text = Iput2
        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues4.Text) Then
            Iput3 = (Iput1 - Iput2) / Iput4
            txtValues3.Text = Iput3
        ElseIf IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            Iput1 = Iput3 * Iput4 + Iput2
            txtValues1.Text = Iput1
        End If

    End Sub


    ''''solveforcktnum6''''
    Private Sub funcSolve6()

        ' This local z hides the class field z, so this routine never touches the field.
        Dim z As Double
        Dim pV1 As Double
        Dim pV2 As Double
        Dim pV3 As Double
        Dim ua As String

        ' Three-of-four solve with the same guards as funcSolve2; with two numeric fields, no
        ' branch runs.
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            MsgBox("You need only three inputs, please press clear and enter only two inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then

            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub

        End If

        If Not IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If


        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And Not IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If

        If Not IsNumeric(txtValues1.Text) And Not IsNumeric(txtValues2.Text) And Not IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            MsgBox("You need atleast three inputs", MsgBoxStyle.Information, "EngCalc- Northwind Labs")
            Exit Sub
        End If

        If Trim(txtValues1.Text) <> "" Then
            Iput1 = Trim(txtValues1.Text)
        End If

        If Trim(txtValues2.Text) <> "" Then
            Iput2 = Trim(txtValues2.Text)
        End If

        If Trim(txtValues3.Text) <> "" Then
            Iput3 = Trim(txtValues3.Text)
        End If

        If Trim(txtValues4.Text) <> "" Then
            Iput4 = Trim(txtValues4.Text)
        End If


        ' Field 4 = 10^(f2/20) / (2π * f1 * f3 * Sqrt(1 - 10^(f2/10))). The root is real only
        ' while field 2 is below 0: at 0 the divisor is 0 and Infinity results, and above 0 Sqrt
        ' gives NaN. Example: field 2 = -3.01 makes the numerator about 0.7071 and the root
        ' Sqrt(0.5) about 0.7071, so field 4 = 1 / (2π * f1 * f3).
        If IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) Then
            z = Math.Pow(10, Iput2 / 20) / (2 * Math.PI * Iput3 * Iput1 * Math.Sqrt(1 - Math.Pow(10, Iput2 / 10)))
            txtValues4.Text = z

        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            Dim b As String
            Dim a As Double
            b = ((Iput3 ^ 2) + ((1 / (2 * Math.PI * Iput1 * Iput4)) ^ 2))
            a = Math.Sqrt(CDbl(b))
            pV2 = 20 * (Math.Log((Iput3 / a)) / 2.302)
            txtValues2.Text = pV2
        ElseIf IsNumeric(txtValues1.Text) And IsNumeric(txtValues2.Text) And IsNumeric(txtValues4.Text) Then
            pV3 = Math.Pow(10, Iput2 / 20) / (2 * Math.PI * Iput1 * Iput4 * Math.Sqrt(1 - Math.Pow(10, Iput2 / 10)))
            txtValues3.Text = pV3
        ElseIf IsNumeric(txtValues2.Text) And IsNumeric(txtValues3.Text) And IsNumeric(txtValues4.Text) Then
            pV1 = Math.Pow(10, Iput2 / 20) / (2 * Math.PI * Iput3 * Iput4 * Math.Sqrt(1 - Math.Pow(10, Iput2 / 10)))
            txtValues1.Text = pV1
        End If

    End Sub

    ''' <summary>
    ''' Clears all four fields. For fields 2 to 4 that held text, the TextChanged handlers fire and
    ''' move the keypad target, ending on the last of them that was not already empty.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        txtValues1.Text = ""
        txtValues2.Text = ""
        txtValues3.Text = ""
        txtValues4.Text = ""
    End Sub

    ''' <summary>
    ''' Runs the solver that matches the shared value GlVal, which this class reads but never sets;
    ''' any value other than the six listed does nothing.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        If GlVal = 433 Then
            funcSolve1()

        ElseIf GlVal = 434 Then
            funcSolve2()

        ElseIf GlVal = 435 Then
            funcSolve3()

        ElseIf GlVal = 436 Then
            funcSolve4()
        ElseIf GlVal = 437 Then
            funcSolve5()

        ElseIf GlVal = 454 Then
            funcSolve6()


        End If


    End Sub

    ''' <summary>
    ''' Handles Load but does nothing; the keypad is built in the constructor instead.
    ''' </summary>
    Private Sub CalcForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdNumPadC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Records the help form as open in childFormOpen and shows the single frmHelp instance without
    ''' blocking, so the calculator stays usable.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        hp.Show()
    End Sub

    ''' <summary>
    ''' Leaves e.Cancel untouched, so closing proceeds.
    ''' </summary>
    Private Sub CalcForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
