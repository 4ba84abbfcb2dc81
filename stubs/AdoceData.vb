' Stand-in for InTheHand's ADOCE data provider (InTheHand.Data.Adoce), which can't be had here:
' the connection and data adapter EngCalc calls, on the same SQLite work as InTheHand.AdoceNet.

Namespace InTheHand.Data.Adoce

    Public Class AdoceConnection
        Inherits InTheHand.AdoceNet.Connection
    End Class

    Public Class AdoceDataAdapter
        Private ReadOnly adapter As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal con As AdoceConnection)
            adapter = New SqliteDataAdapter(sql, con.Database)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal tableName As String) As Integer
            Return adapter.Fill(dataSet, tableName)
        End Function
    End Class

End Namespace
