Partial Class frm4RFSignal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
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
    Friend WithEvents ibutdec As PictureButton
    Friend WithEvents ibacksp As PictureButton

    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtValues0 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtValOP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP0 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues1 As System.Windows.Forms.Label
    Friend WithEvents lblValO2 As System.Windows.Forms.Label
    Friend WithEvents lblValO1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtValOP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP5 As System.Windows.Forms.TextBox
    Friend WithEvents QuarterWaveButton As System.Windows.Forms.Button
    Friend WithEvents HalfWaveButton As System.Windows.Forms.Button
    Friend WithEvents FiveEighthsWaveButton As System.Windows.Forms.Button
    Friend WithEvents ThreeQuarterWaveButton As System.Windows.Forms.Button
    Friend WithEvents FullWaveButton As System.Windows.Forms.Button
    Friend WithEvents lblValO6 As System.Windows.Forms.Label
    Friend WithEvents lblValO5 As System.Windows.Forms.Label
    Friend WithEvents lblValO4 As System.Windows.Forms.Label
    Friend WithEvents lblValO3 As System.Windows.Forms.Label
    Friend WithEvents IList2 As System.Windows.Forms.ImageList
    Friend WithEvents IList1 As System.Windows.Forms.ImageList

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm4RFSignal))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.QuarterWaveButton = New System.Windows.Forms.Button
        Me.HalfWaveButton = New System.Windows.Forms.Button
        Me.FiveEighthsWaveButton = New System.Windows.Forms.Button
        Me.ThreeQuarterWaveButton = New System.Windows.Forms.Button
        Me.FullWaveButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtValues0 = New System.Windows.Forms.TextBox
        Me.lblValues1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblValO6 = New System.Windows.Forms.Label
        Me.txtValOP5 = New System.Windows.Forms.TextBox
        Me.lblValO5 = New System.Windows.Forms.Label
        Me.txtValOP4 = New System.Windows.Forms.TextBox
        Me.txtValOP3 = New System.Windows.Forms.TextBox
        Me.lblValO4 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblValO3 = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtValOP2 = New System.Windows.Forms.TextBox
        Me.txtValOP1 = New System.Windows.Forms.TextBox
        Me.txtValOP0 = New System.Windows.Forms.TextBox
        Me.lblValO2 = New System.Windows.Forms.Label
        Me.lblValO1 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.IList2 = New System.Windows.Forms.ImageList
        Me.IList1 = New System.Windows.Forms.ImageList
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 246)
        Me.TabPage1.Controls.Add(Me.QuarterWaveButton)
        Me.TabPage1.Controls.Add(Me.HalfWaveButton)
        Me.TabPage1.Controls.Add(Me.FiveEighthsWaveButton)
        Me.TabPage1.Controls.Add(Me.ThreeQuarterWaveButton)
        Me.TabPage1.Controls.Add(Me.FullWaveButton)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.txtValues0)
        Me.TabPage1.Controls.Add(Me.lblValues1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(232, 220)
        Me.TabPage1.Text = "Input"
        Me.QuarterWaveButton.Location = New System.Drawing.Point(86, 164)
        Me.QuarterWaveButton.Text = "1/4 Wave"
        Me.HalfWaveButton.Location = New System.Drawing.Point(136, 136)
        Me.HalfWaveButton.Text = "1/2 Wave"
        Me.FiveEighthsWaveButton.Location = New System.Drawing.Point(32, 134)
        Me.FiveEighthsWaveButton.Text = "5/8Wave"
        Me.ThreeQuarterWaveButton.Location = New System.Drawing.Point(136, 106)
        Me.ThreeQuarterWaveButton.Text = "3/4 Wave"
        Me.FullWaveButton.Location = New System.Drawing.Point(32, 106)
        Me.FullWaveButton.Text = "Full Wave"
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.MaxLength = 30
        Me.Label1.Multiline = True
        Me.Label1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Label1.Size = New System.Drawing.Size(240, 30)
        Me.Label1.Text = "RF Signal Frequency Wavelength"
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-33, 30)
        Me.Panel2.Size = New System.Drawing.Size(298, 3)
        Me.txtValues0.Location = New System.Drawing.Point(134, 46)
        Me.txtValues0.Size = New System.Drawing.Size(98, 22)
        Me.txtValues0.Text = ""
        Me.lblValues1.Location = New System.Drawing.Point(4, 46)
        Me.lblValues1.Size = New System.Drawing.Size(126, 22)
        Me.lblValues1.Text = "Frequency (MHz)"
        Me.TabPage2.Controls.Add(Me.lblValO6)
        Me.TabPage2.Controls.Add(Me.txtValOP5)
        Me.TabPage2.Controls.Add(Me.lblValO5)
        Me.TabPage2.Controls.Add(Me.txtValOP4)
        Me.TabPage2.Controls.Add(Me.txtValOP3)
        Me.TabPage2.Controls.Add(Me.lblValO4)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.lblValO3)
        Me.TabPage2.Controls.Add(Me.lblTitle)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.txtValOP2)
        Me.TabPage2.Controls.Add(Me.txtValOP1)
        Me.TabPage2.Controls.Add(Me.txtValOP0)
        Me.TabPage2.Controls.Add(Me.lblValO2)
        Me.TabPage2.Controls.Add(Me.lblValO1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(232, 220)
        Me.TabPage2.Text = "Output1"
        Me.lblValO6.Location = New System.Drawing.Point(4, 184)
        Me.lblValO6.Size = New System.Drawing.Size(134, 30)
        Me.lblValO6.Text = "Frequency Wavelength (m)"
        Me.txtValOP5.Location = New System.Drawing.Point(150, 184)
        Me.txtValOP5.Size = New System.Drawing.Size(78, 22)
        Me.txtValOP5.Text = ""
        Me.lblValO5.Location = New System.Drawing.Point(55, 158)
        Me.lblValO5.Size = New System.Drawing.Size(124, 20)
        Me.lblValO5.Text = "Meter Band At About"
        Me.txtValOP4.Location = New System.Drawing.Point(185, 156)
        Me.txtValOP4.Size = New System.Drawing.Size(45, 22)
        Me.txtValOP4.Text = ""
        Me.txtValOP3.Location = New System.Drawing.Point(3, 156)
        Me.txtValOP3.Size = New System.Drawing.Size(45, 22)
        Me.txtValOP3.Text = ""
        Me.lblValO4.Location = New System.Drawing.Point(4, 132)
        Me.lblValO4.Size = New System.Drawing.Size(224, 20)
        Me.lblValO4.Text = "Frequency Wavelength Is Within The "
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(-33, 124)
        Me.Panel4.Size = New System.Drawing.Size(298, 3)
        Me.lblValO3.Location = New System.Drawing.Point(4, 90)
        Me.lblValO3.Size = New System.Drawing.Size(134, 30)
        Me.lblValO3.Text = "Frequency Designated (MHz)"
        Me.lblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTitle.MaxLength = 30
        Me.lblTitle.Multiline = True
        Me.lblTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblTitle.Size = New System.Drawing.Size(240, 30)
        Me.lblTitle.Text = "RF Signal Frequency Wavelength"
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-6, 30)
        Me.Panel1.Size = New System.Drawing.Size(298, 3)
        Me.txtValOP2.Location = New System.Drawing.Point(150, 90)
        Me.txtValOP2.Size = New System.Drawing.Size(78, 22)
        Me.txtValOP2.Text = ""
        Me.txtValOP1.Location = New System.Drawing.Point(184, 64)
        Me.txtValOP1.Size = New System.Drawing.Size(45, 22)
        Me.txtValOP1.Text = ""
        Me.txtValOP0.Location = New System.Drawing.Point(2, 64)
        Me.txtValOP0.Size = New System.Drawing.Size(45, 22)
        Me.txtValOP0.Text = ""
        Me.lblValO2.Location = New System.Drawing.Point(54, 66)
        Me.lblValO2.Size = New System.Drawing.Size(124, 20)
        Me.lblValO2.Text = "Meter Band At About"
        Me.lblValO1.Location = New System.Drawing.Point(4, 40)
        Me.lblValO1.Size = New System.Drawing.Size(224, 20)
        Me.lblValO1.Text = "Frequency Designation Is Within The "
        Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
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
        Me.Text = "RF Signal Frequency Wavelength - EngCalc"

    End Sub

End Class
