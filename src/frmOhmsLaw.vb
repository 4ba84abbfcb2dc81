''' <summary>
''' Ohm's law: CalcForm's solver for circuit 433, which solves voltage, current, resistance and
''' power from any two of them.
''' </summary>
Public Class frmOhmsLaw
    Inherits CalcForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        GlVal = 433
    End Sub
End Class
