Partial Class frmoption
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents LblTitle As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Location = New System.Drawing.Point(2, 2)
        Me.LblTitle.Size = New System.Drawing.Size(236, 20)
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblTitle.Text = "Options"
        '
        'frmoption
        '
        Me.Controls.Add(Me.LblTitle)
        Me.MinimizeBox = False
        Me.Text = "Options - EngCalc"

    End Sub

End Class
