''' <summary>
''' Help window. What it shows follows Module2.strformName, which every caller sets before Show:
''' "a" the main window, "b" a formula window, "help1" and "help2" the rows of the constant table
''' just launched (Module2.tablename).
''' </summary>
Public Class frmHelp

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strformName = "a" Then
            txtHelp.Text = "Pick a group in the box at the top, then an entry in the list." & vbCrLf & _
                "Tap the bar under the list to launch the entry." & vbCrLf & _
                "MxCalc opens a calculator for typed expressions; Tools holds the options and Help this text."
        ElseIf strformName = "b" Then
            txtHelp.Text = "Type a value in each input box." & vbCrLf & _
                "Calc shows the results on the Output tab; Clear empties every box."
        ElseIf strformName = "help1" Or strformName = "help2" Then
            ' The table's last row holds the captions: it heads the list, above the data rows.
            Dim lines As New List(Of String)
            Dim rec As New InTheHand.AdoceNet.Recordset
            rec.Open("select * from " & tablename, con)
            Do While Not rec.EOF
                Dim cells(rec.Fields.Count - 1) As String
                For n As Integer = 0 To rec.Fields.Count - 1
                    cells(n) = rec.Fields(n).Value.ToString
                Next
                lines.Add(String.Join("  ", cells))
                rec.MoveNext()
            Loop
            rec.Close()
            lines.Insert(0, lines(lines.Count - 1))
            lines.RemoveAt(lines.Count - 1)
            txtHelp.Text = String.Join(vbCrLf, lines.ToArray())
        End If
    End Sub
End Class
