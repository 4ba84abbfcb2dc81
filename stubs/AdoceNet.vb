' Stand-in for InTheHand's ADOCE library (InTheHand.AdoceNet), which can't be had here: the few
' members EngCalc calls, doing the real work on SQLite through Mono.Data.Sqlite.

Namespace InTheHand.AdoceNet

    ''' <summary>
    ''' A database opened from a plain SQL script: Open runs the script into an in-memory database.
    ''' </summary>
    Public Class Connection
        Friend Database As SqliteConnection

        Public Sub Open(ByVal path As String)
            Database = New SqliteConnection("Data Source=:memory:")
            Database.Open()
            Using command As New SqliteCommand(IO.File.ReadAllText(path), Database)
                command.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' The rows of a query with a current position, read by column position as ADO does. Reading a
    ''' field while BOF or EOF is true throws; a NULL reads as DBNull.
    ''' </summary>
    Public Class Recordset
        Private rows As New DataTable
        Private position As Integer
        Private ReadOnly fieldList As New Fields(Me)

        ''' <summary>Runs sql on con; each value given binds the next ? in sql.</summary>
        Public Sub Open(ByVal sql As String, ByVal con As Connection, ByVal ParamArray values() As Object)
            Using command As New SqliteCommand(sql, con.Database)
                For Each item As Object In values
                    command.Parameters.Add(New SqliteParameter With {.Value = item})
                Next
                Using reader As SqliteDataReader = command.ExecuteReader()
                    rows = New DataTable
                    rows.Load(reader)
                End Using
            End Using
            position = 0
        End Sub

        Public ReadOnly Property Fields() As Fields
            Get
                Return fieldList
            End Get
        End Property

        Friend ReadOnly Property Table() As DataTable
            Get
                Return rows
            End Get
        End Property

        Friend ReadOnly Property CurrentRow() As DataRow
            Get
                If BOF OrElse EOF Then Throw New InvalidOperationException("Either BOF or EOF is True: there is no current record.")
                Return rows.Rows(position)
            End Get
        End Property

        Public ReadOnly Property BOF() As Boolean
            Get
                Return position < 0 OrElse rows.Rows.Count = 0
            End Get
        End Property

        Public ReadOnly Property EOF() As Boolean
            Get
                Return position >= rows.Rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            If position < rows.Rows.Count Then position += 1
        End Sub

        Public Sub MovePrevious()
            If position >= 0 Then position -= 1
        End Sub

        Public Sub MoveLast()
            position = rows.Rows.Count - 1
        End Sub

        Public Sub Close()
            rows = New DataTable
            position = 0
        End Sub
    End Class

    Public Class Fields
        Private ReadOnly owner As Recordset

        Friend Sub New(ByVal recordset As Recordset)
            owner = recordset
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Field
            Get
                Return New Field(owner, index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return owner.Table.Columns.Count
            End Get
        End Property
    End Class

    Public Class Field
        Private ReadOnly owner As Recordset
        Private ReadOnly index As Integer

        Friend Sub New(ByVal recordset As Recordset, ByVal column As Integer)
            owner = recordset
            index = column
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return owner.Table.Columns(index).ColumnName
            End Get
        End Property

        Public ReadOnly Property Value() As Object
            Get
                Return owner.CurrentRow(index)
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Value.ToString()
        End Function
    End Class

End Namespace
