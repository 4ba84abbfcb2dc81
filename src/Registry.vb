''' <summary>
''' Which constant table FrmConstperiodic shows; the launch sets it before creating the form.
''' </summary>
Public Module Registry
    Public selection As Integer
End Module
