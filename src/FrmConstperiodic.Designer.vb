Partial Public Class FrmConstperiodic
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblchem = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cboval5 = New System.Windows.Forms.ComboBox
        Me.lblval5 = New System.Windows.Forms.Label
        Me.cboval4 = New System.Windows.Forms.ComboBox
        Me.cboval3 = New System.Windows.Forms.ComboBox
        Me.cboval2 = New System.Windows.Forms.ComboBox
        Me.cboval1 = New System.Windows.Forms.ComboBox
        Me.cboval0 = New System.Windows.Forms.ComboBox
        Me.lblval4 = New System.Windows.Forms.Label
        Me.lblval3 = New System.Windows.Forms.Label
        Me.lblval2 = New System.Windows.Forms.Label
        Me.lblval1 = New System.Windows.Forms.Label
        Me.lblval0 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cboval11 = New System.Windows.Forms.ComboBox
        Me.cboval10 = New System.Windows.Forms.ComboBox
        Me.cboval9 = New System.Windows.Forms.ComboBox
        Me.cboval8 = New System.Windows.Forms.ComboBox
        Me.cboval7 = New System.Windows.Forms.ComboBox
        Me.lblval11 = New System.Windows.Forms.Label
        Me.lblval10 = New System.Windows.Forms.Label
        Me.lblval9 = New System.Windows.Forms.Label
        Me.lblval8 = New System.Windows.Forms.Label
        Me.lblval7 = New System.Windows.Forms.Label
        Me.lblval6 = New System.Windows.Forms.Label
        Me.cboval6 = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cboval16 = New System.Windows.Forms.ComboBox
        Me.lblval16 = New System.Windows.Forms.Label
        Me.cboval17 = New System.Windows.Forms.ComboBox
        Me.cboval15 = New System.Windows.Forms.ComboBox
        Me.cboval14 = New System.Windows.Forms.ComboBox
        Me.cboval13 = New System.Windows.Forms.ComboBox
        Me.cboval12 = New System.Windows.Forms.ComboBox
        Me.lblval17 = New System.Windows.Forms.Label
        Me.lblval15 = New System.Windows.Forms.Label
        Me.lblval14 = New System.Windows.Forms.Label
        Me.lblval13 = New System.Windows.Forms.Label
        Me.lblval12 = New System.Windows.Forms.Label
        Me.cbochem = New System.Windows.Forms.ComboBox
        Me.lbltype = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Panel3 = New System.Windows.Forms.Panel
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Size = New System.Drawing.Size(236, 20)
        Me.Label1.Text = "Periodic Chart Of Elements"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Size = New System.Drawing.Size(242, 3)
        '
        'lblchem
        '
        Me.lblchem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblchem.Location = New System.Drawing.Point(0, 30)
        Me.lblchem.Size = New System.Drawing.Size(124, 20)
        Me.lblchem.Text = "Chem Name"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Location = New System.Drawing.Point(0, 76)
        Me.Panel2.Size = New System.Drawing.Size(238, 218)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 216)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cboval5)
        Me.TabPage1.Controls.Add(Me.lblval5)
        Me.TabPage1.Controls.Add(Me.cboval4)
        Me.TabPage1.Controls.Add(Me.cboval3)
        Me.TabPage1.Controls.Add(Me.cboval2)
        Me.TabPage1.Controls.Add(Me.cboval1)
        Me.TabPage1.Controls.Add(Me.cboval0)
        Me.TabPage1.Controls.Add(Me.lblval4)
        Me.TabPage1.Controls.Add(Me.lblval3)
        Me.TabPage1.Controls.Add(Me.lblval2)
        Me.TabPage1.Controls.Add(Me.lblval1)
        Me.TabPage1.Controls.Add(Me.lblval0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(232, 190)
        Me.TabPage1.Text = "Page1"
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(150, 162)
        Me.cboval5.Size = New System.Drawing.Size(82, 22)
        '
        'lblval5
        '
        Me.lblval5.Location = New System.Drawing.Point(0, 164)
        Me.lblval5.Size = New System.Drawing.Size(148, 30)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(150, 132)
        Me.cboval4.Size = New System.Drawing.Size(82, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(150, 100)
        Me.cboval3.Size = New System.Drawing.Size(82, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(150, 68)
        Me.cboval2.Size = New System.Drawing.Size(82, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(150, 34)
        Me.cboval1.Size = New System.Drawing.Size(82, 22)
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(150, 2)
        Me.cboval0.Size = New System.Drawing.Size(82, 22)
        '
        'lblval4
        '
        Me.lblval4.Location = New System.Drawing.Point(0, 134)
        Me.lblval4.Size = New System.Drawing.Size(148, 30)
        '
        'lblval3
        '
        Me.lblval3.Location = New System.Drawing.Point(0, 102)
        Me.lblval3.Size = New System.Drawing.Size(148, 30)
        '
        'lblval2
        '
        Me.lblval2.Location = New System.Drawing.Point(0, 70)
        Me.lblval2.Size = New System.Drawing.Size(148, 30)
        '
        'lblval1
        '
        Me.lblval1.Location = New System.Drawing.Point(0, 36)
        Me.lblval1.Size = New System.Drawing.Size(148, 36)
        '
        'lblval0
        '
        Me.lblval0.Location = New System.Drawing.Point(0, 6)
        Me.lblval0.Size = New System.Drawing.Size(148, 30)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cboval11)
        Me.TabPage2.Controls.Add(Me.cboval10)
        Me.TabPage2.Controls.Add(Me.cboval9)
        Me.TabPage2.Controls.Add(Me.cboval8)
        Me.TabPage2.Controls.Add(Me.cboval7)
        Me.TabPage2.Controls.Add(Me.lblval11)
        Me.TabPage2.Controls.Add(Me.lblval10)
        Me.TabPage2.Controls.Add(Me.lblval9)
        Me.TabPage2.Controls.Add(Me.lblval8)
        Me.TabPage2.Controls.Add(Me.lblval7)
        Me.TabPage2.Controls.Add(Me.lblval6)
        Me.TabPage2.Controls.Add(Me.cboval6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(232, 190)
        Me.TabPage2.Text = "Page2"
        '
        'cboval11
        '
        Me.cboval11.Location = New System.Drawing.Point(152, 158)
        Me.cboval11.Size = New System.Drawing.Size(82, 22)
        '
        'cboval10
        '
        Me.cboval10.Location = New System.Drawing.Point(152, 126)
        Me.cboval10.Size = New System.Drawing.Size(82, 22)
        '
        'cboval9
        '
        Me.cboval9.Location = New System.Drawing.Point(152, 94)
        Me.cboval9.Size = New System.Drawing.Size(82, 22)
        '
        'cboval8
        '
        Me.cboval8.Location = New System.Drawing.Point(152, 62)
        Me.cboval8.Size = New System.Drawing.Size(82, 22)
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(152, 34)
        Me.cboval7.Size = New System.Drawing.Size(82, 22)
        '
        'lblval11
        '
        Me.lblval11.Location = New System.Drawing.Point(0, 160)
        Me.lblval11.Size = New System.Drawing.Size(152, 32)
        '
        'lblval10
        '
        Me.lblval10.Location = New System.Drawing.Point(0, 128)
        Me.lblval10.Size = New System.Drawing.Size(152, 34)
        '
        'lblval9
        '
        Me.lblval9.Location = New System.Drawing.Point(0, 98)
        Me.lblval9.Size = New System.Drawing.Size(152, 34)
        '
        'lblval8
        '
        Me.lblval8.Location = New System.Drawing.Point(0, 64)
        Me.lblval8.Size = New System.Drawing.Size(152, 30)
        '
        'lblval7
        '
        Me.lblval7.Location = New System.Drawing.Point(0, 36)
        Me.lblval7.Size = New System.Drawing.Size(152, 38)
        '
        'lblval6
        '
        Me.lblval6.Location = New System.Drawing.Point(0, 6)
        Me.lblval6.Size = New System.Drawing.Size(152, 42)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(152, 4)
        Me.cboval6.Size = New System.Drawing.Size(82, 22)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cboval16)
        Me.TabPage3.Controls.Add(Me.lblval16)
        Me.TabPage3.Controls.Add(Me.cboval17)
        Me.TabPage3.Controls.Add(Me.cboval15)
        Me.TabPage3.Controls.Add(Me.cboval14)
        Me.TabPage3.Controls.Add(Me.cboval13)
        Me.TabPage3.Controls.Add(Me.cboval12)
        Me.TabPage3.Controls.Add(Me.lblval17)
        Me.TabPage3.Controls.Add(Me.lblval15)
        Me.TabPage3.Controls.Add(Me.lblval14)
        Me.TabPage3.Controls.Add(Me.lblval13)
        Me.TabPage3.Controls.Add(Me.lblval12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Size = New System.Drawing.Size(232, 190)
        Me.TabPage3.Text = "Page3"
        '
        'cboval16
        '
        Me.cboval16.Location = New System.Drawing.Point(150, 134)
        Me.cboval16.Size = New System.Drawing.Size(82, 22)
        '
        'lblval16
        '
        Me.lblval16.Location = New System.Drawing.Point(0, 134)
        Me.lblval16.Size = New System.Drawing.Size(148, 24)
        '
        'cboval17
        '
        Me.cboval17.Location = New System.Drawing.Point(150, 162)
        Me.cboval17.Size = New System.Drawing.Size(82, 22)
        '
        'cboval15
        '
        Me.cboval15.Location = New System.Drawing.Point(150, 104)
        Me.cboval15.Size = New System.Drawing.Size(82, 22)
        '
        'cboval14
        '
        Me.cboval14.Location = New System.Drawing.Point(150, 70)
        Me.cboval14.Size = New System.Drawing.Size(82, 22)
        '
        'cboval13
        '
        Me.cboval13.Location = New System.Drawing.Point(150, 36)
        Me.cboval13.Size = New System.Drawing.Size(82, 22)
        '
        'cboval12
        '
        Me.cboval12.Location = New System.Drawing.Point(150, 4)
        Me.cboval12.Size = New System.Drawing.Size(82, 22)
        '
        'lblval17
        '
        Me.lblval17.Location = New System.Drawing.Point(0, 158)
        Me.lblval17.Size = New System.Drawing.Size(148, 30)
        '
        'lblval15
        '
        Me.lblval15.Location = New System.Drawing.Point(0, 102)
        Me.lblval15.Size = New System.Drawing.Size(148, 30)
        '
        'lblval14
        '
        Me.lblval14.Location = New System.Drawing.Point(0, 72)
        Me.lblval14.Size = New System.Drawing.Size(148, 54)
        '
        'lblval13
        '
        Me.lblval13.Location = New System.Drawing.Point(0, 34)
        Me.lblval13.Size = New System.Drawing.Size(148, 30)
        '
        'lblval12
        '
        Me.lblval12.Location = New System.Drawing.Point(0, 4)
        Me.lblval12.Size = New System.Drawing.Size(148, 30)
        '
        'cbochem
        '
        Me.cbochem.Location = New System.Drawing.Point(126, 30)
        Me.cbochem.Size = New System.Drawing.Size(106, 22)
        '
        'lbltype
        '
        Me.lbltype.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbltype.Location = New System.Drawing.Point(0, 52)
        Me.lbltype.Size = New System.Drawing.Size(124, 20)
        Me.lbltype.Text = "Type"
        '
        'cboType
        '
        Me.cboType.Location = New System.Drawing.Point(126, 52)
        Me.cboType.Size = New System.Drawing.Size(106, 22)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(-2, 74)
        Me.Panel3.Size = New System.Drawing.Size(242, 2)
        '
        'FrmConstperiodic
        '
        Me.ClientSize = New System.Drawing.Size(240, 293)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.lbltype)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblchem)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbochem)
        Me.MinimizeBox = False
        Me.Text = "ConstantPeriodic"

    End Sub

    Friend WithEvents col0 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Grid5 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents col1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblchem As System.Windows.Forms.Label
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval0 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblval1 As System.Windows.Forms.Label
    Friend WithEvents lblval2 As System.Windows.Forms.Label
    Friend WithEvents lblval3 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cboval17 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval17 As System.Windows.Forms.Label
    Friend WithEvents cbochem As System.Windows.Forms.ComboBox
    Friend WithEvents lbltype As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblval4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval16 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval16 As System.Windows.Forms.Label
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval5 As System.Windows.Forms.Label
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval12 As System.Windows.Forms.Label
    Friend WithEvents lblval13 As System.Windows.Forms.Label
    Friend WithEvents cboval11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval14 As System.Windows.Forms.Label
    Friend WithEvents lblval15 As System.Windows.Forms.Label
    Friend WithEvents cboval12 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval11 As System.Windows.Forms.Label
    Friend WithEvents cboval13 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval10 As System.Windows.Forms.Label
    Friend WithEvents lblval9 As System.Windows.Forms.Label
    Friend WithEvents lblval8 As System.Windows.Forms.Label
    Friend WithEvents lblval7 As System.Windows.Forms.Label
    Friend WithEvents cboval14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval15 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblval6 As System.Windows.Forms.Label
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
End Class
