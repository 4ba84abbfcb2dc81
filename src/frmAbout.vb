''' <summary>
''' The About window; its constructor only lays out the designed controls.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
