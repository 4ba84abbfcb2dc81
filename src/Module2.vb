''' <summary>
''' The values the forms share, and the program's start: both connections are opened on the data
''' file next to the exe before the main window runs.
''' </summary>
Public Module Module2
    Public con As New InTheHand.AdoceNet.Connection
    Public con1 As New InTheHand.Data.Adoce.AdoceConnection
    Public rec1, rec2, rec3, rec4, rec5, rec6, rec7 As InTheHand.AdoceNet.Recordset
    Public value As String
    Public tablename As String
    Public strUnitsCSV As String
    Public strformName As String
    Public GlVal As Integer
    Public Z, I, x As Integer
    Public arrUnitID(16) As Long
    Public arrUnitName(16) As String
    Public lngColNo As Long
    Public bytCntrIndex As Byte

    Public Sub Main()
        OpenDatabase()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Opens con and con1 on the data file that lies next to the program.
    ''' </summary>
    Public Sub OpenDatabase()
        Dim dataFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Module2).Assembly.Location), "EngCalc.sql")
        con.Open(dataFile)
        con1.Open(dataFile)
    End Sub
End Module
