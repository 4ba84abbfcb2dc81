''' <summary>
''' The form MenuItem9_Click opens; no menu is wired to that handler.
''' </summary>
Public Class frmNew

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
