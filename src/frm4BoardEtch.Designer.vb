Partial Class frm4BoardEtch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblValues1 As System.Windows.Forms.Label
    Friend WithEvents txtValues1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues2 As System.Windows.Forms.Label
    Friend WithEvents txtValues2 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues3 As System.Windows.Forms.Label
    Friend WithEvents txtValues3 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues4 As System.Windows.Forms.Label
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblTitle As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblValO1 As System.Windows.Forms.Label
    Friend WithEvents txtValOP1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO2 As System.Windows.Forms.Label
    Friend WithEvents txtValOP2 As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblValues1 = New System.Windows.Forms.Label
        Me.txtValues1 = New System.Windows.Forms.TextBox
        Me.lblValues2 = New System.Windows.Forms.Label
        Me.txtValues2 = New System.Windows.Forms.TextBox
        Me.lblValues3 = New System.Windows.Forms.Label
        Me.txtValues3 = New System.Windows.Forms.TextBox
        Me.lblValues4 = New System.Windows.Forms.Label
        Me.cboval0 = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblTitle = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblValO1 = New System.Windows.Forms.Label
        Me.txtValOP1 = New System.Windows.Forms.TextBox
        Me.lblValO2 = New System.Windows.Forms.Label
        Me.txtValOP2 = New System.Windows.Forms.TextBox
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
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.lblValues1)
        Me.TabPage1.Controls.Add(Me.txtValues1)
        Me.TabPage1.Controls.Add(Me.lblValues2)
        Me.TabPage1.Controls.Add(Me.txtValues2)
        Me.TabPage1.Controls.Add(Me.lblValues3)
        Me.TabPage1.Controls.Add(Me.txtValues3)
        Me.TabPage1.Controls.Add(Me.lblValues4)
        Me.TabPage1.Controls.Add(Me.cboval0)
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
        Me.Label1.Text = "PC Board Etch Trace Width"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-33, 30)
        Me.Panel2.Size = New System.Drawing.Size(298, 3)
        '
        'lblValues1
        '
        Me.lblValues1.Location = New System.Drawing.Point(4, 40)
        Me.lblValues1.Size = New System.Drawing.Size(124, 20)
        Me.lblValues1.Text = "Current (amp)"
        '
        'txtValues1
        '
        Me.txtValues1.Location = New System.Drawing.Point(130, 40)
        Me.txtValues1.Size = New System.Drawing.Size(98, 22)
        '
        'lblValues2
        '
        Me.lblValues2.Location = New System.Drawing.Point(4, 66)
        Me.lblValues2.Size = New System.Drawing.Size(124, 20)
        Me.lblValues2.Text = "Temperature rise (deg C)"
        '
        'txtValues2
        '
        Me.txtValues2.Location = New System.Drawing.Point(130, 66)
        Me.txtValues2.Size = New System.Drawing.Size(98, 22)
        '
        'lblValues3
        '
        Me.lblValues3.Location = New System.Drawing.Point(4, 92)
        Me.lblValues3.Size = New System.Drawing.Size(124, 20)
        Me.lblValues3.Text = "Copper weight (oz/ft2)"
        '
        'txtValues3
        '
        Me.txtValues3.Location = New System.Drawing.Point(130, 92)
        Me.txtValues3.Size = New System.Drawing.Size(98, 22)
        '
        'lblValues4
        '
        Me.lblValues4.Location = New System.Drawing.Point(4, 118)
        Me.lblValues4.Size = New System.Drawing.Size(124, 20)
        Me.lblValues4.Text = "Layer"
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(130, 118)
        Me.cboval0.Size = New System.Drawing.Size(98, 22)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblTitle)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.lblValO1)
        Me.TabPage2.Controls.Add(Me.txtValOP1)
        Me.TabPage2.Controls.Add(Me.lblValO2)
        Me.TabPage2.Controls.Add(Me.txtValOP2)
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
        Me.lblTitle.Text = "PC Board Etch Trace Width"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-6, 30)
        Me.Panel1.Size = New System.Drawing.Size(298, 3)
        '
        'lblValO1
        '
        Me.lblValO1.Location = New System.Drawing.Point(4, 42)
        Me.lblValO1.Size = New System.Drawing.Size(124, 30)
        Me.lblValO1.Text = "Cross-section area (mil2)"
        '
        'txtValOP1
        '
        Me.txtValOP1.BackColor = System.Drawing.Color.LightYellow
        Me.txtValOP1.Location = New System.Drawing.Point(130, 42)
        Me.txtValOP1.Size = New System.Drawing.Size(98, 22)
        '
        'lblValO2
        '
        Me.lblValO2.Location = New System.Drawing.Point(4, 76)
        Me.lblValO2.Size = New System.Drawing.Size(124, 30)
        Me.lblValO2.Text = "Trace width (mil)"
        '
        'txtValOP2
        '
        Me.txtValOP2.BackColor = System.Drawing.Color.LightYellow
        Me.txtValOP2.Location = New System.Drawing.Point(130, 76)
        Me.txtValOP2.Size = New System.Drawing.Size(98, 22)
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
        'frm4BoardEtch
        '
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "PC Board Etch Trace Width - EngCalc"

    End Sub

End Class
