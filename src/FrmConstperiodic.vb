' Shows database rows as a set of side-by-side combo boxes, one list per column, and keeps every
' list on the same row. In modes 1 and 2 of registry.selection, picking a material in cbochem
' queries that material's rows and fills cboType and the cboval lists. Picking an entry in any
' linked list stores its position in index, and SelectSameRow then moves the other lists to that
' position. In modes 3 to 8 there is no query, and cbochem is itself one of the linked lists.
' Errors are swallowed by empty Catch blocks throughout, so a failing step ends its block without
' any message.
Partial Public Class FrmConstperiodic

    ''' <summary>
    ''' InitializeComponent creates the combo boxes and labels, so it has to run before Load or any
    ''' handler touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Shared between every SelectedIndexChanged handler and SelectSameRow: the last picked row
    ''' position, kept as text. For example, picking the third entry stores "2", and -1 is stored as
    ''' "-1" when a list loses its selection.
    ''' </summary>
    Dim index As String
    ''' <summary>
    ''' Fills or links the lists when the material list changes, depending on registry.selection. In
    ''' modes 1 and 2 it reloads rows from the database, and in modes 3 to 8 it only copies
    ''' cbochem's position to the other lists. Load calls it directly as well, so it can run twice
    ''' in a row on startup.
    ''' </summary>
    Private Sub cbochem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbochem.SelectedIndexChanged
        Try
            ' Lists are cleared before filling so rows from an earlier material do not pile up,
            ' and a repeated run from Load does not list each row twice.
            If registry.selection = 1 Then
                ' One Try covers all the clears, so an error in one skips the clears after it, but
                ' the query below still runs.
                Try
                    cboType.Items.Clear()
                    cboval0.Items.Clear()
                    cboval1.Items.Clear()
                    cboval2.Items.Clear()
                    cboval3.Items.Clear()
                    cboval4.Items.Clear()
                    cboval5.Items.Clear()
                    cboval6.Items.Clear()
                    cboval7.Items.Clear()
                    cboval8.Items.Clear()
                    cboval9.Items.Clear()
                    cboval10.Items.Clear()
                    cboval11.Items.Clear()
                    cboval12.Items.Clear()
                    cboval13.Items.Clear()
                    cboval14.Items.Clear()
                    cboval15.Items.Clear()
                    cboval16.Items.Clear()
                    cboval17.Items.Clear()
                Catch
                End Try

                Dim chemname As String
                ' SelectedItem is Nothing when no material is picked, so ToString throws there and
                ' the outer Catch skips the query and the highlight step.
                chemname = cbochem.SelectedItem.ToString

                ' Single quotes in the name are doubled so that the name stays inside the SQL
                ' string literal; for example, a'b is sent as 'a''b'.
                rec1.Open("select * from dbConstMech_Prop_Met_SI where Material ='" & chemname.Replace("'", "''") & "'", con)
                If rec1.EOF <> True Then
                    ' Each list gets exactly one entry per row, in recordset order. Item n in
                    ' every list therefore belongs to the same record, which SelectSameRow relies on.
                    ' Field 0 is skipped. This table fills cboType and cboval0 to cboval9 from
                    ' fields 1 to 11.
                    While rec1.EOF <> True
                        cboType.Items.Add(rec1.Fields(1).Value)
                        cboval0.Items.Add(rec1.Fields(2).Value)
                        cboval1.Items.Add(rec1.Fields(3).Value)
                        cboval2.Items.Add(rec1.Fields(4).Value)
                        cboval3.Items.Add(rec1.Fields(5).Value)
                        cboval4.Items.Add(rec1.Fields(6).Value)
                        cboval5.Items.Add(rec1.Fields(7).Value)
                        cboval6.Items.Add(rec1.Fields(8).Value)
                        cboval7.Items.Add(rec1.Fields(9).Value)
                        cboval8.Items.Add(rec1.Fields(10).Value)
                        cboval9.Items.Add(rec1.Fields(11).Value)
                        rec1.MoveNext()
                    End While
                End If
                ' rec1 is a shared recordset that is opened again on the next selection, so it is
                ' closed once the rows are read.
                rec1.Close()
            End If
            ' Mode 2 reads from the table named by tablename and fills only cboType and cboval0 to
            ' cboval8 from fields 1 to 10. cboval9 to cboval17 are left empty in this mode.
            If registry.selection = 2 Then
                Try
                    cboType.Items.Clear()
                    cboval0.Items.Clear()
                    cboval1.Items.Clear()
                    cboval2.Items.Clear()
                    cboval3.Items.Clear()
                    cboval4.Items.Clear()
                    cboval5.Items.Clear()
                    cboval6.Items.Clear()
                    cboval7.Items.Clear()
                    cboval8.Items.Clear()
                    cboval9.Items.Clear()
                    cboval10.Items.Clear()
                    cboval11.Items.Clear()
                    cboval12.Items.Clear()
                    cboval13.Items.Clear()
                    cboval14.Items.Clear()
                    cboval15.Items.Clear()
                    cboval16.Items.Clear()
                    cboval17.Items.Clear()
                Catch
                End Try
                Try
                    cboType.Items.Clear()
                Catch
                End Try
                Dim chemname As String
                chemname = cbochem.SelectedItem.ToString

                rec1.Open("select * from " & tablename & " where Material ='" & chemname.Replace("'", "''") & "'", con)
                If rec1.EOF <> True Then
                    While rec1.EOF <> True
                        cboType.Items.Add(rec1.Fields(1).Value)
                        cboval0.Items.Add(rec1.Fields(2).Value)
                        cboval1.Items.Add(rec1.Fields(3).Value)
                        cboval2.Items.Add(rec1.Fields(4).Value)
                        cboval3.Items.Add(rec1.Fields(5).Value)
                        cboval4.Items.Add(rec1.Fields(6).Value)
                        cboval5.Items.Add(rec1.Fields(7).Value)
                        cboval6.Items.Add(rec1.Fields(8).Value)
                        cboval7.Items.Add(rec1.Fields(9).Value)
                        cboval8.Items.Add(rec1.Fields(10).Value)
                        rec1.MoveNext()
                    End While
                End If
                rec1.Close()
            End If
            ' Modes 3 to 8 run no query. cbochem already holds one entry per row, so its position
            ' is copied to the value lists through SelectSameRow.
            If registry.selection = 3 Then
                Try
                    index = cbochem.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If
            If registry.selection = 4 Then
                Try
                    index = cbochem.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If
            If registry.selection = 5 Then
                Try
                    index = cbochem.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If
            If registry.selection = 6 Then
                Try
                    index = cbochem.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If
            If registry.selection = 7 Then
                Try
                    index = cbochem.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If
            If registry.selection = 8 Then
                Try
                    index = cbochem.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If

            ' Entries longer than seven characters turn the list blue and show the full text in
            ' Label1. For example, "Aluminium" (9 characters) is shown, while "Iron" (4) is not.
            ' Nothing in this form sets the colour back.
            Dim y As String
            y = cbochem.SelectedItem.ToString
            If Len(y) > 7 Then
                cbochem.BackColor = Color.CornflowerBlue
                Label1.Text = y
            End If
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' cboType leads the row link only in modes 1 and 2, where it holds the first field of each
    ''' row. In other modes only the length check below runs.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Try
            If registry.selection = 1 Then
                Try
                    index = cboType.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If
            If registry.selection = 2 Then
                Try
                    index = cboType.SelectedIndex.ToString
                    SelectSameRow()
                Catch
                End Try
            End If

            Dim y As String
            y = cboType.SelectedItem.ToString
            If Len(y) > 7 Then
                cboType.BackColor = Color.CornflowerBlue
                Label1.Text = y
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the cbochem and cboType handlers, the value-list handlers do not test
    ''' registry.selection. SelectSameRow chooses which set of lists to move.
    ''' </summary>
    Private Sub cboval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        Try
            ' Every value list has a handler like this one. It takes the picked row and passes it
            ' to SelectSameRow so that all lists follow.
            index = cboval0.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.SelectedIndexChanged
        Try
            index = cboval1.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try

    End Sub

    Private Sub cboval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.SelectedIndexChanged
        Try
            index = cboval2.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.SelectedIndexChanged
        Try
            index = cboval3.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.SelectedIndexChanged
        Try
            index = cboval4.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.SelectedIndexChanged
        Try
            index = cboval5.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub


    Private Sub cboval6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.SelectedIndexChanged
        Try
            index = cboval6.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged
        Try
            index = cboval7.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval8.SelectedIndexChanged
        Try
            index = cboval8.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval9.SelectedIndexChanged
        Try
            index = cboval9.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' In modes 1 and 2 this form clears cboval10 to cboval17 and fills none of them, so there is
    ''' no entry to pick there in those modes.
    ''' </summary>
    Private Sub cboval10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval10.SelectedIndexChanged
        Try
            index = cboval10.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval11.SelectedIndexChanged
        Try
            index = cboval11.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try

    End Sub


    Private Sub cboval12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval12.SelectedIndexChanged
        Try
            index = cboval12.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Copies the row index held in index to every linked list, so each list shows the same
    ''' database row. Setting SelectedIndex raises that list's own SelectedIndexChanged, which stores
    ''' the index again and re-enters this method. index is a String, and it is turned back
    ''' into an Integer on each assignment. An index of -1 clears the selection in every list.
    ''' </summary>
    Private Sub SelectSameRow()
        ' One Try covers every assignment, and the first list with fewer entries than index throws
        ' ArgumentOutOfRangeException, which ends the run. For example, in mode 2 with index "3",
        ' cboType to cboval8 move to row 3, cboval9 is empty and throws, and cboval10 to cboval17
        ' keep their old selection. In mode 1 the run stops at cboval10. An index of "-1" passes
        ' through every list.
        If registry.selection = 1 Or registry.selection = 2 Then
            Try
                cboType.SelectedIndex = index
                cboval0.SelectedIndex = index
                cboval1.SelectedIndex = index
                cboval2.SelectedIndex = index
                cboval3.SelectedIndex = index
                cboval4.SelectedIndex = index
                cboval5.SelectedIndex = index
                cboval6.SelectedIndex = index
                cboval7.SelectedIndex = index
                cboval8.SelectedIndex = index
                cboval9.SelectedIndex = index
                cboval10.SelectedIndex = index
                cboval11.SelectedIndex = index
                cboval12.SelectedIndex = index
                cboval13.SelectedIndex = index
                cboval14.SelectedIndex = index
                cboval15.SelectedIndex = index
                cboval16.SelectedIndex = index
                cboval17.SelectedIndex = index
            Catch
            End Try
        Else
            ' Modes 3 to 8 move cbochem in place of cboType, which is left as it is. The same rule
            ' applies here: the first list too short for index ends the run.
            Try
                cbochem.SelectedIndex = index
                cboval0.SelectedIndex = index
                cboval1.SelectedIndex = index
                cboval2.SelectedIndex = index
                cboval3.SelectedIndex = index
                cboval4.SelectedIndex = index
                cboval5.SelectedIndex = index
                cboval6.SelectedIndex = index
                cboval7.SelectedIndex = index
                cboval8.SelectedIndex = index
                cboval9.SelectedIndex = index
                cboval10.SelectedIndex = index
                cboval11.SelectedIndex = index
                cboval12.SelectedIndex = index
                cboval13.SelectedIndex = index
                cboval14.SelectedIndex = index
                cboval15.SelectedIndex = index
                cboval16.SelectedIndex = index
                cboval17.SelectedIndex = index
            Catch
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Has no Handles clause and an empty body, so as shown it does nothing.
    ''' </summary>
    Private Sub cbotype_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Selects the first material and then runs the change handler, so the lists are filled before
    ''' the user picks anything.
    ''' </summary>
    Private Sub FrmConstperiodic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' cbochem must already hold at least one entry; on an empty list, setting 0 throws
        ' ArgumentOutOfRangeException, and no Catch is present here.
        cbochem.SelectedIndex = 0
        ' Called directly as well, because setting SelectedIndex raises the event only when the
        ' position actually changes.
        cbochem_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Empty handler; enabling or disabling the tab has no effect here.
    ''' </summary>
    Private Sub TabPage1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.EnabledChanged

    End Sub

    Private Sub cboval13_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval13.SelectedIndexChanged
        Try
            index = cboval13.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval14_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval14.SelectedIndexChanged
        Try
            index = cboval14.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval15_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval15.SelectedIndexChanged
        Try
            index = cboval15.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval16_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval16.SelectedIndexChanged
        Try
            index = cboval16.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    Private Sub cboval17_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval17.SelectedIndexChanged
        Try
            index = cboval17.SelectedIndex.ToString
            SelectSameRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Empty handler; like TabPage1, this tab's enabled state changes nothing.
    ''' </summary>
    Private Sub TabPage3_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.EnabledChanged

    End Sub

    ''' <summary>
    ''' Empty handler, so closing is never cancelled here and rec1 is not touched on close.
    ''' </summary>
    Private Sub FrmConstperiodic_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
End Class
