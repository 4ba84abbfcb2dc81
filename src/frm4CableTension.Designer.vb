Partial Class frm4CableTension
#Region "Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.TextBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtValues0 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtValOP0 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP5 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues1 As System.Windows.Forms.Label
    Friend WithEvents lblValues2 As System.Windows.Forms.Label
    Friend WithEvents lblValues3 As System.Windows.Forms.Label
    Friend WithEvents lblValues4 As System.Windows.Forms.Label
    Friend WithEvents lblValues5 As System.Windows.Forms.Label
    Friend WithEvents lblValues6 As System.Windows.Forms.Label
    Friend WithEvents lblValues7 As System.Windows.Forms.Label
    Friend WithEvents lblValues8 As System.Windows.Forms.Label
    Friend WithEvents lblValues9 As System.Windows.Forms.Label
    Friend WithEvents lblValO1 As System.Windows.Forms.Label
    Friend WithEvents lblValO2 As System.Windows.Forms.Label
    Friend WithEvents lblValO3 As System.Windows.Forms.Label
    Friend WithEvents lblValO4 As System.Windows.Forms.Label
    Friend WithEvents lblValO5 As System.Windows.Forms.Label
    Friend WithEvents lblValO6 As System.Windows.Forms.Label
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle As System.Windows.Forms.TextBox

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
me.TabControl1 = new System.Windows.Forms.TabControl
me.TabPage1 = new System.Windows.Forms.TabPage
me.Label1 = new System.Windows.Forms.TextBox
me.cboval7 = new System.Windows.Forms.ComboBox
me.cboval6 = new System.Windows.Forms.ComboBox
me.lblValues9 = new System.Windows.Forms.Label
me.lblValues8 = new System.Windows.Forms.Label
me.Panel2 = new System.Windows.Forms.Panel
me.cboval5 = new System.Windows.Forms.ComboBox
me.txtValues0 = new System.Windows.Forms.TextBox
me.cboval4 = new System.Windows.Forms.ComboBox
me.cboval3 = new System.Windows.Forms.ComboBox
me.cboval2 = new System.Windows.Forms.ComboBox
me.cboval1 = new System.Windows.Forms.ComboBox
me.cboval0 = new System.Windows.Forms.ComboBox
me.lblValues7 = new System.Windows.Forms.Label
me.lblValues6 = new System.Windows.Forms.Label
me.lblValues5 = new System.Windows.Forms.Label
me.lblValues4 = new System.Windows.Forms.Label
me.lblValues3 = new System.Windows.Forms.Label
me.lblValues2 = new System.Windows.Forms.Label
me.lblValues1 = new System.Windows.Forms.Label
me.TabPage2 = new System.Windows.Forms.TabPage
me.lblTitle = new System.Windows.Forms.TextBox
me.txtValOP5 = new System.Windows.Forms.TextBox
me.lblValO5 = new System.Windows.Forms.Label
me.Panel1 = new System.Windows.Forms.Panel
me.txtValOP4 = new System.Windows.Forms.TextBox
me.txtValOP3 = new System.Windows.Forms.TextBox
me.txtValOP2 = new System.Windows.Forms.TextBox
me.txtValOP1 = new System.Windows.Forms.TextBox
me.txtValOP0 = new System.Windows.Forms.TextBox
me.lblValO6 = new System.Windows.Forms.Label
me.lblValO4 = new System.Windows.Forms.Label
me.lblValO3 = new System.Windows.Forms.Label
me.lblValO2 = new System.Windows.Forms.Label
me.lblValO1 = new System.Windows.Forms.Label
me.MainMenu1 = new System.Windows.Forms.MainMenu
me.MenuItem1 = new System.Windows.Forms.MenuItem
me.MenuItem3 = new System.Windows.Forms.MenuItem
Me.TabControl1.Controls.Add(Me.TabPage1)
Me.TabControl1.Controls.Add(Me.TabPage2)
Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(240, 268)
Me.TabPage1.Controls.Add(Me.Label1)
Me.TabPage1.Controls.Add(Me.cboval7)
Me.TabPage1.Controls.Add(Me.cboval6)
Me.TabPage1.Controls.Add(Me.lblValues9)
Me.TabPage1.Controls.Add(Me.lblValues8)
Me.TabPage1.Controls.Add(Me.Panel2)
Me.TabPage1.Controls.Add(Me.cboval5)
Me.TabPage1.Controls.Add(Me.txtValues0)
Me.TabPage1.Controls.Add(Me.cboval4)
Me.TabPage1.Controls.Add(Me.cboval3)
Me.TabPage1.Controls.Add(Me.cboval2)
Me.TabPage1.Controls.Add(Me.cboval1)
Me.TabPage1.Controls.Add(Me.cboval0)
Me.TabPage1.Controls.Add(Me.lblValues7)
Me.TabPage1.Controls.Add(Me.lblValues6)
Me.TabPage1.Controls.Add(Me.lblValues5)
Me.TabPage1.Controls.Add(Me.lblValues4)
Me.TabPage1.Controls.Add(Me.lblValues3)
Me.TabPage1.Controls.Add(Me.lblValues2)
Me.TabPage1.Controls.Add(Me.lblValues1)
    Me.TabPage1.Location = New System.Drawing.Point(4, 4)
    Me.TabPage1.Size = New System.Drawing.Size(232, 242)
