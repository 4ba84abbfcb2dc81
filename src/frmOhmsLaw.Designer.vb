Partial Class frmOhmsLaw

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1.Text = "Input only two values"
        Me.lblTitle.Text = "Ohm's Law"
        Me.lblvalues1.Text = "Voltage (volt)"
        Me.lblvalues2.Text = "Current (amp)"
        Me.lblvalues3.Text = "Resistance (ohm)"
        Me.lblvalues4.Text = "Power (watt)"
        Me.Text = "Ohm's Law - EngCalc"

    End Sub

End Class
