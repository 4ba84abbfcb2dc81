Partial Class frmMxCalc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblExpression As System.Windows.Forms.Label
    Friend WithEvents txtExpression As System.Windows.Forms.TextBox
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblExpression = New System.Windows.Forms.Label
        Me.txtExpression = New System.Windows.Forms.TextBox
        Me.lblResult = New System.Windows.Forms.Label
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(2, 2)
        Me.lblTitle.Size = New System.Drawing.Size(236, 20)
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTitle.Text = "MxCalc"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-10, 24)
        Me.Panel1.Size = New System.Drawing.Size(262, 3)
        '
        'lblExpression
        '
        Me.lblExpression.Location = New System.Drawing.Point(4, 36)
        Me.lblExpression.Size = New System.Drawing.Size(232, 20)
        Me.lblExpression.Text = "Expression"
        '
        'txtExpression
        '
        Me.txtExpression.Location = New System.Drawing.Point(4, 58)
        Me.txtExpression.Size = New System.Drawing.Size(232, 22)
        '
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(4, 90)
        Me.lblResult.Size = New System.Drawing.Size(232, 20)
        Me.lblResult.Text = "Result"
        '
        'txtResult
        '
        Me.txtResult.ReadOnly = True
        Me.txtResult.Location = New System.Drawing.Point(4, 112)
        Me.txtResult.Size = New System.Drawing.Size(232, 22)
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
        'frmMxCalc
        '
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.txtExpression)
        Me.Controls.Add(Me.lblExpression)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "MxCalc - EngCalc"

    End Sub

End Class