Me.TabPage1.Text = "Input"
    Me.Label1.BackColor = System.Drawing.Color.Gainsboro
Me.Label1.MaxLength = 30
Me.Label1.Multiline = True
Me.Label1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
Me.Label1.Size = New System.Drawing.Size(236, 30)
Me.Label1.Text = "Cable Tension Pull Calculator for Straight Pulls "
    Me.cboval7.Location = New System.Drawing.Point(134, 216)
    Me.cboval7.Size = New System.Drawing.Size(98, 22)
    Me.cboval6.Location = New System.Drawing.Point(134, 194)
    Me.cboval6.Size = New System.Drawing.Size(98, 22)
    Me.lblValues9.Location = New System.Drawing.Point(4, 216)
    Me.lblValues9.Size = New System.Drawing.Size(128, 20)
    Me.lblValues9.Text = "Incline up-down "
    Me.lblValues8.Location = New System.Drawing.Point(4, 194)
    Me.lblValues8.Size = New System.Drawing.Size(128, 20)
    Me.lblValues8.Text = "Degrees of incline"
    Me.Panel2.BackColor = System.Drawing.Color.Black
    Me.Panel2.Location = New System.Drawing.Point(-33, 30)
    Me.Panel2.Size = New System.Drawing.Size(298, 3)
    Me.cboval5.Location = New System.Drawing.Point(134, 172)
    Me.cboval5.Size = New System.Drawing.Size(98, 22)
    Me.txtValues0.Location = New System.Drawing.Point(134, 148)
    Me.txtValues0.Size = New System.Drawing.Size(98, 22)
    Me.txtValues0.Text = ""
    Me.cboval4.Location = New System.Drawing.Point(134, 126)
    Me.cboval4.Size = New System.Drawing.Size(98, 22)
    Me.cboval3.Location = New System.Drawing.Point(134, 104)
    Me.cboval3.Size = New System.Drawing.Size(98, 22)
    Me.cboval2.Location = New System.Drawing.Point(134, 82)
    Me.cboval2.Size = New System.Drawing.Size(98, 22)
    Me.cboval1.Location = New System.Drawing.Point(134, 60)
    Me.cboval1.Size = New System.Drawing.Size(98, 22)
    Me.cboval0.Location = New System.Drawing.Point(134, 38)
    Me.cboval0.Size = New System.Drawing.Size(98, 22)
    Me.lblValues7.Location = New System.Drawing.Point(4, 172)
    Me.lblValues7.Size = New System.Drawing.Size(128, 20)
    Me.lblValues7.Text = "Add-Sub Weight "
    Me.lblValues6.Location = New System.Drawing.Point(4, 150)
    Me.lblValues6.Size = New System.Drawing.Size(128, 20)
    Me.lblValues6.Text = "Length (ft)"
    Me.lblValues5.Location = New System.Drawing.Point(4, 128)
    Me.lblValues5.Size = New System.Drawing.Size(128, 20)
    Me.lblValues5.Text = "Number of Conductors "
    Me.lblValues4.Location = New System.Drawing.Point(4, 106)
    Me.lblValues4.Size = New System.Drawing.Size(128, 20)
    Me.lblValues4.Text = "Weight Multiplier"
    Me.lblValues3.Location = New System.Drawing.Point(4, 84)
    Me.lblValues3.Size = New System.Drawing.Size(128, 20)
    Me.lblValues3.Text = "Coefficient of Friction "
    Me.lblValues2.Location = New System.Drawing.Point(4, 62)
    Me.lblValues2.Size = New System.Drawing.Size(128, 20)
    Me.lblValues2.Text = "Size"
    Me.lblValues1.Location = New System.Drawing.Point(4, 40)
    Me.lblValues1.Size = New System.Drawing.Size(128, 20)
    Me.lblValues1.Text = "Material"
