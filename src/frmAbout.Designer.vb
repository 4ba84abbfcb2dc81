Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.Location = New System.Drawing.Point(2, 40)
        Me.lblName.Size = New System.Drawing.Size(236, 20)
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblName.Text = "EngCalc Elect v1.4"
        '
        'frmAbout
        '
        Me.Controls.Add(Me.lblName)
        Me.MinimizeBox = False
        Me.Text = "About - EngCalc"

    End Sub

End Class
