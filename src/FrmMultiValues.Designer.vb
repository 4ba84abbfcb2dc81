Partial Class FrmMultiValues
    Inherits System.Windows.Forms.Form


    Friend WithEvents cmdNumPad1 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lstbox As System.Windows.Forms.ListBox
    Friend WithEvents butform2 As System.Windows.Forms.Button
    Friend WithEvents butform1 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPadC As System.Windows.Forms.Button
    Friend WithEvents cmdNumPadDot As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad0 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad6 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad5 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad4 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad9 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad8 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad7 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad3 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblValues1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    'La méthode substitue dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        MyBase.Dispose(disposing)

    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents lblValues7 As System.Windows.Forms.Label
    Friend WithEvents lblValues2 As System.Windows.Forms.Label
    Friend WithEvents lblValues3 As System.Windows.Forms.Label
    Friend WithEvents lblValues4 As System.Windows.Forms.Label
    Friend WithEvents lblValues5 As System.Windows.Forms.Label
    Friend WithEvents lblValues6 As System.Windows.Forms.Label
    Friend WithEvents cbval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval13 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval12 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval11 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval10 As System.Windows.Forms.ComboBox
    Friend WithEvents lblValues14 As System.Windows.Forms.Label
    Friend WithEvents lblValues13 As System.Windows.Forms.Label
    Friend WithEvents lblValues12 As System.Windows.Forms.Label
    Friend WithEvents lblValues11 As System.Windows.Forms.Label
    Friend WithEvents lblValues10 As System.Windows.Forms.Label
    Friend WithEvents lblValues9 As System.Windows.Forms.Label
    Friend WithEvents lblValues8 As System.Windows.Forms.Label
    Friend WithEvents cbval9 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval8 As System.Windows.Forms.ComboBox
    Friend WithEvents LblTitle As System.Windows.Forms.TextBox
    Friend WithEvents LblTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents cbval7 As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdNumPad1 = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lstbox = New System.Windows.Forms.ListBox
        Me.butform2 = New System.Windows.Forms.Button
        Me.butform1 = New System.Windows.Forms.Button
        Me.cmdNumPadC = New System.Windows.Forms.Button
        Me.cmdNumPadDot = New System.Windows.Forms.Button
        Me.cmdNumPad0 = New System.Windows.Forms.Button
        Me.cmdNumPad6 = New System.Windows.Forms.Button
        Me.cmdNumPad5 = New System.Windows.Forms.Button
        Me.cmdNumPad4 = New System.Windows.Forms.Button
        Me.cmdNumPad9 = New System.Windows.Forms.Button
        Me.cmdNumPad8 = New System.Windows.Forms.Button
        Me.cmdNumPad7 = New System.Windows.Forms.Button
        Me.cmdNumPad3 = New System.Windows.Forms.Button
        Me.cmdNumPad2 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LblTitle1 = New System.Windows.Forms.TextBox
        Me.cbval6 = New System.Windows.Forms.ComboBox
        Me.cbval5 = New System.Windows.Forms.ComboBox
        Me.cbval4 = New System.Windows.Forms.ComboBox
        Me.cbval3 = New System.Windows.Forms.ComboBox
        Me.cbval2 = New System.Windows.Forms.ComboBox
        Me.cbval1 = New System.Windows.Forms.ComboBox
        Me.lblValues6 = New System.Windows.Forms.Label
        Me.lblValues5 = New System.Windows.Forms.Label
        Me.lblValues4 = New System.Windows.Forms.Label
        Me.cbval0 = New System.Windows.Forms.ComboBox
        Me.lblValues3 = New System.Windows.Forms.Label
        Me.lblValues2 = New System.Windows.Forms.Label
        Me.lblValues7 = New System.Windows.Forms.Label
        Me.lblValues1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LblTitle = New System.Windows.Forms.TextBox
        Me.cbval13 = New System.Windows.Forms.ComboBox
        Me.cbval12 = New System.Windows.Forms.ComboBox
        Me.cbval11 = New System.Windows.Forms.ComboBox
        Me.cbval10 = New System.Windows.Forms.ComboBox
        Me.cbval9 = New System.Windows.Forms.ComboBox
        Me.cbval8 = New System.Windows.Forms.ComboBox
        Me.cbval7 = New System.Windows.Forms.ComboBox
        Me.lblValues14 = New System.Windows.Forms.Label
        Me.lblValues13 = New System.Windows.Forms.Label
        Me.lblValues12 = New System.Windows.Forms.Label
        Me.lblValues11 = New System.Windows.Forms.Label
        Me.lblValues10 = New System.Windows.Forms.Label
        Me.lblValues9 = New System.Windows.Forms.Label
        Me.lblValues8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        '
        'cmdNumPad1
        '
        Me.cmdNumPad1.Location = New System.Drawing.Point(242, 153)
        Me.cmdNumPad1.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad1.Text = "1"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.lstbox)
        Me.Panel4.Controls.Add(Me.butform2)
        Me.Panel4.Controls.Add(Me.butform1)
        Me.Panel4.Location = New System.Drawing.Point(242, -93)
        Me.Panel4.Size = New System.Drawing.Size(248, 112)
        Me.Panel4.Visible = False
        '
        'lstbox
        '
        Me.lstbox.Location = New System.Drawing.Point(4, 0)
        Me.lstbox.Size = New System.Drawing.Size(234, 226)
        Me.lstbox.Visible = False
        '
        'butform2
        '
        Me.butform2.Location = New System.Drawing.Point(130, 232)
        Me.butform2.Size = New System.Drawing.Size(110, 24)
        Me.butform2.Text = "Cancel"
        Me.butform2.Visible = False
        '
        'butform1
        '
        Me.butform1.Location = New System.Drawing.Point(6, 232)
        Me.butform1.Size = New System.Drawing.Size(110, 24)
        Me.butform1.Text = "OK"
        Me.butform1.Visible = False
        '
        'cmdNumPadC
        '
        Me.cmdNumPadC.Location = New System.Drawing.Point(440, 153)
        Me.cmdNumPadC.Size = New System.Drawing.Size(41, 20)
        Me.cmdNumPadC.Text = "<-"
        '
        'cmdNumPadDot
        '
        Me.cmdNumPadDot.Location = New System.Drawing.Point(422, 153)
        Me.cmdNumPadDot.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPadDot.Text = "."
        '
        'cmdNumPad0
        '
        Me.cmdNumPad0.Location = New System.Drawing.Point(404, 153)
        Me.cmdNumPad0.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad0.Text = "0"
        '
        'cmdNumPad6
        '
        Me.cmdNumPad6.Location = New System.Drawing.Point(332, 153)
        Me.cmdNumPad6.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad6.Text = "6"
        '
        'cmdNumPad5
        '
        Me.cmdNumPad5.Location = New System.Drawing.Point(314, 153)
        Me.cmdNumPad5.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad5.Text = "5"
        '
        'cmdNumPad4
        '
        Me.cmdNumPad4.Location = New System.Drawing.Point(296, 153)
        Me.cmdNumPad4.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad4.Text = "4"
        '
        'cmdNumPad9
        '
        Me.cmdNumPad9.Location = New System.Drawing.Point(386, 153)
        Me.cmdNumPad9.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad9.Text = "9"
        '
        'cmdNumPad8
        '
        Me.cmdNumPad8.Location = New System.Drawing.Point(368, 153)
        Me.cmdNumPad8.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad8.Text = "8"
        '
        'cmdNumPad7
        '
        Me.cmdNumPad7.Location = New System.Drawing.Point(350, 153)
        Me.cmdNumPad7.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad7.Text = "7"
        '
        'cmdNumPad3
        '
        Me.cmdNumPad3.Location = New System.Drawing.Point(278, 153)
        Me.cmdNumPad3.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad3.Text = "3"
        '
        'cmdNumPad2
        '
        Me.cmdNumPad2.Location = New System.Drawing.Point(260, 153)
        Me.cmdNumPad2.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad2.Text = "2"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LblTitle1)
        Me.TabPage1.Controls.Add(Me.cbval6)
        Me.TabPage1.Controls.Add(Me.cbval5)
        Me.TabPage1.Controls.Add(Me.cbval4)
        Me.TabPage1.Controls.Add(Me.cbval3)
        Me.TabPage1.Controls.Add(Me.cbval2)
        Me.TabPage1.Controls.Add(Me.cbval1)
        Me.TabPage1.Controls.Add(Me.lblValues6)
        Me.TabPage1.Controls.Add(Me.lblValues5)
        Me.TabPage1.Controls.Add(Me.lblValues4)
        Me.TabPage1.Controls.Add(Me.cbval0)
        Me.TabPage1.Controls.Add(Me.lblValues3)
        Me.TabPage1.Controls.Add(Me.lblValues2)
        Me.TabPage1.Controls.Add(Me.lblValues7)
        Me.TabPage1.Controls.Add(Me.lblValues1)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(232, 268)
        Me.TabPage1.Text = "Page1"
        '
        'LblTitle1
        '
        Me.LblTitle1.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle1.Multiline = True
        Me.LblTitle1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LblTitle1.Size = New System.Drawing.Size(240, 32)
        Me.LblTitle1.Text = ""
        '
        'cbval6
        '
        Me.cbval6.Location = New System.Drawing.Point(146, 228)
        Me.cbval6.Size = New System.Drawing.Size(86, 22)
        '
        'cbval5
        '
        Me.cbval5.Location = New System.Drawing.Point(146, 196)
        Me.cbval5.Size = New System.Drawing.Size(86, 22)
        '
        'cbval4
        '
        Me.cbval4.Location = New System.Drawing.Point(146, 164)
        Me.cbval4.Size = New System.Drawing.Size(86, 22)
        '
        'cbval3
        '
        Me.cbval3.Location = New System.Drawing.Point(146, 132)
        Me.cbval3.Size = New System.Drawing.Size(86, 22)
        '
        'cbval2
        '
        Me.cbval2.Location = New System.Drawing.Point(146, 100)
        Me.cbval2.Size = New System.Drawing.Size(86, 22)
        '
        'cbval1
        '
        Me.cbval1.Location = New System.Drawing.Point(146, 68)
        Me.cbval1.Size = New System.Drawing.Size(86, 22)
        '
        'lblValues6
        '
        Me.lblValues6.Location = New System.Drawing.Point(4, 196)
        Me.lblValues6.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues5
        '
        Me.lblValues5.Location = New System.Drawing.Point(4, 164)
        Me.lblValues5.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues4
        '
        Me.lblValues4.Location = New System.Drawing.Point(4, 132)
        Me.lblValues4.Size = New System.Drawing.Size(142, 30)
        '
        'cbval0
        '
        Me.cbval0.Location = New System.Drawing.Point(146, 36)
        Me.cbval0.Size = New System.Drawing.Size(86, 22)
        '
        'lblValues3
        '
        Me.lblValues3.Location = New System.Drawing.Point(4, 100)
        Me.lblValues3.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues2
        '
        Me.lblValues2.Location = New System.Drawing.Point(4, 68)
        Me.lblValues2.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues7
        '
        Me.lblValues7.Location = New System.Drawing.Point(4, 228)
        Me.lblValues7.Size = New System.Drawing.Size(142, 34)
        '
        'lblValues1
        '
        Me.lblValues1.Location = New System.Drawing.Point(4, 36)
        Me.lblValues1.Size = New System.Drawing.Size(142, 30)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(-5, 32)
        Me.Panel3.Size = New System.Drawing.Size(252, 3)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LblTitle)
        Me.TabPage2.Controls.Add(Me.cbval13)
        Me.TabPage2.Controls.Add(Me.cbval12)
        Me.TabPage2.Controls.Add(Me.cbval11)
        Me.TabPage2.Controls.Add(Me.cbval10)
        Me.TabPage2.Controls.Add(Me.cbval9)
        Me.TabPage2.Controls.Add(Me.cbval8)
        Me.TabPage2.Controls.Add(Me.cbval7)
        Me.TabPage2.Controls.Add(Me.lblValues14)
        Me.TabPage2.Controls.Add(Me.lblValues13)
        Me.TabPage2.Controls.Add(Me.lblValues12)
        Me.TabPage2.Controls.Add(Me.lblValues11)
        Me.TabPage2.Controls.Add(Me.lblValues10)
        Me.TabPage2.Controls.Add(Me.lblValues9)
        Me.TabPage2.Controls.Add(Me.lblValues8)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(232, 268)
        Me.TabPage2.Text = "Page2"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Multiline = True
        Me.LblTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LblTitle.Size = New System.Drawing.Size(240, 32)
        Me.LblTitle.Text = ""
        '
        'cbval13
        '
        Me.cbval13.Location = New System.Drawing.Point(146, 228)
        Me.cbval13.Size = New System.Drawing.Size(86, 22)
        '
        'cbval12
        '
        Me.cbval12.Location = New System.Drawing.Point(146, 196)
        Me.cbval12.Size = New System.Drawing.Size(86, 22)
        '
        'cbval11
        '
        Me.cbval11.Location = New System.Drawing.Point(146, 164)
        Me.cbval11.Size = New System.Drawing.Size(86, 22)
        '
        'cbval10
        '
        Me.cbval10.Location = New System.Drawing.Point(146, 132)
        Me.cbval10.Size = New System.Drawing.Size(86, 22)
        '
        'cbval9
        '
        Me.cbval9.Location = New System.Drawing.Point(146, 100)
        Me.cbval9.Size = New System.Drawing.Size(86, 22)
        '
        'cbval8
        '
        Me.cbval8.Location = New System.Drawing.Point(146, 68)
        Me.cbval8.Size = New System.Drawing.Size(86, 22)
        '
        'cbval7
        '
        Me.cbval7.Location = New System.Drawing.Point(146, 36)
        Me.cbval7.Size = New System.Drawing.Size(86, 22)
        '
        'lblValues14
        '
        Me.lblValues14.Location = New System.Drawing.Point(4, 228)
        Me.lblValues14.Size = New System.Drawing.Size(142, 34)
        '
        'lblValues13
        '
        Me.lblValues13.Location = New System.Drawing.Point(4, 196)
        Me.lblValues13.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues12
        '
        Me.lblValues12.Location = New System.Drawing.Point(4, 164)
        Me.lblValues12.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues11
        '
        Me.lblValues11.Location = New System.Drawing.Point(4, 132)
        Me.lblValues11.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues10
        '
        Me.lblValues10.Location = New System.Drawing.Point(4, 100)
        Me.lblValues10.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues9
        '
        Me.lblValues9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValues9.Location = New System.Drawing.Point(4, 68)
        Me.lblValues9.Size = New System.Drawing.Size(142, 30)
        '
        'lblValues8
        '
        Me.lblValues8.Location = New System.Drawing.Point(4, 36)
        Me.lblValues8.Size = New System.Drawing.Size(142, 30)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-5, 32)
        Me.Panel1.Size = New System.Drawing.Size(252, 2)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 294)
        '
        'FrmMultiValues
        '
        Me.ClientSize = New System.Drawing.Size(240, 293)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdNumPadC)
        Me.Controls.Add(Me.cmdNumPadDot)
        Me.Controls.Add(Me.cmdNumPad0)
        Me.Controls.Add(Me.cmdNumPad6)
        Me.Controls.Add(Me.cmdNumPad5)
        Me.Controls.Add(Me.cmdNumPad4)
        Me.Controls.Add(Me.cmdNumPad9)
        Me.Controls.Add(Me.cmdNumPad8)
        Me.Controls.Add(Me.cmdNumPad7)
        Me.Controls.Add(Me.cmdNumPad3)
        Me.Controls.Add(Me.cmdNumPad2)
        Me.Controls.Add(Me.cmdNumPad1)
        Me.Controls.Add(Me.Panel4)
        Me.MinimizeBox = False
        Me.Text = "MultipleValues"

    End Sub

End Class
