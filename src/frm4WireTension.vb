' Computes wire weight and pulling figures from a material, a wire size, a friction coefficient, a
' weight multiplier, a conductor count, an add or subtract choice and a typed length. The Load
' handler fills the combo boxes, and their item positions are the keys that MenuItem1_Click's
' If/ElseIf chains turn into numeric constants, so each list's order and its chain must stay
' aligned. The constructor adds an on-screen keypad of picture buttons. The keypad writes into
' txtValues0 only after that box has set the shared index bytCntrIndex1 to 1 through focus, a
' click or a key press. MenuItem1_Click checks the length, writes four results plus the size
' constant to the output boxes and moves to the second tab, where tapping an output copies its
' caption and full value into lblTitle; MenuItem3_Click clears the input and the outputs.
Partial Public Class frm4WireTension

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ibut0 = New PictureButton
        ' Each keypad button is added to the form's own Controls through Parent. This block must
        ' follow InitializeComponent, because IList1 and IList2 are only populated there.
        ibut0.Parent = Me
        ' The keys sit in one row at y = 250, each 17 by 20 pixels and 18 pixels apart. Digits 1
        ' to 9 run from x = 0 to x = 144, then come 0 at 162, the decimal point at 180 and
        ' backspace at 198.
        ibut0.Bounds = New Rectangle(162, 250, 17, 20)
        ibut0.ForeColor = Color.Black
        ' Each button takes a consecutive pair of images, with the normal image at 2n and the
        ' pressed image at 2n+1. Key 0 takes images 0 and 1 even though it sits to the right of
        ' key 9, so the image list is ordered by digit value and not by screen position.
        ibut0.BackgroundImage = IList1.Images.Item(0)
        ibut0.PressedImage = IList1.Images.Item(1)

        ibut1 = New PictureButton
        ibut1.Parent = Me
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
        ' Backspace is 41 pixels wide, so it spans roughly two key slots and ends at x = 239.
        ibacksp.Bounds = New Rectangle(198, 250, 41, 20)
        ibacksp.ForeColor = Color.Black
        ' Backspace draws its images from the separate IList2, using positions 0 and 1 of that
        ' list.
        ibacksp.BackgroundImage = IList2.Images.Item(0)
        ibacksp.PressedImage = IList2.Images.Item(1)

    End Sub

    ''' <summary>
    ''' These fields are declared WithEvents so that the ibut*_Click handlers below can bind to them
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents ibut0 As PictureButton
    Friend WithEvents ibut1 As PictureButton
    Friend WithEvents ibut2 As PictureButton
    Friend WithEvents ibut3 As PictureButton
    Friend WithEvents ibut4 As PictureButton
    Friend WithEvents ibut5 As PictureButton
    Friend WithEvents ibut6 As PictureButton
    Friend WithEvents ibut7 As PictureButton
    Friend WithEvents ibut8 As PictureButton
    Friend WithEvents ibut9 As PictureButton
    Friend WithEvents ibutdec As PictureButton   'point between digits
    Friend WithEvents ibacksp As PictureButton   'bksp

    ''' <summary>
    ''' Holds a combo SelectedIndex as text, for example "3" or "-1". The comparisons in
    ''' MenuItem1_Click convert it back to a number before they test it.
    ''' </summary>
    Private Vwire As String

    ''' <summary>
    ''' Selects which input box the keypad targets. Only the value 1 has any effect, and it means
    ''' txtValues0. The field starts at 0, so keypad presses do nothing until txtValues0 has
    ''' received focus, a click or a key.
    ''' </summary>
    Private bytCntrIndex1 As Byte
    Dim Iput1 As Double 'input value
    ''' <summary>
    ''' Holds the character code of the most recent key pressed in txtValues0, or 0 after that key
    ''' was rejected.
    ''' </summary>
    Private KeyAscii As Double
    Dim piMenuLeft As Double
    Dim piMenuTop As Double
    Private flgip As Integer
    Dim childFormOpen As String = 0

    Dim hp As New frmHelp
    ''' <summary>
    ''' Fills every input list at form load. Each item's position becomes the index that
    ''' MenuItem1_Click maps to a constant, so inserting or reordering an item shifts every value
    ''' after it.
    ''' </summary>
    Private Sub frm4WireTension_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '*********** These part is for setting up basic values ***************
        '************************ MATERIAL ************************
        cboval0.Items.Add("COPPER")
        cboval0.Items.Add("ALUMINUM")

        '************************ Size ************************
        cboval1.Items.Add("18 AWG")
        ' The 30 sizes occupy indices 0 to 29, which match the Kval1 chain case for case. For
        ' example, index 3 ("12 AWG") maps to 6530, and index 15 ("250 kcmil") maps to 250000.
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
        '************************ coefficient of friction ************************

        rec7 = New InTheHand.AdoceNet.Recordset
        ' Loads the friction list from the first column of tbFrictionCoeff over the shared
        ' connection con. MenuItem1_Click maps these entries by position alone, so the row order
        ' the query returns sets which constant each entry gets.
        rec7.Open("Select * from tbFrictionCoeff", con)
        Do While rec7.EOF = False
            cboval2.Items.Add(rec7.Fields(0).Value)
            rec7.MoveNext()
        Loop
        rec7.Close()

        '************************ weight multiplier ************************
        cboval3.Items.Add("1.0001")
        cboval3.Items.Add("1.00")
        cboval3.Items.Add("1.01")
        cboval3.Items.Add("1.02")
        cboval3.Items.Add("1.03")
        cboval3.Items.Add("1.04")
        cboval3.Items.Add("1.05")
        cboval3.Items.Add("1.06")
        cboval3.Items.Add("1.07")
        cboval3.Items.Add("1.08")
        cboval3.Items.Add("1.09")
        cboval3.Items.Add("1.10")
        cboval3.Items.Add("1.11")
        cboval3.Items.Add("1.12")
        cboval3.Items.Add("1.13")
        cboval3.Items.Add("1.14")
        cboval3.Items.Add("1.15")
        cboval3.Items.Add("1.16")
        cboval3.Items.Add("1.17")
        cboval3.Items.Add("1.18")
        cboval3.Items.Add("1.19")
        cboval3.Items.Add("1.20")
        cboval3.Items.Add("1.21")
        cboval3.Items.Add("1.22")
        cboval3.Items.Add("1.23")
        cboval3.Items.Add("1.24")
        cboval3.Items.Add("1.25")
        cboval3.Items.Add("1.26")
        cboval3.Items.Add("1.27")
        cboval3.Items.Add("1.28")
        cboval3.Items.Add("1.29")
        cboval3.Items.Add("1.30")
        cboval3.Items.Add("1.31")
        cboval3.Items.Add("1.32")
        cboval3.Items.Add("1.33")
        cboval3.Items.Add("1.34")
        cboval3.Items.Add("1.35")
        cboval3.Items.Add("1.36")
        cboval3.Items.Add("1.37")
        cboval3.Items.Add("1.38")
        cboval3.Items.Add("1.39")
        cboval3.Items.Add("1.40")
        cboval3.Items.Add("1.41")
        cboval3.Items.Add("1.42")
        cboval3.Items.Add("1.43")
        cboval3.Items.Add("1.44")
        cboval3.Items.Add("1.45")
        cboval3.Items.Add("1.46")
        cboval3.Items.Add("1.47")
        cboval3.Items.Add("1.48")
        cboval3.Items.Add("1.49")
        cboval3.Items.Add("1.50")
        cboval3.Items.Add("1.51")
        cboval3.Items.Add("1.52")
        cboval3.Items.Add("1.53")
        cboval3.Items.Add("1.54")
        cboval3.Items.Add("1.55")
        cboval3.Items.Add("1.56")
        cboval3.Items.Add("1.57")
        cboval3.Items.Add("1.58")
        cboval3.Items.Add("1.59")
        cboval3.Items.Add("1.60")
        cboval3.Items.Add("1.61")
        cboval3.Items.Add("1.62")
        cboval3.Items.Add("1.63")
        cboval3.Items.Add("1.64")
        cboval3.Items.Add("1.65")
        cboval3.Items.Add("1.66")
        cboval3.Items.Add("1.67")
        cboval3.Items.Add("1.68")
        cboval3.Items.Add("1.69")
        cboval3.Items.Add("1.70")
        cboval3.Items.Add("1.71")
        cboval3.Items.Add("1.72")
        cboval3.Items.Add("1.73")
        cboval3.Items.Add("1.74")
        cboval3.Items.Add("1.75")
        cboval3.Items.Add("1.76")
        cboval3.Items.Add("1.77")
        cboval3.Items.Add("1.78")
        cboval3.Items.Add("1.79")
        cboval3.Items.Add("1.80")
        cboval3.Items.Add("1.81")
        cboval3.Items.Add("1.82")
        cboval3.Items.Add("1.83")
        cboval3.Items.Add("1.84")
        cboval3.Items.Add("1.85")
        cboval3.Items.Add("1.86")
        cboval3.Items.Add("1.87")
        cboval3.Items.Add("1.88")
        cboval3.Items.Add("1.89")
        cboval3.Items.Add("1.90")
        cboval3.Items.Add("1.91")
        cboval3.Items.Add("1.92")
        cboval3.Items.Add("1.93")
        cboval3.Items.Add("1.94")
        cboval3.Items.Add("1.95")
        cboval3.Items.Add("1.96")
        cboval3.Items.Add("1.97")
        cboval3.Items.Add("1.98")
        cboval3.Items.Add("1.99")
        cboval3.Items.Add("2.00")
        '************************ number of conductors ************************

        cboval4.Items.Add("1")
        cboval4.Items.Add("2")
        cboval4.Items.Add("3")
        cboval4.Items.Add("4")
        cboval4.Items.Add("5")
        cboval4.Items.Add("6")
        cboval4.Items.Add("7")
        cboval4.Items.Add("8")
        cboval4.Items.Add("9")
        cboval4.Items.Add("10")
        cboval4.Items.Add("11")
        cboval4.Items.Add("12")
        cboval4.Items.Add("13")
        cboval4.Items.Add("14")
        cboval4.Items.Add("15")
        cboval4.Items.Add("16")
        cboval4.Items.Add("17")
        cboval4.Items.Add("18")
        cboval4.Items.Add("19")
        cboval4.Items.Add("20")
        cboval4.Items.Add("21")
        cboval4.Items.Add("22")
        cboval4.Items.Add("23")
        cboval4.Items.Add("24")
        cboval4.Items.Add("25")
        cboval4.Items.Add("26")
        cboval4.Items.Add("27")
        cboval4.Items.Add("28")
        cboval4.Items.Add("29")
        cboval4.Items.Add("30")
        cboval4.Items.Add("31")
        cboval4.Items.Add("32")
        cboval4.Items.Add("33")
        cboval4.Items.Add("34")
        cboval4.Items.Add("35")
        cboval4.Items.Add("36")
        cboval4.Items.Add("37")
        cboval4.Items.Add("38")
        cboval4.Items.Add("39")
        cboval4.Items.Add("40")
        cboval4.Items.Add("41")
        cboval4.Items.Add("42")
        cboval4.Items.Add("43")
        cboval4.Items.Add("44")
        cboval4.Items.Add("45")
        cboval4.Items.Add("46")
        cboval4.Items.Add("47")
        cboval4.Items.Add("48")
        cboval4.Items.Add("49")
        cboval4.Items.Add("50")
        cboval4.Items.Add("51")
        cboval4.Items.Add("52")
        cboval4.Items.Add("53")
        cboval4.Items.Add("54")
        cboval4.Items.Add("55")
        cboval4.Items.Add("56")
        cboval4.Items.Add("57")
        cboval4.Items.Add("58")
        cboval4.Items.Add("59")
        cboval4.Items.Add("60")
        cboval4.Items.Add("61")
        cboval4.Items.Add("62")
        cboval4.Items.Add("63")
        cboval4.Items.Add("64")
        cboval4.Items.Add("65")
        cboval4.Items.Add("66")
        cboval4.Items.Add("67")
        cboval4.Items.Add("68")
        cboval4.Items.Add("69")
        cboval4.Items.Add("70")
        cboval4.Items.Add("71")
        cboval4.Items.Add("72")
        cboval4.Items.Add("73")
        cboval4.Items.Add("74")
        cboval4.Items.Add("75")
        cboval4.Items.Add("76")
        cboval4.Items.Add("77")
        cboval4.Items.Add("78")
        cboval4.Items.Add("79")
        cboval4.Items.Add("80")
        cboval4.Items.Add("81")
        cboval4.Items.Add("82")
        cboval4.Items.Add("83")
        cboval4.Items.Add("84")
        cboval4.Items.Add("85")
        cboval4.Items.Add("86")
        cboval4.Items.Add("87")
        cboval4.Items.Add("88")
        cboval4.Items.Add("89")
        cboval4.Items.Add("90")
        cboval4.Items.Add("91")
        cboval4.Items.Add("92")
        cboval4.Items.Add("93")
        cboval4.Items.Add("94")
        cboval4.Items.Add("95")
        cboval4.Items.Add("96")
        cboval4.Items.Add("97")
        cboval4.Items.Add("98")
        cboval4.Items.Add("99")
        cboval4.Items.Add("100")

        ' Index 0 ("Add") becomes Kval5 = +1 and index 1 ("Subtract") becomes -1, which sets the
        ' sign applied to the weight multiplier.
        cboval5.Items.Add("Add")
        cboval5.Items.Add("Subtract")


    End Sub
    ''' <summary>
    ''' Runs the calculation. First it maps each combo index to a constant; any combo left
    ''' unselected (index -1) leaves its constant at 0. Next it checks the length, and then it
    ''' writes the outputs and switches tabs. Results are plain Doubles, so when an unselected
    ''' material or friction entry leaves a zero divisor, valOp7 comes out as infinity or NaN
    ''' without any exception being raised.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click


        Dim Kval0 As Double 'constant value foer copper or aluminum resistivity
        Dim Kval1 As Double 'constant value for size
        Dim Kval2 As Double ' Coefficient of Friction
        Dim Kval3 As Double 'Weight Multiplier
        Dim Kval4 As Double ' Number of Conductors
        Dim Kval5 As Double 'Adder/Subtractor
        Dim Kval6 As Double 'weight constant for copper or aluminum
        Dim Kval7 As Double 'Length

        Dim valOp0 As Double
        Dim valOp1 As Double
        Dim valOp2 As Double
        Dim valOp3 As Double
        Dim valOp4 As Double
        Dim valOp5 As Double
        Dim valOp6 As Double
        Dim valOp7 As Double



        'store the value of item in  material (Comboox item) ------ constant value for copper or aluminum resistivity.
        Vwire = cboval0.SelectedIndex  'It will store only index of items in combobox

        ' Index 0 is COPPER and index 1 is ALUMINUM, matching the order the Load handler added
        ' them in.
        If Vwire = 0 Then                           '''''''''''' Here for comparing the index value   
            Kval0 = 0.321
        ElseIf Vwire = 1 Then
            Kval0 = 0.1
        End If

        'store the value of item in  material (Comboox item) ------ weight constant for copper or aluminum
        Vwire = cboval0.SelectedIndex  'It will store only index of items in combobox

        ' The same material index is read again to choose the second constant, Kval6, which feeds
        ' only the valOp2 and valOp3 products.
        If Vwire = 0 Then                           '''''''''''' Here for comparing the index value   
            Kval6 = 0.008
        ElseIf Vwire = 1 Then
            Kval6 = 0.006
        End If

        'store the value of item in Size (Comboox item) ------ constant value for size
        Vwire = cboval1.SelectedIndex

        ' Each size maps to its area in circular mils. The AWG sizes use the standard table
        ' values, and each kcmil size is its number times 1000.
        If Vwire = 0 Then
            Kval1 = 1620  '18 awg
        ElseIf Vwire = 1 Then
            Kval1 = 2580  '16 awg
        ElseIf Vwire = 2 Then
            Kval1 = 4110  '14 awg
        ElseIf Vwire = 3 Then
            Kval1 = 6530  '12 awg
        ElseIf Vwire = 4 Then
            Kval1 = 10380  '10 awg
        ElseIf Vwire = 5 Then
            Kval1 = 16510  '8 awg
        ElseIf Vwire = 6 Then
            Kval1 = 26240  '6 awg
        ElseIf Vwire = 7 Then
            Kval1 = 41740  '4 awg
        ElseIf Vwire = 8 Then
            Kval1 = 52620  '3 awg
        ElseIf Vwire = 9 Then
            Kval1 = 66360  '2 awg
        ElseIf Vwire = 10 Then
            Kval1 = 83690  '1 awg
        ElseIf Vwire = 11 Then
            Kval1 = 105600  '1/0 awg
        ElseIf Vwire = 12 Then
            Kval1 = 133100  '2/0 awg
        ElseIf Vwire = 13 Then
            Kval1 = 167800  '3/0 awg
        ElseIf Vwire = 14 Then
            Kval1 = 211600  '4/0 awg
        ElseIf Vwire = 15 Then
            Kval1 = 250000  '250kcmil
        ElseIf Vwire = 16 Then
            Kval1 = 300000  '300kcmil
        ElseIf Vwire = 17 Then
            Kval1 = 350000  '350kcmil
        ElseIf Vwire = 18 Then
            Kval1 = 400000  '400kcmil
        ElseIf Vwire = 19 Then
            Kval1 = 500000  '500kcmil
        ElseIf Vwire = 20 Then
            Kval1 = 600000  '600kcmil
        ElseIf Vwire = 21 Then
            Kval1 = 700000  '700kcmil
        ElseIf Vwire = 22 Then
            Kval1 = 750000  '750kcmil
        ElseIf Vwire = 23 Then
            Kval1 = 800000  '800kcmil
        ElseIf Vwire = 24 Then
            Kval1 = 900000  '900kcmil
        ElseIf Vwire = 25 Then
            Kval1 = 1000000  '1000kcmil
        ElseIf Vwire = 26 Then
            Kval1 = 1250000  '1250kcmil
        ElseIf Vwire = 27 Then
            Kval1 = 1500000  '1500kcmil
        ElseIf Vwire = 28 Then
            Kval1 = 1750000  '1750kcmil
        ElseIf Vwire = 29 Then
            Kval1 = 2000000  '2000kcmil
        End If

        'store the value of item in coefficient of friction (Comboox item)
        Vwire = cboval2.SelectedIndex

        ' Indices 0 to 90 step down by 0.01 from 1 to 0.1. Index 91 gives 0.0001 and index 92
        ' gives 0.5. The friction list is loaded from the database, so these pairings depend on
        ' the table's row order.
        If Vwire = 0 Then
            Kval2 = 1
        ElseIf Vwire = 1 Then
            Kval2 = 0.99
        ElseIf Vwire = 2 Then
            Kval2 = 0.98
        ElseIf Vwire = 3 Then
            Kval2 = 0.97
        ElseIf Vwire = 4 Then
            Kval2 = 0.96
        ElseIf Vwire = 5 Then
            Kval2 = 0.95
        ElseIf Vwire = 6 Then
            Kval2 = 0.94
        ElseIf Vwire = 7 Then
            Kval2 = 0.93
        ElseIf Vwire = 8 Then
            Kval2 = 0.92
        ElseIf Vwire = 9 Then
            Kval2 = 0.91
        ElseIf Vwire = 10 Then
            Kval2 = 0.9
        ElseIf Vwire = 11 Then
            Kval2 = 0.89
        ElseIf Vwire = 12 Then
            Kval2 = 0.88
        ElseIf Vwire = 13 Then
            Kval2 = 0.87
        ElseIf Vwire = 14 Then
            Kval2 = 0.86
        ElseIf Vwire = 15 Then
            Kval2 = 0.85
        ElseIf Vwire = 16 Then
            Kval2 = 0.84
        ElseIf Vwire = 17 Then
            Kval2 = 0.83
        ElseIf Vwire = 18 Then
            Kval2 = 0.82
        ElseIf Vwire = 19 Then
            Kval2 = 0.81
        ElseIf Vwire = 20 Then
            Kval2 = 0.8
        ElseIf Vwire = 21 Then
            Kval2 = 0.79
        ElseIf Vwire = 22 Then
            Kval2 = 0.78
        ElseIf Vwire = 23 Then
            Kval2 = 0.77
        ElseIf Vwire = 24 Then
            Kval2 = 0.76
        ElseIf Vwire = 25 Then
            Kval2 = 0.75
        ElseIf Vwire = 26 Then
            Kval2 = 0.74
        ElseIf Vwire = 27 Then
            Kval2 = 0.73
        ElseIf Vwire = 28 Then
            Kval2 = 0.72
        ElseIf Vwire = 29 Then
            Kval2 = 0.71
        ElseIf Vwire = 30 Then
            Kval2 = 0.7
        ElseIf Vwire = 31 Then
            Kval2 = 0.69
        ElseIf Vwire = 32 Then
            Kval2 = 0.68
        ElseIf Vwire = 33 Then
            Kval2 = 0.67
        ElseIf Vwire = 34 Then
            Kval2 = 0.66
        ElseIf Vwire = 35 Then
            Kval2 = 0.65
        ElseIf Vwire = 36 Then
            Kval2 = 0.64
        ElseIf Vwire = 37 Then
            Kval2 = 0.63
        ElseIf Vwire = 38 Then
            Kval2 = 0.62
        ElseIf Vwire = 39 Then
            Kval2 = 0.61
        ElseIf Vwire = 40 Then
            Kval2 = 0.6
        ElseIf Vwire = 41 Then
            Kval2 = 0.59
        ElseIf Vwire = 42 Then
            Kval2 = 0.58
        ElseIf Vwire = 43 Then
            Kval2 = 0.57
        ElseIf Vwire = 44 Then
            Kval2 = 0.56
        ElseIf Vwire = 45 Then
            Kval2 = 0.55
        ElseIf Vwire = 46 Then
            Kval2 = 0.54
        ElseIf Vwire = 47 Then
            Kval2 = 0.53
        ElseIf Vwire = 48 Then
            Kval2 = 0.52
        ElseIf Vwire = 49 Then
            Kval2 = 0.51
        ElseIf Vwire = 50 Then
            Kval2 = 0.5
        ElseIf Vwire = 51 Then
            Kval2 = 0.49
        ElseIf Vwire = 52 Then
            Kval2 = 0.48
        ElseIf Vwire = 53 Then
            Kval2 = 0.47
        ElseIf Vwire = 54 Then
            Kval2 = 0.46
        ElseIf Vwire = 55 Then
            Kval2 = 0.45
        ElseIf Vwire = 56 Then
            Kval2 = 0.44
        ElseIf Vwire = 57 Then
            Kval2 = 0.43
        ElseIf Vwire = 58 Then
            Kval2 = 0.42
        ElseIf Vwire = 59 Then
            Kval2 = 0.41
        ElseIf Vwire = 60 Then
            Kval2 = 0.4
        ElseIf Vwire = 61 Then
            Kval2 = 0.39
        ElseIf Vwire = 62 Then
            Kval2 = 0.38
        ElseIf Vwire = 63 Then
            Kval2 = 0.37
        ElseIf Vwire = 64 Then
            Kval2 = 0.36
        ElseIf Vwire = 65 Then
            Kval2 = 0.35
        ElseIf Vwire = 66 Then
            Kval2 = 0.34
        ElseIf Vwire = 67 Then
            Kval2 = 0.33
        ElseIf Vwire = 68 Then
            Kval2 = 0.32
        ElseIf Vwire = 69 Then
            Kval2 = 0.31
        ElseIf Vwire = 70 Then
            Kval2 = 0.3
        ElseIf Vwire = 71 Then
            Kval2 = 0.29
        ElseIf Vwire = 72 Then
            Kval2 = 0.28
        ElseIf Vwire = 73 Then
            Kval2 = 0.27
        ElseIf Vwire = 74 Then
            Kval2 = 0.26
        ElseIf Vwire = 75 Then
            Kval2 = 0.25
        ElseIf Vwire = 76 Then
            Kval2 = 0.24
        ElseIf Vwire = 77 Then
            Kval2 = 0.23
        ElseIf Vwire = 78 Then
            Kval2 = 0.22
        ElseIf Vwire = 79 Then
            Kval2 = 0.21
        ElseIf Vwire = 80 Then
            Kval2 = 0.2
        ElseIf Vwire = 81 Then
            Kval2 = 0.19
        ElseIf Vwire = 82 Then
            Kval2 = 0.18
        ElseIf Vwire = 83 Then
            Kval2 = 0.17
        ElseIf Vwire = 84 Then
            Kval2 = 0.16
        ElseIf Vwire = 85 Then
            Kval2 = 0.15
        ElseIf Vwire = 86 Then
            Kval2 = 0.14
        ElseIf Vwire = 87 Then
            Kval2 = 0.13
        ElseIf Vwire = 88 Then
            Kval2 = 0.12
        ElseIf Vwire = 89 Then
            Kval2 = 0.11
        ElseIf Vwire = 90 Then
            Kval2 = 0.1
        ElseIf Vwire = 91 Then
            ' A near-zero value rather than 0 keeps Kval2 from zeroing the divisor in valOp7.
            Kval2 = 0.0001
        ElseIf Vwire = 92 Then
            Kval2 = 0.5
        End If

        'store the value of item in weight multiplier (Comboox item) 
        Vwire = cboval3.SelectedIndex

        ' This chain turns the multiplier shown on screen into its excess over 1, for example
        ' "1.05" at index 6 into 0.05. The formula later adds that excess back as (1 + Kval3 ×
        ' Kval5).
        If Vwire = 0 Then
            Kval3 = 0.0001
        ElseIf Vwire = 1 Then
            ' "1.00" maps to exactly 0, so that choice leaves the weight unchanged whether Add or
            ' Subtract is selected.
            Kval3 = 0
        ElseIf Vwire = 2 Then
            Kval3 = 0.01
        ElseIf Vwire = 3 Then
            Kval3 = 0.02
        ElseIf Vwire = 4 Then
            Kval3 = 0.03
        ElseIf Vwire = 5 Then
            Kval3 = 0.04
        ElseIf Vwire = 6 Then
            Kval3 = 0.05
        ElseIf Vwire = 7 Then
            Kval3 = 0.06
        ElseIf Vwire = 8 Then
            Kval3 = 0.07
        ElseIf Vwire = 9 Then
            Kval3 = 0.08
        ElseIf Vwire = 10 Then
            Kval3 = 0.09
        ElseIf Vwire = 11 Then
            Kval3 = 0.1
        ElseIf Vwire = 12 Then
            Kval3 = 0.11
        ElseIf Vwire = 13 Then
            Kval3 = 0.12
        ElseIf Vwire = 14 Then
            Kval3 = 0.13
        ElseIf Vwire = 15 Then
            Kval3 = 0.14
        ElseIf Vwire = 16 Then
            Kval3 = 0.15
        ElseIf Vwire = 17 Then
            Kval3 = 0.16
        ElseIf Vwire = 18 Then
            Kval3 = 0.17
        ElseIf Vwire = 19 Then
            Kval3 = 0.18
        ElseIf Vwire = 20 Then
            Kval3 = 0.19
        ElseIf Vwire = 21 Then
            Kval3 = 0.2
        ElseIf Vwire = 22 Then
            Kval3 = 0.21
        ElseIf Vwire = 23 Then
            Kval3 = 0.22
        ElseIf Vwire = 24 Then
            Kval3 = 0.23
        ElseIf Vwire = 25 Then
            Kval3 = 0.24
        ElseIf Vwire = 26 Then
            Kval3 = 0.25
        ElseIf Vwire = 27 Then
            Kval3 = 0.26
        ElseIf Vwire = 28 Then
            Kval3 = 0.27
        ElseIf Vwire = 29 Then
            Kval3 = 0.28
        ElseIf Vwire = 30 Then
            Kval3 = 0.29
        ElseIf Vwire = 31 Then
            Kval3 = 0.3
        ElseIf Vwire = 32 Then
            Kval3 = 0.31
        ElseIf Vwire = 33 Then
            Kval3 = 0.32
        ElseIf Vwire = 34 Then
            Kval3 = 0.33
        ElseIf Vwire = 35 Then
            Kval3 = 0.34
        ElseIf Vwire = 36 Then
            Kval3 = 0.35
        ElseIf Vwire = 37 Then
            Kval3 = 0.36
        ElseIf Vwire = 38 Then
            Kval3 = 0.37
        ElseIf Vwire = 39 Then
            Kval3 = 0.38
        ElseIf Vwire = 40 Then
            Kval3 = 0.39
        ElseIf Vwire = 41 Then
            Kval3 = 0.4
        ElseIf Vwire = 42 Then
            Kval3 = 0.41
        ElseIf Vwire = 43 Then
            Kval3 = 0.42
        ElseIf Vwire = 44 Then
            Kval3 = 0.43
        ElseIf Vwire = 45 Then
            Kval3 = 0.44
        ElseIf Vwire = 46 Then
            Kval3 = 0.45
        ElseIf Vwire = 47 Then
            Kval3 = 0.46
        ElseIf Vwire = 48 Then
            Kval3 = 0.47
        ElseIf Vwire = 49 Then
            Kval3 = 0.48
        ElseIf Vwire = 50 Then
            Kval3 = 0.49
        ElseIf Vwire = 51 Then
            Kval3 = 0.5
        ElseIf Vwire = 52 Then
            Kval3 = 0.51
        ElseIf Vwire = 53 Then
            Kval3 = 0.52
        ElseIf Vwire = 54 Then
            Kval3 = 0.53
        ElseIf Vwire = 55 Then
            Kval3 = 0.54
        ElseIf Vwire = 56 Then
            Kval3 = 0.55
        ElseIf Vwire = 57 Then
            Kval3 = 0.56
        ElseIf Vwire = 58 Then
            Kval3 = 0.57
        ElseIf Vwire = 59 Then
            Kval3 = 0.58
        ElseIf Vwire = 60 Then
            Kval3 = 0.59
        ElseIf Vwire = 61 Then
            Kval3 = 0.6
        ElseIf Vwire = 62 Then
            Kval3 = 0.61
        ElseIf Vwire = 63 Then
            Kval3 = 0.62
        ElseIf Vwire = 64 Then
            Kval3 = 0.63
        ElseIf Vwire = 65 Then
            Kval3 = 0.64
        ElseIf Vwire = 66 Then
            Kval3 = 0.65
        ElseIf Vwire = 67 Then
            Kval3 = 0.66
        ElseIf Vwire = 68 Then
            Kval3 = 0.67
        ElseIf Vwire = 69 Then
            Kval3 = 0.68
        ElseIf Vwire = 70 Then
            Kval3 = 0.69
        ElseIf Vwire = 71 Then
            Kval3 = 0.7
        ElseIf Vwire = 72 Then
            Kval3 = 0.71
        ElseIf Vwire = 73 Then
            Kval3 = 0.72
        ElseIf Vwire = 74 Then
            Kval3 = 0.73
        ElseIf Vwire = 75 Then
            Kval3 = 0.74
        ElseIf Vwire = 76 Then
            Kval3 = 0.75
        ElseIf Vwire = 77 Then
            Kval3 = 0.76
        ElseIf Vwire = 78 Then
            Kval3 = 0.77
        ElseIf Vwire = 79 Then
            Kval3 = 0.78
        ElseIf Vwire = 80 Then
            Kval3 = 0.79
        ElseIf Vwire = 81 Then
            Kval3 = 0.8
        ElseIf Vwire = 82 Then
            Kval3 = 0.81
        ElseIf Vwire = 83 Then
            Kval3 = 0.82
        ElseIf Vwire = 84 Then
            Kval3 = 0.83
        ElseIf Vwire = 85 Then
            Kval3 = 0.84
        ElseIf Vwire = 86 Then
            Kval3 = 0.85
        ElseIf Vwire = 87 Then
            Kval3 = 0.86
        ElseIf Vwire = 88 Then
            Kval3 = 0.87
        ElseIf Vwire = 89 Then
            Kval3 = 0.88
        ElseIf Vwire = 90 Then
            Kval3 = 0.89
        ElseIf Vwire = 91 Then
            Kval3 = 0.9
        ElseIf Vwire = 92 Then
            Kval3 = 0.91
        ElseIf Vwire = 93 Then
            Kval3 = 0.92
        ElseIf Vwire = 94 Then
            Kval3 = 0.93
        ElseIf Vwire = 95 Then
            Kval3 = 0.94
        ElseIf Vwire = 96 Then
            Kval3 = 0.95
        ElseIf Vwire = 97 Then
            Kval3 = 0.96
        ElseIf Vwire = 98 Then
            Kval3 = 0.97
        ElseIf Vwire = 99 Then
            Kval3 = 0.98
        ElseIf Vwire = 100 Then
            Kval3 = 0.99
        ElseIf Vwire = 101 Then
            ' Index 101 is "2.00", the last entry, and it maps to an excess of 1, which doubles
            ' the weight under Add.
            Kval3 = 1
        ElseIf Vwire = 102 Then
            Kval3 = 1
        End If

        'Kval4 = Number of Conductors

        Kval4 = cboval4.SelectedIndex + 1

        ' The text is converted to Double implicitly. An empty or non-numeric length stops Calc
        ' with a message here, before any output box is written.
        If Not IsNumeric(txtValues0.Text) Then
            MsgBox("Please enter the length as a number", MsgBoxStyle.Information, "EngCalc- Northwind Tools")
            Exit Sub
        End If
        ' The IsNumeric check above guarantees that this implicit conversion succeeds. Text such
        ' as "1.2.3" or "-" is stopped there, even though the keypad and the key filter let it be
        ' typed.
        Kval7 = txtValues0.Text   ' Length

        ' If no Add or Subtract choice is made, Kval5 stays 0, so valOp6 becomes 0 and the
        ' multiplier has no effect.
        Vwire = cboval5.SelectedIndex

        ' Adder Subtractor
        If Vwire = 0 Then
            Kval5 = 1
        ElseIf Vwire = 1 Then
            Kval5 = -1
        End If


        ' The first output simply echoes the size constant in circular mils.
        valOp0 = Kval1
        txtValOP0.Text = valOp0
        ' The product gives a signed fraction. For example, "1.05" with Subtract gives 0.05 × -1 =
        ' -0.05, so valOp1 below becomes 95% of the base weight.
        valOp6 = Kval3 * Kval5
        ' The base term turns circular mils into square inches (π/4 × 10⁻⁶), multiplies by the
        ' conductor count and by 12 inches, and then by Kval0. The comment below calls the result
        ' the weight of one foot. Example: copper, 12 AWG, 3 conductors and "1.00" give
        ' 0.0000007854 × 6530 × 3 × 12 × 0.321, which is about 0.05927.
        valOp1 = (0.0000007854 * Kval1 * Kval4 * 12 * Kval0) + valOp6 * (0.0000007854 * Kval1 * Kval4 * 12 * Kval0)
        txtValOP1.Text = valOp1  'Total Weight of one foot of wire(s) 
        ' Counts of 1 to 3 use the full product. With 4 or more conductors the product is cut by
        ' 20%. Example: copper 12 AWG with 3 conductors gives 6530 × 0.008 × 3 = 156.72, and with
        ' 4 it gives 208.96 - 41.792 = 167.168.
        If Kval4 < 4 Then
            valOp2 = Kval1 * Kval6 * Kval4
        Else
            valOp2 = Kval1 * Kval6 * Kval4 - 0.2 * (Kval1 * Kval6 * Kval4)
        End If
        txtValOP2.Text = valOp2
        ' valOp5 is the single-conductor area in square inches. It is reused in the denominator so
        ' that valOp4 repeats the base weight term of valOp1 without the multiplier.
        valOp5 = 0.0000007854 * Kval1
        valOp3 = Kval1 * Kval6 * Kval4
        valOp4 = (valOp5 * 12 * Kval4 * Kval0) * Kval2
        ' The ratio uses valOp3, which is the product without the 20% cut, and a denominator
        ' without the weight multiplier. Kval1 and Kval4 cancel, so the result depends only on
        ' material and friction. Example: copper with Kval2 = 1 gives 156.72 / 0.05927, which is
        ' about 2644.3.
        valOp7 = valOp3 / valOp4
        txtValOP3.Text = valOp7
        ' valOp4 is overwritten here, so the ratio above must be computed before this line. The
        ' result is length × valOp1 × Kval2. For example, 100 × 0.05927 × 1 is about 5.927.
        valOp4 = (Kval7 * valOp1) * Kval2
        txtValOP4.Text = valOp4


        ' The hint appears only when the calculation starts from the first tab. The next line then
        ' always moves to tab 1, so a repeated calculation run from tab 1 shows no message.
        If TabControl1.SelectedIndex = 0 Then
            MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", MsgBoxStyle.OKOnly, "EngCalc- Northwind Tools")
        End If

        ' Switching to tab 1 happens on every successful run. A run stopped by the length check
        ' never reaches this line.
        TabControl1.SelectedIndex() = 1

        Exit Sub

    End Sub

    '**********************************************************************************************
    ''''' Clicking on lable to view the full Title of Users Defined input and single MEters....
    Private Sub txtValOP0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP0.GotFocus
        ' An empty box is skipped, so focusing a cleared output leaves lblTitle as it was.
        ' Otherwise the caption and the untruncated value are joined, for example "caption =
        ' 2644.31".
        If Len(txtValOP0.Text) > 0 Then
            lblTitle.Text = lblValO1.Text & " = " & txtValOP0.Text
            txtValOP0.Focus()
        End If
    End Sub

    Private Sub txtValOP1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP1.GotFocus
        If Len(txtValOP1.Text) > 0 Then
            lblTitle.Text = lblValO2.Text & " = " & txtValOP1.Text
            txtValOP1.Focus()
        End If
    End Sub

    Private Sub txtValOP2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP2.GotFocus
        If Len(txtValOP2.Text) > 0 Then
            ' The captions are not paired by matching digit: txtValOP2 shows lblValO5, txtValOP3
            ' shows lblValO3 and txtValOP4 shows lblValO4. Keep these pairings in line with the
            ' labels placed beside each box.
            lblTitle.Text = lblValO5.Text & " = " & txtValOP2.Text
            txtValOP2.Focus()
        End If
    End Sub

    Private Sub txtValOP3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP3.GotFocus
        If Len(txtValOP3.Text) > 0 Then
            lblTitle.Text = lblValO3.Text & " = " & txtValOP3.Text
            txtValOP3.Focus()
        End If
    End Sub

    Private Sub txtValOP4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP4.GotFocus
        If Len(txtValOP4.Text) > 0 Then
            lblTitle.Text = lblValO4.Text & " = " & txtValOP4.Text
            txtValOP4.Focus()
        End If
    End Sub

    '******************************* just for adding the pic button on the text buton******************************************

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
    ''' Appends one keypad character to the box chosen by bytCntrIndex1. The one-pass loop and the I
    ''' = 1 test mean that only txtValues0 can receive text, and only after bytCntrIndex1 has been
    ''' set to 1.
    ''' </summary>
    Private Function NumDisplay(ByVal strNV As String)

        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues0.Text = txtValues0.Text & strNV
            End If
        Next

    End Function

    Private Sub ibacksp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibacksp.Click

        ' Uses the same single-pass target selection as NumDisplay, so backspace also acts only
        ' once txtValues0 has set the index to 1.
        For I As Integer = bytCntrIndex1 To bytCntrIndex1

            If I = 1 Then txtValues0.Text = MidValBS(txtValues0.Text)

        Next
    End Sub
    Private Sub txtValues0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues0.GotFocus
        ' Setting the index on focus arms the keypad for txtValues0, so a user can tap the box and
        ' then type the length with the picture buttons.
        bytCntrIndex1 = 1 'index value

    End Sub

    ''' <summary>
    ''' Drops the last character of a non-blank string, for example "12.5" becomes "12.". When the
    ''' trimmed text is empty, no result is assigned and the function returns its default of
    ''' Nothing.
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String
        If Len(Trim(strTxtVal)) > 0 Then
            ' Mid is 1-based, so taking Len - 1 characters from position 1 keeps everything except
            ' the final character, including any trailing space.
            MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
        End If
        Exit Function

    End Function

    '************************************************** GETS AND FORMATIS Numeric Input Value *************************

    Private Sub txtValues0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues0.Click
        ' A click arms the keypad the same way focus does. The KeyAscii test below reads the code
        ' stored by the most recent KeyPress and does not change the box.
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
    ''' Filters typed characters. Codes of 26 or less pass through untouched, which covers backspace
    ''' (8) and enter (13). Any other character must appear in ValidChars.
    ''' </summary>
    Private Sub txtValues0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues0.KeyPress
        bytCntrIndex1 = 1
        Dim ValidChars As String = "0123456789.-"

        KeyAscii = Asc(e.KeyChar)
        ' Example: "a" (97) is not in ValidChars, so KeyAscii becomes 0 and the key is suppressed;
        ' "7" (55) passes. The filter does not limit how many "." or "-" characters are typed, so
        ' only the IsNumeric check in MenuItem1_Click catches such text.
        If KeyAscii > 26 Then
            If InStr(ValidChars, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        ' Marking the event handled stops the TextBox from inserting the rejected character.
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Clears the length and all five output boxes. Because the outputs end up empty, their
        ' GotFocus handlers leave lblTitle unchanged until the next calculation.
        txtValues0.Text = ""
        txtValOP0.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
        txtValOP3.Text = ""
        txtValOP4.Text = ""
    End Sub

    ''' <summary>
    ''' The handler leaves e.Cancel untouched, so closing the form always goes ahead.
    ''' </summary>
    Private Sub frm4WireTension_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
End Class
