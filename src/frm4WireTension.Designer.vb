Partial Public Class frm4WireTension
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtValues0 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtValOP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP0 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues7 As System.Windows.Forms.Label
    Friend WithEvents lblValues6 As System.Windows.Forms.Label
    Friend WithEvents lblValues5 As System.Windows.Forms.Label
    Friend WithEvents lblValues4 As System.Windows.Forms.Label
    Friend WithEvents lblValues3 As System.Windows.Forms.Label
    Friend WithEvents lblValues2 As System.Windows.Forms.Label
    Friend WithEvents lblValues1 As System.Windows.Forms.Label
    Friend WithEvents lblValO5 As System.Windows.Forms.Label
    Friend WithEvents lblValO4 As System.Windows.Forms.Label
    Friend WithEvents lblValO3 As System.Windows.Forms.Label
    Friend WithEvents lblValO2 As System.Windows.Forms.Label
    Friend WithEvents lblValO1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.TextBox
    Friend WithEvents IList2 As System.Windows.Forms.ImageList
    Friend WithEvents IList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm4WireTension))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboval5 = New System.Windows.Forms.ComboBox
        Me.txtValues0 = New System.Windows.Forms.TextBox
        Me.cboval4 = New System.Windows.Forms.ComboBox
        Me.cboval3 = New System.Windows.Forms.ComboBox
        Me.cboval2 = New System.Windows.Forms.ComboBox
        Me.cboval1 = New System.Windows.Forms.ComboBox
        Me.cboval0 = New System.Windows.Forms.ComboBox
        Me.lblValues7 = New System.Windows.Forms.Label
        Me.lblValues6 = New System.Windows.Forms.Label
        Me.lblValues5 = New System.Windows.Forms.Label
        Me.lblValues4 = New System.Windows.Forms.Label
        Me.lblValues3 = New System.Windows.Forms.Label
        Me.lblValues2 = New System.Windows.Forms.Label
        Me.lblValues1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblTitle = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtValOP4 = New System.Windows.Forms.TextBox
        Me.txtValOP3 = New System.Windows.Forms.TextBox
        Me.txtValOP2 = New System.Windows.Forms.TextBox
        Me.txtValOP1 = New System.Windows.Forms.TextBox
        Me.txtValOP0 = New System.Windows.Forms.TextBox
        Me.lblValO5 = New System.Windows.Forms.Label
        Me.lblValO4 = New System.Windows.Forms.Label
        Me.lblValO3 = New System.Windows.Forms.Label
        Me.lblValO2 = New System.Windows.Forms.Label
        Me.lblValO1 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.IList2 = New System.Windows.Forms.ImageList
        Me.IList1 = New System.Windows.Forms.ImageList
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 246)
        Me.TabPage1.Controls.Add(Me.Label1)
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
        Me.TabPage1.Size = New System.Drawing.Size(232, 220)
        Me.TabPage1.Text = "Input"
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(-4, 0)
        Me.Label1.MaxLength = 30
        Me.Label1.Multiline = True
        Me.Label1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Label1.Size = New System.Drawing.Size(240, 30)
        Me.Label1.Text = "Wire Tension Pull Calculator for Straight"
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-33, 30)
        Me.Panel2.Size = New System.Drawing.Size(298, 3)
        Me.cboval5.Location = New System.Drawing.Point(134, 192)
        Me.cboval5.Size = New System.Drawing.Size(98, 22)
        Me.txtValues0.Location = New System.Drawing.Point(134, 166)
        Me.txtValues0.Size = New System.Drawing.Size(98, 22)
        Me.txtValues0.Text = ""
        Me.cboval4.Location = New System.Drawing.Point(134, 140)
        Me.cboval4.Size = New System.Drawing.Size(98, 22)
        Me.cboval3.Location = New System.Drawing.Point(134, 114)
        Me.cboval3.Size = New System.Drawing.Size(98, 22)
        Me.cboval2.Location = New System.Drawing.Point(134, 88)
        Me.cboval2.Size = New System.Drawing.Size(98, 22)
        Me.cboval1.Location = New System.Drawing.Point(134, 62)
        Me.cboval1.Size = New System.Drawing.Size(98, 22)
        Me.cboval0.Location = New System.Drawing.Point(134, 36)
        Me.cboval0.Size = New System.Drawing.Size(98, 22)
        Me.lblValues7.Location = New System.Drawing.Point(4, 192)
        Me.lblValues7.Size = New System.Drawing.Size(128, 20)
        Me.lblValues7.Text = "Adder-Subtractor "
        Me.lblValues6.Location = New System.Drawing.Point(4, 166)
        Me.lblValues6.Size = New System.Drawing.Size(128, 20)
        Me.lblValues6.Text = "Length (ft) "
        Me.lblValues5.Location = New System.Drawing.Point(4, 140)
        Me.lblValues5.Size = New System.Drawing.Size(128, 20)
        Me.lblValues5.Text = "Number of Conductors "
        Me.lblValues4.Location = New System.Drawing.Point(4, 114)
        Me.lblValues4.Size = New System.Drawing.Size(128, 20)
        Me.lblValues4.Text = "Weight Multiplier"
        Me.lblValues3.Location = New System.Drawing.Point(4, 88)
        Me.lblValues3.Size = New System.Drawing.Size(128, 20)
        Me.lblValues3.Text = "Coefficient of Friction "
        Me.lblValues2.Location = New System.Drawing.Point(4, 62)
        Me.lblValues2.Size = New System.Drawing.Size(128, 20)
        Me.lblValues2.Text = "Size"
        Me.lblValues1.Location = New System.Drawing.Point(4, 36)
        Me.lblValues1.Size = New System.Drawing.Size(128, 20)
        Me.lblValues1.Text = "Material"
        Me.TabPage2.Controls.Add(Me.lblTitle)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.txtValOP4)
        Me.TabPage2.Controls.Add(Me.txtValOP3)
        Me.TabPage2.Controls.Add(Me.txtValOP2)
        Me.TabPage2.Controls.Add(Me.txtValOP1)
        Me.TabPage2.Controls.Add(Me.txtValOP0)
        Me.TabPage2.Controls.Add(Me.lblValO5)
        Me.TabPage2.Controls.Add(Me.lblValO4)
        Me.TabPage2.Controls.Add(Me.lblValO3)
        Me.TabPage2.Controls.Add(Me.lblValO2)
        Me.TabPage2.Controls.Add(Me.lblValO1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(232, 220)
        Me.TabPage2.Text = "Output"
        Me.lblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTitle.Location = New System.Drawing.Point(-4, 0)
        Me.lblTitle.MaxLength = 30
        Me.lblTitle.Multiline = True
        Me.lblTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblTitle.Size = New System.Drawing.Size(240, 30)
        Me.lblTitle.Text = "Wire Tension Pull Calculator for Straight"
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-6, 30)
        Me.Panel1.Size = New System.Drawing.Size(298, 3)
        Me.txtValOP4.Location = New System.Drawing.Point(132, 174)
        Me.txtValOP4.Text = ""
        Me.txtValOP3.Location = New System.Drawing.Point(132, 140)
        Me.txtValOP3.Text = ""
        Me.txtValOP2.Location = New System.Drawing.Point(132, 106)
        Me.txtValOP2.Text = ""
        Me.txtValOP1.Location = New System.Drawing.Point(132, 72)
        Me.txtValOP1.Text = ""
        Me.txtValOP0.Location = New System.Drawing.Point(132, 38)
        Me.txtValOP0.Text = ""
        Me.lblValO5.Location = New System.Drawing.Point(4, 174)
        Me.lblValO5.Size = New System.Drawing.Size(124, 30)
        Me.lblValO5.Text = "Pulling Tension (lb)"
        Me.lblValO4.Location = New System.Drawing.Point(4, 140)
        Me.lblValO4.Size = New System.Drawing.Size(124, 30)
        Me.lblValO4.Text = "Maximum Pulling Length (ft)"
        Me.lblValO3.Location = New System.Drawing.Point(4, 106)
        Me.lblValO3.Size = New System.Drawing.Size(124, 30)
        Me.lblValO3.Text = "Maximum Pulling Tension (lb)"
        Me.lblValO2.Location = New System.Drawing.Point(4, 72)
        Me.lblValO2.Size = New System.Drawing.Size(124, 30)
        Me.lblValO2.Text = "Total Weight of one foot of wire(s)"
        Me.lblValO1.Location = New System.Drawing.Point(4, 38)
        Me.lblValO1.Size = New System.Drawing.Size(124, 30)
        Me.lblValO1.Text = "Circular mil area "
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.Text = "Calc  |"
        Me.MenuItem3.Text = "Clear   |"
        Me.IList2.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.IList2.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.IList2.ImageSize = New System.Drawing.Size(41, 20)
        Me.IList1.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource14"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource15"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource16"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource17"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource18"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource19"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource20"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource21"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource22"), System.Drawing.Image))
        Me.IList1.Images.Add(CType(resources.GetObject("resource23"), System.Drawing.Image))
        Me.IList1.ImageSize = New System.Drawing.Size(17, 20)
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.MainMenu1
        Me.ClientSize = New System.Drawing.Size(240, 270)
        Me.MinimizeBox = False
        Me.Text = "Wire Tension - EngCalc "

    End Sub

End Class
