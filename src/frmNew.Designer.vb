Partial Class frmNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents cbProperty As System.Windows.Forms.ComboBox
    Friend WithEvents cbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitValue As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cbProperty = New System.Windows.Forms.ComboBox
        Me.cbUnit = New System.Windows.Forms.ComboBox
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.txtUnitValue = New System.Windows.Forms.TextBox
        '
        'cbProperty
        '
        Me.cbProperty.Location = New System.Drawing.Point(4, 10)
        Me.cbProperty.Size = New System.Drawing.Size(232, 22)
        '
        'cbUnit
        '
        Me.cbUnit.Location = New System.Drawing.Point(4, 40)
        Me.cbUnit.Size = New System.Drawing.Size(232, 22)
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(4, 70)
        Me.txtValue.Size = New System.Drawing.Size(232, 22)
        '
        'txtUnitValue
        '
        Me.txtUnitValue.Location = New System.Drawing.Point(4, 100)
        Me.txtUnitValue.Size = New System.Drawing.Size(232, 22)
        '
        'frmNew
        '
        Me.Controls.Add(Me.txtUnitValue)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.cbUnit)
        Me.Controls.Add(Me.cbProperty)
        Me.MinimizeBox = False
        Me.Text = "New - EngCalc"

    End Sub

End Class
