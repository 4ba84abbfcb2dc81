' Computes cable-pulling figures from a conductor material, size, count, friction coefficient,
' weight multiplier, incline angle, direction and a typed run length. The Load handler fills the
' option lists, taking the friction list from the tbFrictionCoeff table through rec7 and con.
' MenuItem1_Click then turns each list's selected position into a coefficient through
' index-to-value chains, so the item order in Load and those chains must stay aligned. It writes
' six results to the output boxes and switches to the second tab. Focusing an output box repeats
' its caption and value in lblTitle, while the keypad, the key filter and the clear menu edit the
' length box, with bytCntrIndex1 marking it as the target.
Imports InTheHand.AdoceNet

Public Class frm4CableTension
    Inherits System.Windows.Forms.Form

    Dim Vwire As String
    ''' <summary>
    ''' Selects the box the keypad edits, and 1 is the only value the keypad routines act on. It
    ''' stays 0 until the length box is focused, clicked or typed in, so keypad presses before that
    ''' change nothing.
    ''' </summary>
    Dim bytCntrIndex1 As Byte
    Dim Iput1 As Double
    ''' <summary>
    ''' Holds the character code of the latest key press in the length box, with 0 marking a
    ''' rejected key.
    ''' </summary>
    Dim KeyAscii As Double
    Dim piMenuLeft As Double
    Dim piMenuTop As Double
    Dim flgip As Integer
    ''' <summary>
    ''' Declared String, so the numeric 0 is stored as the text "0", and the help menu later sets it
    ''' to "1".
    ''' </summary>
    Dim childFormOpen As String = 0
    ''' <summary>
    ''' One help form is created along with this form, and every help request shows that same
    ''' instance.
    ''' </summary>
    Dim hp As frmHelp = New frmHelp

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the designer controls. The option lists stay empty until the Load handler fills them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' MenuItem1_Click reads only SelectedIndex and never the item text, so inserting, removing or
    ''' reordering an item here shifts the value that every later position maps to.
    ''' </summary>
    Private Sub frm4CableTension_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.Visible = True
        cboval0.Items.Add("COPPER")
        cboval0.Items.Add("ALUMINUM")
        ' Thirty sizes, smallest to largest. Their positions 0 to 29 pair one to one with the dCMA
        ' chain in MenuItem1_Click.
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

        ' Each row of tbFrictionCoeff adds its first column, in the order the query returns the
        ' rows, since there is no ORDER BY. MenuItem1_Click ignores this text and maps position k
        ' from 0 to 90 to 1 - k/100, position 91 to 0.0001 and position 92 to 0.5, so the row
        ' order must follow that scheme. With an empty table nothing can be picked and the
        ' coefficient stays 0.
        rec7 = New Recordset
        rec7.Open("Select * from tbFrictionCoeff", con)
        Do While Not rec7.EOF
            cboval2.Items.Add(rec7.Fields(0).Value)
            rec7.MoveNext()
        Loop
        rec7.Close()

        ' There are 102 entries: "1.0001", "1.00", then 1.01 to 2.00 in steps of 0.01.
        ' MenuItem1_Click turns each one into its displayed value minus 1, the fraction of extra
        ' weight to add or remove.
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
        ' Conductor count from 1 to 100. The calculation uses SelectedIndex + 1, so position 2
        ' means 3 conductors.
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
        ' Add must stay first and Subtract second, because they map to +1 and -1 as the sign of
        ' the weight fraction.
        cboval5.Items.Add("Add")
        cboval5.Items.Add("Subtract")

        ' Incline angle in whole degrees from 0 to 90, where the position equals the angle and is
        ' used directly.
        cboval6.Items.Add("0")
        cboval6.Items.Add("1")
        cboval6.Items.Add("2")
        cboval6.Items.Add("3")
        cboval6.Items.Add("4")
        cboval6.Items.Add("5")
        cboval6.Items.Add("6")
        cboval6.Items.Add("7")
        cboval6.Items.Add("8")
        cboval6.Items.Add("9")
        cboval6.Items.Add("10")
        cboval6.Items.Add("11")
        cboval6.Items.Add("12")
        cboval6.Items.Add("13")
        cboval6.Items.Add("14")
        cboval6.Items.Add("15")
        cboval6.Items.Add("16")
        cboval6.Items.Add("17")
        cboval6.Items.Add("18")
        cboval6.Items.Add("19")
        cboval6.Items.Add("20")
        cboval6.Items.Add("21")
        cboval6.Items.Add("22")
        cboval6.Items.Add("23")
        cboval6.Items.Add("24")
        cboval6.Items.Add("25")
        cboval6.Items.Add("26")
        cboval6.Items.Add("27")
        cboval6.Items.Add("28")
        cboval6.Items.Add("29")
        cboval6.Items.Add("30")
        cboval6.Items.Add("31")
        cboval6.Items.Add("32")
        cboval6.Items.Add("33")
        cboval6.Items.Add("34")
        cboval6.Items.Add("35")
        cboval6.Items.Add("36")
        cboval6.Items.Add("37")
        cboval6.Items.Add("38")
        cboval6.Items.Add("39")
        cboval6.Items.Add("40")
        cboval6.Items.Add("41")
        cboval6.Items.Add("42")
        cboval6.Items.Add("43")
        cboval6.Items.Add("44")
        cboval6.Items.Add("45")
        cboval6.Items.Add("46")
        cboval6.Items.Add("47")
        cboval6.Items.Add("48")
        cboval6.Items.Add("49")
        cboval6.Items.Add("50")
        cboval6.Items.Add("51")
        cboval6.Items.Add("52")
        cboval6.Items.Add("53")
        cboval6.Items.Add("54")
        cboval6.Items.Add("55")
        cboval6.Items.Add("56")
        cboval6.Items.Add("57")
        cboval6.Items.Add("58")
        cboval6.Items.Add("59")
        cboval6.Items.Add("60")
        cboval6.Items.Add("61")
        cboval6.Items.Add("62")
        cboval6.Items.Add("63")
        cboval6.Items.Add("64")
        cboval6.Items.Add("65")
        cboval6.Items.Add("66")
        cboval6.Items.Add("67")
        cboval6.Items.Add("68")
        cboval6.Items.Add("69")
        cboval6.Items.Add("70")
        cboval6.Items.Add("71")
        cboval6.Items.Add("72")
        cboval6.Items.Add("73")
        cboval6.Items.Add("74")
        cboval6.Items.Add("75")
        cboval6.Items.Add("76")
        cboval6.Items.Add("77")
        cboval6.Items.Add("78")
        cboval6.Items.Add("79")
        cboval6.Items.Add("80")
        cboval6.Items.Add("81")
        cboval6.Items.Add("82")
        cboval6.Items.Add("83")
        cboval6.Items.Add("84")
        cboval6.Items.Add("85")
        cboval6.Items.Add("86")
        cboval6.Items.Add("87")
        cboval6.Items.Add("88")
        cboval6.Items.Add("89")
        cboval6.Items.Add("90")
        ' Up at position 0 becomes +1 and Down at position 1 becomes -1 as dIncUpDown.
        cboval7.Items.Add("Up")
        cboval7.Items.Add("Down")

    End Sub

    ''' <summary>
    ''' Reads every list and the length box and converts each selection to a coefficient. It then
    ''' writes the circular mil area to txtValOP0, weight per foot to txtValOP1, maximum pulling
    ''' tension to txtValOP2 and maximum pulling length to txtValOP3. Reel tension (25 times weight
    ''' per foot) goes to txtValOP4 and pulling tension to txtValOP5. A non-numeric length stops it
    ''' before any output box changes.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        'Circular Mil Area--------------

        Dim dCMA As Double
        ' Locals start at 0, and each chain below assigns only on a matching index. A quantity
        ' whose list has no selection therefore keeps 0 through every formula, except the angle,
        ' which becomes -1.
        Dim dNWeight As Double
        Dim dConDen As Double
        Dim dFricCof As Double
        Dim dWgtMul As Double
        Dim dNumConduct As Double
        Dim dLength As Double
        Dim dAddSubWgt As Double
        Dim dAngIncline As Double
        Dim dIncUpDown As Double

        Dim dReelTension As Double
        Dim dPullTension As Double
        Dim dMaxPullLength As Double
        Dim dMatDensity As Double

        Dim dAngRad As Double
        Dim dInclineFactor As Double
        Dim dWeightPerFoot As Double
        Dim dMaxPullTension As Double
        Dim dAreaSqIn As Double

        ' The index is kept as text and compared as a number. With no material chosen the index
        ' is -1 and no branch matches. dMatDensity and dConDen then stay 0, which gives zero
        ' weight and zero maximum tension.
        Vwire = cboval0.SelectedIndex
        If Vwire = 0 Then
            ' dMatDensity multiplies the conductor volume in cubic inches per foot in the weight
            ' formula, so it acts as the weight of one cubic inch of the chosen material.
            dMatDensity = 0.321
        ElseIf Vwire = 1 Then
            ' Aluminum uses 0.1 against copper's 0.321, so the same size and count weighs about
            ' 31% as much.
            dMatDensity = 0.1
        End If

        ' The material index is read again, this time for dConDen, the tension allowed per
        ' circular mil per conductor: 0.008 for copper and 0.006 for aluminum. For 12 AWG copper
        ' that gives 6530 × 0.008 = 52.24 per conductor.
        Vwire = cboval0.SelectedIndex
        If Vwire = 0 Then
            dConDen = 0.008
        ElseIf Vwire = 1 Then
            dConDen = 0.006
        End If

        ' Maps each position to a circular mil area and must stay aligned with the thirty items
        ' added in Load. Index 3 (12 AWG) gives 6530, and index 15 (250 kcmil) gives 250000.
        Vwire = cboval1.SelectedIndex
        If Vwire = 0 Then
            dCMA = 1620
        ElseIf Vwire = 1 Then
            dCMA = 2580
        ElseIf Vwire = 2 Then
            dCMA = 4110
        ElseIf Vwire = 3 Then
            dCMA = 6530
        ElseIf Vwire = 4 Then
            dCMA = 10380
        ElseIf Vwire = 5 Then
            dCMA = 16510
        ElseIf Vwire = 6 Then
            dCMA = 26240
        ElseIf Vwire = 7 Then
            dCMA = 41740
        ElseIf Vwire = 8 Then
            dCMA = 52620
        ElseIf Vwire = 9 Then
            dCMA = 66360
        ElseIf Vwire = 10 Then
            dCMA = 83690
        ElseIf Vwire = 11 Then
            dCMA = 105600
        ElseIf Vwire = 12 Then
            dCMA = 133100
        ElseIf Vwire = 13 Then
            dCMA = 167800
        ElseIf Vwire = 14 Then
            dCMA = 211600
        ElseIf Vwire = 15 Then
            dCMA = 250000
        ElseIf Vwire = 16 Then
            dCMA = 300000
        ElseIf Vwire = 17 Then
            dCMA = 350000
        ElseIf Vwire = 18 Then
            dCMA = 400000
        ElseIf Vwire = 19 Then
            dCMA = 500000
        ElseIf Vwire = 20 Then
            dCMA = 600000
        ElseIf Vwire = 21 Then
            dCMA = 700000
        ElseIf Vwire = 22 Then
            dCMA = 750000
        ElseIf Vwire = 23 Then
            dCMA = 800000
        ElseIf Vwire = 24 Then
            dCMA = 900000
        ElseIf Vwire = 25 Then
            dCMA = 1000000
        ElseIf Vwire = 26 Then
            dCMA = 1250000
        ElseIf Vwire = 27 Then
            dCMA = 1500000
        ElseIf Vwire = 28 Then
            dCMA = 1750000
        ElseIf Vwire = 29 Then
            dCMA = 2000000
        End If

        ' Position k from 0 to 90 gives 1 - k/100, so index 50 gives 0.5. Positions 91 and 92
        ' break the pattern with 0.0001 and 0.5, and any position from 93 up leaves the
        ' coefficient at 0.
        Vwire = cboval2.SelectedIndex
        If Vwire = 0 Then
            dFricCof = 1
        ElseIf Vwire = 1 Then
            dFricCof = 0.99
        ElseIf Vwire = 2 Then
            dFricCof = 0.98
        ElseIf Vwire = 3 Then
            dFricCof = 0.97
        ElseIf Vwire = 4 Then
            dFricCof = 0.96
        ElseIf Vwire = 5 Then
            dFricCof = 0.95
        ElseIf Vwire = 6 Then
            dFricCof = 0.94
        ElseIf Vwire = 7 Then
            dFricCof = 0.93
        ElseIf Vwire = 8 Then
            dFricCof = 0.92
        ElseIf Vwire = 9 Then
            dFricCof = 0.91
        ElseIf Vwire = 10 Then
            dFricCof = 0.9
        ElseIf Vwire = 11 Then
            dFricCof = 0.89
        ElseIf Vwire = 12 Then
            dFricCof = 0.88
        ElseIf Vwire = 13 Then
            dFricCof = 0.87
        ElseIf Vwire = 14 Then
            dFricCof = 0.86
        ElseIf Vwire = 15 Then
            dFricCof = 0.85
        ElseIf Vwire = 16 Then
            dFricCof = 0.84
        ElseIf Vwire = 17 Then
            dFricCof = 0.83
        ElseIf Vwire = 18 Then
            dFricCof = 0.82
        ElseIf Vwire = 19 Then
            dFricCof = 0.81
        ElseIf Vwire = 20 Then
            dFricCof = 0.8
        ElseIf Vwire = 21 Then
            dFricCof = 0.79
        ElseIf Vwire = 22 Then
            dFricCof = 0.78
        ElseIf Vwire = 23 Then
            dFricCof = 0.77
        ElseIf Vwire = 24 Then
            dFricCof = 0.76
        ElseIf Vwire = 25 Then
            dFricCof = 0.75
        ElseIf Vwire = 26 Then
            dFricCof = 0.74
        ElseIf Vwire = 27 Then
            dFricCof = 0.73
        ElseIf Vwire = 28 Then
            dFricCof = 0.72
        ElseIf Vwire = 29 Then
            dFricCof = 0.71
        ElseIf Vwire = 30 Then
            dFricCof = 0.7
        ElseIf Vwire = 31 Then
            dFricCof = 0.69
        ElseIf Vwire = 32 Then
            dFricCof = 0.68
        ElseIf Vwire = 33 Then
            dFricCof = 0.67
        ElseIf Vwire = 34 Then
            dFricCof = 0.66
        ElseIf Vwire = 35 Then
            dFricCof = 0.65
        ElseIf Vwire = 36 Then
            dFricCof = 0.64
        ElseIf Vwire = 37 Then
            dFricCof = 0.63
        ElseIf Vwire = 38 Then
            dFricCof = 0.62
        ElseIf Vwire = 39 Then
            dFricCof = 0.61
        ElseIf Vwire = 40 Then
            dFricCof = 0.6
        ElseIf Vwire = 41 Then
            dFricCof = 0.59
        ElseIf Vwire = 42 Then
            dFricCof = 0.58
        ElseIf Vwire = 43 Then
            dFricCof = 0.57
        ElseIf Vwire = 44 Then
            dFricCof = 0.56
        ElseIf Vwire = 45 Then
            dFricCof = 0.55
        ElseIf Vwire = 46 Then
            dFricCof = 0.54
        ElseIf Vwire = 47 Then
            dFricCof = 0.53
        ElseIf Vwire = 48 Then
            dFricCof = 0.52
        ElseIf Vwire = 49 Then
            dFricCof = 0.51
        ElseIf Vwire = 50 Then
            dFricCof = 0.5
        ElseIf Vwire = 51 Then
            dFricCof = 0.49
        ElseIf Vwire = 52 Then
            dFricCof = 0.48
        ElseIf Vwire = 53 Then
            dFricCof = 0.47
        ElseIf Vwire = 54 Then
            dFricCof = 0.46
        ElseIf Vwire = 55 Then
            dFricCof = 0.45
        ElseIf Vwire = 56 Then
            dFricCof = 0.44
        ElseIf Vwire = 57 Then
            dFricCof = 0.43
        ElseIf Vwire = 58 Then
            dFricCof = 0.42
        ElseIf Vwire = 59 Then
            dFricCof = 0.41
        ElseIf Vwire = 60 Then
            dFricCof = 0.4
        ElseIf Vwire = 61 Then
            dFricCof = 0.39
        ElseIf Vwire = 62 Then
            dFricCof = 0.38
        ElseIf Vwire = 63 Then
            dFricCof = 0.37
        ElseIf Vwire = 64 Then
            dFricCof = 0.36
        ElseIf Vwire = 65 Then
            dFricCof = 0.35
        ElseIf Vwire = 66 Then
            dFricCof = 0.34
        ElseIf Vwire = 67 Then
            dFricCof = 0.33
        ElseIf Vwire = 68 Then
            dFricCof = 0.32
        ElseIf Vwire = 69 Then
            dFricCof = 0.31
        ElseIf Vwire = 70 Then
            dFricCof = 0.3
        ElseIf Vwire = 71 Then
            dFricCof = 0.29
        ElseIf Vwire = 72 Then
            dFricCof = 0.28
        ElseIf Vwire = 73 Then
            dFricCof = 0.27
        ElseIf Vwire = 74 Then
            dFricCof = 0.26
        ElseIf Vwire = 75 Then
            dFricCof = 0.25
        ElseIf Vwire = 76 Then
            dFricCof = 0.24
        ElseIf Vwire = 77 Then
            dFricCof = 0.23
        ElseIf Vwire = 78 Then
            dFricCof = 0.22
        ElseIf Vwire = 79 Then
            dFricCof = 0.21
        ElseIf Vwire = 80 Then
            dFricCof = 0.2
        ElseIf Vwire = 81 Then
            dFricCof = 0.19
        ElseIf Vwire = 82 Then
            dFricCof = 0.18
        ElseIf Vwire = 83 Then
            dFricCof = 0.17
        ElseIf Vwire = 84 Then
            dFricCof = 0.16
        ElseIf Vwire = 85 Then
            dFricCof = 0.15
        ElseIf Vwire = 86 Then
            dFricCof = 0.14
        ElseIf Vwire = 87 Then
            dFricCof = 0.13
        ElseIf Vwire = 88 Then
            dFricCof = 0.12
        ElseIf Vwire = 89 Then
            dFricCof = 0.11
        ElseIf Vwire = 90 Then
            dFricCof = 0.1
        ElseIf Vwire = 91 Then 'wire and cable manual 4th edition page no 258 
            dFricCof = 0.0001
        ElseIf Vwire = 92 Then 'wire and cable manual 4th edition page no 258
            dFricCof = 0.5
        End If

        ' Position k from 2 to 101 gives (k - 1)/100, so "1.10" at position 11 gives 0.1.
        ' Positions 0 and 1 give 0.0001 and 0.
        Vwire = cboval3.SelectedIndex
        If Vwire = 0 Then
            dWgtMul = 0.0001
        ElseIf Vwire = 1 Then
            dWgtMul = 0
        ElseIf Vwire = 2 Then
            dWgtMul = 0.01
        ElseIf Vwire = 3 Then
            dWgtMul = 0.02
        ElseIf Vwire = 4 Then
            dWgtMul = 0.03
        ElseIf Vwire = 5 Then
            dWgtMul = 0.04
        ElseIf Vwire = 6 Then
            dWgtMul = 0.05
        ElseIf Vwire = 7 Then
            dWgtMul = 0.06
        ElseIf Vwire = 8 Then
            dWgtMul = 0.07
        ElseIf Vwire = 9 Then
            dWgtMul = 0.08
        ElseIf Vwire = 10 Then
            dWgtMul = 0.09
        ElseIf Vwire = 11 Then
            dWgtMul = 0.1
        ElseIf Vwire = 12 Then
            dWgtMul = 0.11
        ElseIf Vwire = 13 Then
            dWgtMul = 0.12
        ElseIf Vwire = 14 Then
            dWgtMul = 0.13
        ElseIf Vwire = 15 Then
            dWgtMul = 0.14
        ElseIf Vwire = 16 Then
            dWgtMul = 0.15
        ElseIf Vwire = 17 Then
            dWgtMul = 0.16
        ElseIf Vwire = 18 Then
            dWgtMul = 0.17
        ElseIf Vwire = 19 Then
            dWgtMul = 0.18
        ElseIf Vwire = 20 Then
            dWgtMul = 0.19
        ElseIf Vwire = 21 Then
            dWgtMul = 0.2
        ElseIf Vwire = 22 Then
            dWgtMul = 0.21
        ElseIf Vwire = 23 Then
            dWgtMul = 0.22
        ElseIf Vwire = 24 Then
            dWgtMul = 0.23
        ElseIf Vwire = 25 Then
            dWgtMul = 0.24
        ElseIf Vwire = 26 Then
            dWgtMul = 0.25
        ElseIf Vwire = 27 Then
            dWgtMul = 0.26
        ElseIf Vwire = 28 Then
            dWgtMul = 0.27
        ElseIf Vwire = 29 Then
            dWgtMul = 0.28
        ElseIf Vwire = 30 Then
            dWgtMul = 0.29
        ElseIf Vwire = 31 Then
            dWgtMul = 0.3
        ElseIf Vwire = 32 Then
            dWgtMul = 0.31
        ElseIf Vwire = 33 Then
            dWgtMul = 0.32
        ElseIf Vwire = 34 Then
            dWgtMul = 0.33
        ElseIf Vwire = 35 Then
            dWgtMul = 0.34
        ElseIf Vwire = 36 Then
            dWgtMul = 0.35
        ElseIf Vwire = 37 Then
            dWgtMul = 0.36
        ElseIf Vwire = 38 Then
            dWgtMul = 0.37
        ElseIf Vwire = 39 Then
            dWgtMul = 0.38
        ElseIf Vwire = 40 Then
            dWgtMul = 0.39
        ElseIf Vwire = 41 Then
            dWgtMul = 0.4
        ElseIf Vwire = 42 Then
            dWgtMul = 0.41
        ElseIf Vwire = 43 Then
            dWgtMul = 0.42
        ElseIf Vwire = 44 Then
            dWgtMul = 0.43
        ElseIf Vwire = 45 Then
            dWgtMul = 0.44
        ElseIf Vwire = 46 Then
            dWgtMul = 0.45
        ElseIf Vwire = 47 Then
            dWgtMul = 0.46
        ElseIf Vwire = 48 Then
            dWgtMul = 0.47
        ElseIf Vwire = 49 Then
            dWgtMul = 0.48
        ElseIf Vwire = 50 Then
            dWgtMul = 0.49
        ElseIf Vwire = 51 Then
            dWgtMul = 0.5
        ElseIf Vwire = 52 Then
            dWgtMul = 0.51
        ElseIf Vwire = 53 Then
            dWgtMul = 0.52
        ElseIf Vwire = 54 Then
            dWgtMul = 0.53
        ElseIf Vwire = 55 Then
            dWgtMul = 0.54
        ElseIf Vwire = 56 Then
            dWgtMul = 0.55
        ElseIf Vwire = 57 Then
            dWgtMul = 0.56
        ElseIf Vwire = 58 Then
            dWgtMul = 0.57
        ElseIf Vwire = 59 Then
            dWgtMul = 0.58
        ElseIf Vwire = 60 Then
            dWgtMul = 0.59
        ElseIf Vwire = 61 Then
            dWgtMul = 0.6
        ElseIf Vwire = 62 Then
            dWgtMul = 0.61
        ElseIf Vwire = 63 Then
            dWgtMul = 0.62
        ElseIf Vwire = 64 Then
            dWgtMul = 0.63
        ElseIf Vwire = 65 Then
            dWgtMul = 0.64
        ElseIf Vwire = 66 Then
            dWgtMul = 0.65
        ElseIf Vwire = 67 Then
            dWgtMul = 0.66
        ElseIf Vwire = 68 Then
            dWgtMul = 0.67
        ElseIf Vwire = 69 Then
            dWgtMul = 0.68
        ElseIf Vwire = 70 Then
            dWgtMul = 0.69
        ElseIf Vwire = 71 Then
            dWgtMul = 0.7
        ElseIf Vwire = 72 Then
            dWgtMul = 0.71
        ElseIf Vwire = 73 Then
            dWgtMul = 0.72
        ElseIf Vwire = 74 Then
            dWgtMul = 0.73
        ElseIf Vwire = 75 Then
            dWgtMul = 0.74
        ElseIf Vwire = 76 Then
            dWgtMul = 0.75
        ElseIf Vwire = 77 Then
            dWgtMul = 0.76
        ElseIf Vwire = 78 Then
            dWgtMul = 0.77
        ElseIf Vwire = 79 Then
            dWgtMul = 0.78
        ElseIf Vwire = 80 Then
            dWgtMul = 0.79
        ElseIf Vwire = 81 Then
            dWgtMul = 0.8
        ElseIf Vwire = 82 Then
            dWgtMul = 0.81
        ElseIf Vwire = 83 Then
            dWgtMul = 0.82
        ElseIf Vwire = 84 Then
            dWgtMul = 0.83
        ElseIf Vwire = 85 Then
            dWgtMul = 0.84
        ElseIf Vwire = 86 Then
            dWgtMul = 0.85
        ElseIf Vwire = 87 Then
            dWgtMul = 0.86
        ElseIf Vwire = 88 Then
            dWgtMul = 0.87
        ElseIf Vwire = 89 Then
            dWgtMul = 0.88
        ElseIf Vwire = 90 Then
            dWgtMul = 0.89
        ElseIf Vwire = 91 Then
            dWgtMul = 0.9
        ElseIf Vwire = 92 Then
            dWgtMul = 0.91
        ElseIf Vwire = 93 Then
            dWgtMul = 0.92
        ElseIf Vwire = 94 Then
            dWgtMul = 0.93
        ElseIf Vwire = 95 Then
            dWgtMul = 0.94
        ElseIf Vwire = 96 Then
            dWgtMul = 0.95
        ElseIf Vwire = 97 Then
            dWgtMul = 0.96
        ElseIf Vwire = 98 Then
            dWgtMul = 0.97
        ElseIf Vwire = 99 Then
            dWgtMul = 0.98
        ElseIf Vwire = 100 Then
            dWgtMul = 0.99
        ElseIf Vwire = 101 Then
            dWgtMul = 1
        ElseIf Vwire = 102 Then
            dWgtMul = 1
        End If

        ' The count is position + 1, so an unselected list (-1) gives 0 conductors. That means
        ' zero weight, zero tension and, through 0/0, a NaN maximum pulling length.
        dNumConduct = cboval4.SelectedIndex + 1

        ' Empty or non-numeric text stops Calc with a message, before any output box is updated.
        ' A negative length is accepted and flips the sign of the pulling tension.
        If Not IsNumeric(txtValues0.Text) Then
            MsgBox("Please enter the length as a number", MsgBoxStyle.Information, "EngCalc- Bluefield Labs")
            Exit Sub
        End If
        dLength = CDbl(txtValues0.Text)

        ' With neither Add nor Subtract chosen, dAddSubWgt stays 0, the weight fraction is dropped
        ' and only the base weight remains.
        Vwire = cboval5.SelectedIndex
        If Vwire = 0 Then
            dAddSubWgt = 1
        ElseIf Vwire = 1 Then
            dAddSubWgt = -1
        End If


        ' The angle is the list position in degrees. With nothing chosen it is -1 degree, not 0,
        ' and the next step divides by 57.29577951308 (180/π), so 30 degrees becomes 0.5236
        ' radians.
        dAngIncline = cboval6.SelectedIndex

        'Deg to Rad-----------------
        dAngRad = dAngIncline / 57.29577951308
        ' dIncUpDown enters twice: it signs the friction term in dInclineFactor = sin θ +
        ' dIncUpDown·μ·cos θ, and it multiplies the final pulling tension. Take 30 degrees, μ 0.5,
        ' length 100 and weight 0.0593. Up gives 0.5 + 0.433 = 0.933 and a tension of about 5.53.
        ' Down gives 0.5 - 0.433 = 0.067, then × -1, about -0.40. At 0 degrees both directions
        ' give 100 × 0.0593 × 0.5 ≈ 2.97. With no direction chosen the tension is 0.
        Vwire = cboval7.SelectedIndex
        If Vwire = 0 Then
            dIncUpDown = 1
        ElseIf Vwire = 1 Then
            dIncUpDown = -1
        End If

        '**********************
        '**Circular mil area***
        txtValOP0.Text = dCMA
        '**********************

        dInclineFactor = System.Math.Sin(dAngRad) + (dIncUpDown * dFricCof) * System.Math.Cos(dAngRad)

        ' dNWeight is the fraction added to or taken from the base weight: "1.10" with Add gives
        ' 1.10 times, with Subtract 0.90 times. The base weight is 7.854E-07 × CMA (π/4 × 10^-6
        ' square inch per circular mil) × conductors × 12 in/ft × dMatDensity. Three 12 AWG copper
        ' conductors give 0.0051287 × 3 × 12 × 0.321 ≈ 0.0593.
        dNWeight = dWgtMul * dAddSubWgt
        '**********************
        '**Total Weight of one foot of wire(s)***
        dWeightPerFoot = ((7.854E-07 * dCMA) * dNumConduct * 12 * dMatDensity) + dNWeight * ((7.854E-07 * dCMA) * dNumConduct * 12 * dMatDensity)
        '**********************

        txtValOP1.Text = dWeightPerFoot

        ' Up to three conductors keep the full CMA × dConDen × count, while four or more lose 20%.
        ' For 12 AWG copper, 3 conductors give 6530 × 0.008 × 3 = 156.72, and 4 give 208.96 -
        ' 41.79 = 167.17.
        If dNumConduct < 4 Then
            '**********************
            '**Maximum Pulling Tension Formula 1***
            dMaxPullTension = dCMA * dConDen * dNumConduct
            '**********************
        Else
            '**********************
            '**Maximum Pulling Tension Formula 2***
            dMaxPullTension = (dCMA * dConDen * dNumConduct) - (0.2 * (dCMA * dConDen * dNumConduct))
            '**********************
        End If
        ' Each Double goes into Text through the default number-to-string conversion, so a value
        ' such as 0.0592668… may be longer than the box shows. The GotFocus handlers repeat it in
        ' lblTitle.
        txtValOP2.Text = dMaxPullTension

        ' Maximum pulling length divides the tension before any 20% reduction by base weight per
        ' foot × μ, leaving out the dNWeight fraction. For 12 AWG copper, 3 conductors and μ 0.5,
        ' that is 156.72 / (0.0593 × 0.5) ≈ 5289. If μ or the material is unset, the divisor is 0
        ' and the result is Infinity or NaN instead of an exception.
        dAreaSqIn = 7.854E-07 * dCMA

        '**********************
        '**Maximum Pulling Length ***
        dMaxPullLength = (dCMA * dConDen * dNumConduct) / ((dAreaSqIn * 12 * dNumConduct * dMatDensity) * dFricCof)
        '**********************

        txtValOP3.Text = dMaxPullLength

        '**********************
        '**Pulling Tension***
        dPullTension = dIncUpDown * (dLength * dWeightPerFoot) * dInclineFactor
        '**********************

        txtValOP5.Text = dPullTension


        '**********************
        '**Reel Tension***
        dReelTension = dWeightPerFoot * 25
        '**********************

        txtValOP4.Text = dReelTension


        ' The hint appears only when the calculation starts from tab 0. The form then moves to tab
        ' 1, so a rerun from the results tab switches without the message.
        If TabControl1.SelectedIndex = 0 Then
            MsgBox("To see the full value please tap on the Labels next to the Output Value with Colored Background", MsgBoxStyle.OKOnly, "EngCalc- Bluefield Labs")
        End If
        'Show the Output
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' On focus, a non-empty output box shows "caption = value" in lblTitle, pairing lblValO1 to
    ''' lblValO6 with txtValOP0 to txtValOP5. An empty box leaves the title as it was.
    ''' </summary>
    Private Sub txtValOP0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP0.GotFocus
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

    ''' <summary>
    ''' This box holds the maximum pulling tension, already reduced by 20% when four or more
    ''' conductors are chosen.
    ''' </summary>
    Private Sub txtValOP2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP2.GotFocus
        If Len(txtValOP2.Text) > 0 Then
            lblTitle.Text = lblValO3.Text & " = " & txtValOP2.Text
            txtValOP2.Focus()
        End If
    End Sub

    Private Sub txtValOP3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP3.GotFocus
        If Len(txtValOP3.Text) > 0 Then
            lblTitle.Text = lblValO4.Text & " = " & txtValOP3.Text
            txtValOP3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This box holds the reel tension, 25 times the weight per foot, so 0.0593 shows as 1.4825.
    ''' </summary>
    Private Sub txtValOP4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP4.GotFocus
        If Len(txtValOP4.Text) > 0 Then
            lblTitle.Text = lblValO5.Text & " = " & txtValOP4.Text
            txtValOP4.Focus()
        End If
    End Sub

    Private Sub txtValOP5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP5.GotFocus
        If Len(txtValOP5.Text) > 0 Then
            lblTitle.Text = lblValO6.Text & " = " & txtValOP5.Text
            txtValOP5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each keypad digit handler appends one character through NumDisplay. No filtering happens on
    ''' this path, so a second dot is accepted here and only rejected later by the IsNumeric check.
    ''' </summary>
    Private Sub cmdNumPad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("1")
    End Sub

    Private Sub cmdNumPad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("2")
    End Sub

    Private Sub cmdNumPad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("3")
    End Sub

    Private Sub cmdNumPad4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("4")
    End Sub

    Private Sub cmdNumPad5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("5")
    End Sub

    Private Sub cmdNumPad6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("6")
    End Sub

    Private Sub cmdNumPad7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("7")
    End Sub

    Private Sub cmdNumPad8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("8")
    End Sub

    Private Sub cmdNumPad9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("9")
    End Sub

    Private Sub cmdNumPad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay("0")
    End Sub

    Private Sub cmdNumPadDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumDisplay(".")
    End Sub

    Private Function NumDisplay(ByVal strNV As String)
        For I = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then
                txtValues0.Text = txtValues0.Text & strNV
            End If
        Next I
    End Function

    ''' <summary>
    ''' Backspace removes the last character of the length box through MidValBS, under the same
    ''' bytCntrIndex1 = 1 condition as NumDisplay.
    ''' </summary>
    Private Sub cmdNumPadC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For I As Integer = bytCntrIndex1 To bytCntrIndex1
            If I = 1 Then txtValues0.Text = MidValBS(txtValues0.Text)
        Next I
    End Sub

    ''' <summary>
    ''' Focusing the length box makes it the keypad target.
    ''' </summary>
    Private Sub txtValues0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues0.GotFocus
        bytCntrIndex1 = 1
    End Sub

    ''' <summary>
    ''' Returns the text without its final character, so "12.5" becomes "12." and "12 " becomes
    ''' "12". For empty or all-space text the result is never assigned and returns Nothing, which
    ''' leaves the length box empty.
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String
        If (Len(Trim(strTxtVal)) > 0) Then
            MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
        End If
    End Function

    ''' <summary>
    ''' Clicking also makes the length box the keypad target and sets flgip. The KeyAscii test here
    ''' sees only the code left by the last key press.
    ''' </summary>
    Private Sub txtValues0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues0.Click
        flgip = 1
        bytCntrIndex1 = 1
        Dim valid As String = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(valid, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Key codes up to 26, such as backspace (8) and Enter (13), pass. Printable characters pass
    ''' only if they appear in "0123456789.-", and any other key is dropped by setting Handled, so
    ''' "a" (97) is dropped. Text such as "1.2.3" or "--5" still gets through and is rejected later
    ''' by IsNumeric.
    ''' </summary>
    Private Sub txtValues0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues0.KeyPress
        bytCntrIndex1 = 1
        Dim valid As String = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(valid, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Clears the length and all six results but keeps every list selection, so the next
    ''' calculation reuses them.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtValues0.Text = ""
        txtValOP0.Text = ""
        txtValOP1.Text = ""
        txtValOP2.Text = ""
        txtValOP3.Text = ""
        txtValOP4.Text = ""
        txtValOP5.Text = ""
    End Sub

    ''' <summary>
    ''' Marks the help form as open and shows the single hp instance, so repeated clicks bring up
    ''' the same form.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        hp.Show()

    End Sub

    ''' <summary>
    ''' The handler leaves e.Cancel as False, so closing goes ahead, and it does not close hp.
    ''' </summary>
    Private Sub frm4CableTension_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Switching tabs runs no code, so the results change only when MenuItem1_Click runs.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub
End Class
