''' <summary>
''' The Options window. Nothing in the program reads a setting, so it holds none.
''' </summary>
Public Class frmoption

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
