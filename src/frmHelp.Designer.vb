Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtHelp = New System.Windows.Forms.TextBox
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Location = New System.Drawing.Point(2, 2)
        Me.LblTitle.Size = New System.Drawing.Size(236, 20)
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-10, 24)
        Me.Panel1.Size = New System.Drawing.Size(262, 3)
        '
        'txtHelp
        '
        Me.txtHelp.Multiline = True
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Location = New System.Drawing.Point(0, 30)
        Me.txtHelp.Size = New System.Drawing.Size(240, 236)
        '
        'frmHelp
        '
        Me.Controls.Add(Me.txtHelp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LblTitle)
        Me.MinimizeBox = False
        Me.Text = "Help - EngCalc"

    End Sub

End Class
