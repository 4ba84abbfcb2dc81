Partial Class frmFormulaDisp1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues1 As System.Windows.Forms.Label
    Friend WithEvents txtValues1 As System.Windows.Forms.TextBox
    Friend WithEvents bunit1 As System.Windows.Forms.Button
    Friend WithEvents lblValues2 As System.Windows.Forms.Label
    Friend WithEvents txtValues2 As System.Windows.Forms.TextBox
    Friend WithEvents bunit2 As System.Windows.Forms.Button
    Friend WithEvents lblValues3 As System.Windows.Forms.Label
    Friend WithEvents txtValues3 As System.Windows.Forms.TextBox
    Friend WithEvents bunit3 As System.Windows.Forms.Button
    Friend WithEvents lblValues4 As System.Windows.Forms.Label
    Friend WithEvents txtValues4 As System.Windows.Forms.TextBox
    Friend WithEvents bunit4 As System.Windows.Forms.Button
    Friend WithEvents lblValues5 As System.Windows.Forms.Label
    Friend WithEvents txtValues5 As System.Windows.Forms.TextBox
    Friend WithEvents bunit5 As System.Windows.Forms.Button
    Friend WithEvents lblValues6 As System.Windows.Forms.Label
    Friend WithEvents txtValues6 As System.Windows.Forms.TextBox
    Friend WithEvents bunit6 As System.Windows.Forms.Button
    Friend WithEvents lblValues7 As System.Windows.Forms.Label
    Friend WithEvents txtValues7 As System.Windows.Forms.TextBox
    Friend WithEvents bunit7 As System.Windows.Forms.Button
    Friend WithEvents lblValues8 As System.Windows.Forms.Label
    Friend WithEvents txtValues8 As System.Windows.Forms.TextBox
    Friend WithEvents bunit8 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblValO1 As System.Windows.Forms.Label
    Friend WithEvents txtValOP1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO2 As System.Windows.Forms.Label
    Friend WithEvents txtValOP2 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO3 As System.Windows.Forms.Label
    Friend WithEvents txtValOP3 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO4 As System.Windows.Forms.Label
    Friend WithEvents txtValOP4 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO5 As System.Windows.Forms.Label
    Friend WithEvents txtValOP5 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO6 As System.Windows.Forms.Label
    Friend WithEvents txtValOP6 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO7 As System.Windows.Forms.Label
    Friend WithEvents txtValOP7 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO8 As System.Windows.Forms.Label
    Friend WithEvents txtValOP8 As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.TextBox
        Me.lblValues1 = New System.Windows.Forms.Label
        Me.txtValues1 = New System.Windows.Forms.TextBox
        Me.bunit1 = New System.Windows.Forms.Button
        Me.lblValues2 = New System.Windows.Forms.Label
        Me.txtValues2 = New System.Windows.Forms.TextBox
        Me.bunit2 = New System.Windows.Forms.Button
        Me.lblValues3 = New System.Windows.Forms.Label
        Me.txtValues3 = New System.Windows.Forms.TextBox
        Me.bunit3 = New System.Windows.Forms.Button
        Me.lblValues4 = New System.Windows.Forms.Label
        Me.txtValues4 = New System.Windows.Forms.TextBox
        Me.bunit4 = New System.Windows.Forms.Button
        Me.lblValues5 = New System.Windows.Forms.Label
        Me.txtValues5 = New System.Windows.Forms.TextBox
        Me.bunit5 = New System.Windows.Forms.Button
        Me.lblValues6 = New System.Windows.Forms.Label
        Me.txtValues6 = New System.Windows.Forms.TextBox
        Me.bunit6 = New System.Windows.Forms.Button
        Me.lblValues7 = New System.Windows.Forms.Label
        Me.txtValues7 = New System.Windows.Forms.TextBox
        Me.bunit7 = New System.Windows.Forms.Button
        Me.lblValues8 = New System.Windows.Forms.Label
        Me.txtValues8 = New System.Windows.Forms.TextBox
        Me.bunit8 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblTitle = New System.Windows.Forms.TextBox
        Me.lblValO1 = New System.Windows.Forms.Label
        Me.txtValOP1 = New System.Windows.Forms.TextBox
        Me.lblValO2 = New System.Windows.Forms.Label
        Me.txtValOP2 = New System.Windows.Forms.TextBox
        Me.lblValO3 = New System.Windows.Forms.Label
        Me.txtValOP3 = New System.Windows.Forms.TextBox
        Me.lblValO4 = New System.Windows.Forms.Label
        Me.txtValOP4 = New System.Windows.Forms.TextBox
        Me.lblValO5 = New System.Windows.Forms.Label
        Me.txtValOP5 = New System.Windows.Forms.TextBox
        Me.lblValO6 = New System.Windows.Forms.Label
        Me.txtValOP6 = New System.Windows.Forms.TextBox
        Me.lblValO7 = New System.Windows.Forms.Label
        Me.txtValOP7 = New System.Windows.Forms.TextBox
        Me.lblValO8 = New System.Windows.Forms.Label
        Me.txtValOP8 = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 246)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblValues1)
        Me.TabPage1.Controls.Add(Me.txtValues1)
        Me.TabPage1.Controls.Add(Me.bunit1)
        Me.TabPage1.Controls.Add(Me.lblValues2)
        Me.TabPage1.Controls.Add(Me.txtValues2)
        Me.TabPage1.Controls.Add(Me.bunit2)
        Me.TabPage1.Controls.Add(Me.lblValues3)
        Me.TabPage1.Controls.Add(Me.txtValues3)
        Me.TabPage1.Controls.Add(Me.bunit3)
        Me.TabPage1.Controls.Add(Me.lblValues4)
        Me.TabPage1.Controls.Add(Me.txtValues4)
        Me.TabPage1.Controls.Add(Me.bunit4)
        Me.TabPage1.Controls.Add(Me.lblValues5)
        Me.TabPage1.Controls.Add(Me.txtValues5)
        Me.TabPage1.Controls.Add(Me.bunit5)
        Me.TabPage1.Controls.Add(Me.lblValues6)
        Me.TabPage1.Controls.Add(Me.txtValues6)
        Me.TabPage1.Controls.Add(Me.bunit6)
        Me.TabPage1.Controls.Add(Me.lblValues7)
        Me.TabPage1.Controls.Add(Me.txtValues7)
        Me.TabPage1.Controls.Add(Me.bunit7)
        Me.TabPage1.Controls.Add(Me.lblValues8)
        Me.TabPage1.Controls.Add(Me.txtValues8)
        Me.TabPage1.Controls.Add(Me.bunit8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(232, 220)
        Me.TabPage1.Text = "Input"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Multiline = True
        Me.Label1.ReadOnly = True
        Me.Label1.Size = New System.Drawing.Size(240, 30)
        Me.Label1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblValues1
        '
        Me.lblValues1.Location = New System.Drawing.Point(2, 34)
        Me.lblValues1.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues1
        '
        Me.txtValues1.Location = New System.Drawing.Point(132, 34)
        Me.txtValues1.Size = New System.Drawing.Size(74, 20)
        '
        'bunit1
        '
        Me.bunit1.Location = New System.Drawing.Point(208, 34)
        Me.bunit1.Size = New System.Drawing.Size(22, 20)
        Me.bunit1.Text = "u"
        '
        'lblValues2
        '
        Me.lblValues2.Location = New System.Drawing.Point(2, 57)
        Me.lblValues2.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues2
        '
        Me.txtValues2.Location = New System.Drawing.Point(132, 57)
        Me.txtValues2.Size = New System.Drawing.Size(74, 20)
        '
        'bunit2
        '
        Me.bunit2.Location = New System.Drawing.Point(208, 57)
        Me.bunit2.Size = New System.Drawing.Size(22, 20)
        Me.bunit2.Text = "u"
        '
        'lblValues3
        '
        Me.lblValues3.Location = New System.Drawing.Point(2, 80)
        Me.lblValues3.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues3
        '
        Me.txtValues3.Location = New System.Drawing.Point(132, 80)
        Me.txtValues3.Size = New System.Drawing.Size(74, 20)
        '
        'bunit3
        '
        Me.bunit3.Location = New System.Drawing.Point(208, 80)
        Me.bunit3.Size = New System.Drawing.Size(22, 20)
        Me.bunit3.Text = "u"
        '
        'lblValues4
        '
        Me.lblValues4.Location = New System.Drawing.Point(2, 103)
        Me.lblValues4.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues4
        '
        Me.txtValues4.Location = New System.Drawing.Point(132, 103)
        Me.txtValues4.Size = New System.Drawing.Size(74, 20)
        '
        'bunit4
        '
        Me.bunit4.Location = New System.Drawing.Point(208, 103)
        Me.bunit4.Size = New System.Drawing.Size(22, 20)
        Me.bunit4.Text = "u"
        '
        'lblValues5
        '
        Me.lblValues5.Location = New System.Drawing.Point(2, 126)
        Me.lblValues5.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues5
        '
        Me.txtValues5.Location = New System.Drawing.Point(132, 126)
        Me.txtValues5.Size = New System.Drawing.Size(74, 20)
        '
        'bunit5
        '
        Me.bunit5.Location = New System.Drawing.Point(208, 126)
        Me.bunit5.Size = New System.Drawing.Size(22, 20)
        Me.bunit5.Text = "u"
        '
        'lblValues6
        '
        Me.lblValues6.Location = New System.Drawing.Point(2, 149)
        Me.lblValues6.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues6
        '
        Me.txtValues6.Location = New System.Drawing.Point(132, 149)
        Me.txtValues6.Size = New System.Drawing.Size(74, 20)
        '
        'bunit6
        '
        Me.bunit6.Location = New System.Drawing.Point(208, 149)
        Me.bunit6.Size = New System.Drawing.Size(22, 20)
        Me.bunit6.Text = "u"
        '
        'lblValues7
        '
        Me.lblValues7.Location = New System.Drawing.Point(2, 172)
        Me.lblValues7.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues7
        '
        Me.txtValues7.Location = New System.Drawing.Point(132, 172)
        Me.txtValues7.Size = New System.Drawing.Size(74, 20)
        '
        'bunit7
        '
        Me.bunit7.Location = New System.Drawing.Point(208, 172)
        Me.bunit7.Size = New System.Drawing.Size(22, 20)
        Me.bunit7.Text = "u"
        '
        'lblValues8
        '
        Me.lblValues8.Location = New System.Drawing.Point(2, 195)
        Me.lblValues8.Size = New System.Drawing.Size(128, 20)
        '
        'txtValues8
        '
        Me.txtValues8.Location = New System.Drawing.Point(132, 195)
        Me.txtValues8.Size = New System.Drawing.Size(74, 20)
        '
        'bunit8
        '
        Me.bunit8.Location = New System.Drawing.Point(208, 195)
        Me.bunit8.Size = New System.Drawing.Size(22, 20)
        Me.bunit8.Text = "u"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblTitle)
        Me.TabPage2.Controls.Add(Me.lblValO1)
        Me.TabPage2.Controls.Add(Me.txtValOP1)
        Me.TabPage2.Controls.Add(Me.lblValO2)
        Me.TabPage2.Controls.Add(Me.txtValOP2)
        Me.TabPage2.Controls.Add(Me.lblValO3)
        Me.TabPage2.Controls.Add(Me.txtValOP3)
        Me.TabPage2.Controls.Add(Me.lblValO4)
        Me.TabPage2.Controls.Add(Me.txtValOP4)
        Me.TabPage2.Controls.Add(Me.lblValO5)
        Me.TabPage2.Controls.Add(Me.txtValOP5)
        Me.TabPage2.Controls.Add(Me.lblValO6)
        Me.TabPage2.Controls.Add(Me.txtValOP6)
        Me.TabPage2.Controls.Add(Me.lblValO7)
        Me.TabPage2.Controls.Add(Me.txtValOP7)
        Me.TabPage2.Controls.Add(Me.lblValO8)
        Me.TabPage2.Controls.Add(Me.txtValOP8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(232, 220)
        Me.TabPage2.Text = "Output"
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTitle.Multiline = True
        Me.lblTitle.ReadOnly = True
        Me.lblTitle.Size = New System.Drawing.Size(240, 30)
        Me.lblTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblValO1
        '
        Me.lblValO1.Location = New System.Drawing.Point(2, 34)
        Me.lblValO1.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP1
        '
        Me.txtValOP1.Location = New System.Drawing.Point(132, 34)
        Me.txtValOP1.Size = New System.Drawing.Size(98, 20)
        '
        'lblValO2
        '
        Me.lblValO2.Location = New System.Drawing.Point(2, 57)
        Me.lblValO2.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP2
        '
        Me.txtValOP2.Location = New System.Drawing.Point(132, 57)
        Me.txtValOP2.Size = New System.Drawing.Size(98, 20)
        '
        'lblValO3
        '
        Me.lblValO3.Location = New System.Drawing.Point(2, 80)
        Me.lblValO3.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP3
        '
        Me.txtValOP3.Location = New System.Drawing.Point(132, 80)
        Me.txtValOP3.Size = New System.Drawing.Size(98, 20)
        '
        'lblValO4
        '
        Me.lblValO4.Location = New System.Drawing.Point(2, 103)
        Me.lblValO4.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP4
        '
        Me.txtValOP4.Location = New System.Drawing.Point(132, 103)
        Me.txtValOP4.Size = New System.Drawing.Size(98, 20)
        '
        'lblValO5
        '
        Me.lblValO5.Location = New System.Drawing.Point(2, 126)
        Me.lblValO5.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP5
        '
        Me.txtValOP5.Location = New System.Drawing.Point(132, 126)
        Me.txtValOP5.Size = New System.Drawing.Size(98, 20)
        '
        'lblValO6
        '
        Me.lblValO6.Location = New System.Drawing.Point(2, 149)
        Me.lblValO6.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP6
        '
        Me.txtValOP6.Location = New System.Drawing.Point(132, 149)
        Me.txtValOP6.Size = New System.Drawing.Size(98, 20)
        '
        'lblValO7
        '
        Me.lblValO7.Location = New System.Drawing.Point(2, 172)
        Me.lblValO7.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP7
        '
        Me.txtValOP7.Location = New System.Drawing.Point(132, 172)
        Me.txtValOP7.Size = New System.Drawing.Size(98, 20)
        '
        'lblValO8
        '
        Me.lblValO8.Location = New System.Drawing.Point(2, 195)
        Me.lblValO8.Size = New System.Drawing.Size(128, 20)
        '
        'txtValOP8
        '
        Me.txtValOP8.Location = New System.Drawing.Point(132, 195)
        Me.txtValOP8.Size = New System.Drawing.Size(98, 20)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Calc  |"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Clear   |"
        '
        'frmFormulaDisp1
        '
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Formula - EngCalc"

    End Sub

End Class