Me.TabPage2.Controls.Add(Me.lblTitle)
Me.TabPage2.Controls.Add(Me.txtValOP5)
Me.TabPage2.Controls.Add(Me.lblValO5)
Me.TabPage2.Controls.Add(Me.Panel1)
Me.TabPage2.Controls.Add(Me.txtValOP4)
Me.TabPage2.Controls.Add(Me.txtValOP3)
Me.TabPage2.Controls.Add(Me.txtValOP2)
Me.TabPage2.Controls.Add(Me.txtValOP1)
Me.TabPage2.Controls.Add(Me.txtValOP0)
Me.TabPage2.Controls.Add(Me.lblValO6)
Me.TabPage2.Controls.Add(Me.lblValO4)
Me.TabPage2.Controls.Add(Me.lblValO3)
Me.TabPage2.Controls.Add(Me.lblValO2)
Me.TabPage2.Controls.Add(Me.lblValO1)
    Me.TabPage2.Location = New System.Drawing.Point(4, 4)
    Me.TabPage2.Size = New System.Drawing.Size(232, 242)
Me.TabPage2.Text = "Output"
    Me.lblTitle.BackColor = System.Drawing.Color.Gainsboro
Me.lblTitle.MaxLength = 30
Me.lblTitle.Multiline = True
Me.lblTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
Me.lblTitle.Size = New System.Drawing.Size(236, 30)
Me.lblTitle.Text = "Cable Tension Pull Calculator for Straight Pulls "
    Me.txtValOP5.Location = New System.Drawing.Point(132, 200)
Me.txtValOP5.Text = ""
    Me.lblValO5.Location = New System.Drawing.Point(2, 168)
    Me.lblValO5.Size = New System.Drawing.Size(126, 30)
Me.lblValO5.Text = "Reel Tension (lb)"
    Me.Panel1.BackColor = System.Drawing.Color.Black
Me.Panel1.Location = New System.Drawing.Point(-6, 30)
    Me.Panel1.Size = New System.Drawing.Size(298, 3)
    Me.txtValOP4.Location = New System.Drawing.Point(132, 168)
Me.txtValOP4.Text = ""
    Me.txtValOP3.Location = New System.Drawing.Point(132, 136)
Me.txtValOP3.Text = ""
    Me.txtValOP2.Location = New System.Drawing.Point(132, 104)
Me.txtValOP2.Text = ""
    Me.txtValOP1.Location = New System.Drawing.Point(132, 72)
Me.txtValOP1.Text = ""
    Me.txtValOP0.Location = New System.Drawing.Point(132, 40)
Me.txtValOP0.Text = ""
    Me.lblValO6.Location = New System.Drawing.Point(2, 200)
    Me.lblValO6.Size = New System.Drawing.Size(126, 30)
Me.lblValO6.Text = "Pulling Tension (lb)"
    Me.lblValO4.Location = New System.Drawing.Point(2, 136)
    Me.lblValO4.Size = New System.Drawing.Size(126, 30)
Me.lblValO4.Text = "Maximum Pulling Length (ft)"
    Me.lblValO3.Location = New System.Drawing.Point(2, 104)
    Me.lblValO3.Size = New System.Drawing.Size(126, 30)
Me.lblValO3.Text = "Maximum Pulling Tension (lb)"
    Me.lblValO2.Location = New System.Drawing.Point(2, 72)
    Me.lblValO2.Size = New System.Drawing.Size(126, 30)
Me.lblValO2.Text = "Total Weight of one foot of wire(s)"
    Me.lblValO1.Location = New System.Drawing.Point(2, 40)
    Me.lblValO1.Size = New System.Drawing.Size(126, 30)
Me.lblValO1.Text = "Circular mil area "
Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
Me.MenuItem1.Text = "Calc  |"
Me.MenuItem3.Text = "Clear   |"
    Me.Controls.Add(Me.TabControl1)
Me.Menu = Me.MainMenu1
Me.MinimizeBox = False
Me.Text = "Cable Tension - EngCalc"
End Sub
#End Region
End Class
