''' <summary>
''' Keeps fourteen combo boxes, cbval0 through cbval13, aligned on the same row position, and shows
''' a chosen value in a title label when a box receives focus. Every SelectedIndexChanged handler
''' stores the new position in the shared index field and then calls SelectSameRow, which pushes
''' that position into all fourteen boxes. Each assignment there can raise another box's
''' SelectedIndexChanged, so the handlers re-enter one another. Each re-entry stores the same number
''' in index, and the nesting ends once the boxes already hold that position. The GotFocus handlers
''' only read the boxes, writing LblTitle1 for cbval0 to cbval6 and LblTitle for cbval7 to cbval13.
''' </summary>
Public Class FrmMultiValues

    ''' <summary>
    ''' Shared by every SelectedIndexChanged handler and by SelectSameRow. It is kept as a String,
    ''' so SelectedIndex.ToString and the later assignment back into SelectedIndex rely on implicit
    ''' conversion between text and Integer. A nested handler run started from SelectSameRow
    ''' overwrites it with the same number, so the outer pass keeps assigning the value it began
    ''' with.
    ''' </summary>
    Dim index As String

    Public Sub New()

        MyBase.New()

        'Cet appel est requis par le concepteur.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs both when the user picks an item and when SelectSameRow sets this box; in the second
    ''' case it re-enters SelectSameRow with the position it was just given. Example: picking the
    ''' third item in cbval7 stores "2", and every box is then asked to select its third item.
    ''' </summary>
    Private Sub cbval7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval7.SelectedIndexChanged
        Try
            index = cbval7.SelectedIndex.ToString
            Call SelectSameRow()

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The empty Catch swallows any error from reading the position or from the nested
    ''' SelectSameRow calls, so no failure reaches the user.
    ''' </summary>
    Private Sub cbval0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval0.SelectedIndexChanged
        Try
            index = cbval0.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Assigns the stored position to the boxes in order from cbval0 to cbval13, including the box
    ''' that raised the event. If a box has fewer items than the position, setting SelectedIndex
    ''' throws and the empty Catch ends the method, so the boxes after it keep their previous
    ''' selection. Example: with index "5" and only three items in cbval4, cbval0 through cbval3
    ''' move and cbval5 through cbval13 do not.
    ''' </summary>
    Public Sub SelectSameRow()
        Try
            ' "-1" turns back into -1, which sets the box to no selection instead of failing.
            cbval0.SelectedIndex = index
            ' Setting this box raises its SelectedIndexChanged before the next line runs, so a
            ' whole nested SelectSameRow pass happens here. The outer pass then finds the
            ' remaining boxes already moved.
            cbval1.SelectedIndex = index
            cbval2.SelectedIndex = index
            cbval3.SelectedIndex = index
            cbval4.SelectedIndex = index
            cbval5.SelectedIndex = index
            cbval6.SelectedIndex = index
            cbval7.SelectedIndex = index
            cbval8.SelectedIndex = index
            cbval9.SelectedIndex = index
            cbval10.SelectedIndex = index
            cbval11.SelectedIndex = index
            cbval12.SelectedIndex = index
            cbval13.SelectedIndex = index
        Catch

        End Try
    End Sub
    Private Sub cbval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval1.SelectedIndexChanged
        Try
            index = cbval1.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval12.SelectedIndexChanged
        Try
            index = cbval12.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval13_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval13.SelectedIndexChanged
        Try
            index = cbval13.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval2.SelectedIndexChanged
        Try
            index = cbval2.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval3.SelectedIndexChanged
        Try
            index = cbval3.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval4.SelectedIndexChanged
        Try
            index = cbval4.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval5.SelectedIndexChanged
        Try
            index = cbval5.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval6.SelectedIndexChanged
        Try
            index = cbval6.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub


    Private Sub cbval8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval8.SelectedIndexChanged
        Try
            index = cbval8.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub cbval9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval9.SelectedIndexChanged
        Try
            index = cbval9.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub

    Private Sub TabPage1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.EnabledChanged
    End Sub

    ''' <summary>
    ''' Shows which value the box holds by joining the caption of lblValues1 and the box text with "
    ''' = ", so a caption "Size" and text "12" give "Size = 12". Label numbers run one ahead of box
    ''' numbers, from cbval0 with lblValues1 up to cbval13 with lblValues14.
    ''' </summary>
    Private Sub cbval0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval0.GotFocus
        Try
            ' An empty Text leaves the title label as the previously focused box set it.
            If Len(cbval0.Text) > 0 Then
                LblTitle1.Text = lblValues1.Text & " = " & cbval0.Text
                cbval0.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval1.GotFocus
        Try
            If Len(cbval1.Text) > 0 Then
                LblTitle1.Text = lblValues2.Text & " = " & cbval1.Text
                cbval1.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval2.GotFocus
        Try
            If Len(cbval2.Text) > 0 Then
                LblTitle1.Text = lblValues3.Text & " = " & cbval2.Text
                cbval2.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval3.GotFocus
        Try
            If Len(cbval3.Text) > 0 Then
                LblTitle1.Text = lblValues4.Text & " = " & cbval3.Text
                cbval3.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval4.GotFocus
        Try
            If Len(cbval4.Text) > 0 Then
                LblTitle1.Text = lblValues5.Text & " = " & cbval4.Text
                cbval4.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval5.GotFocus
        Try
            If Len(cbval5.Text) > 0 Then
                LblTitle1.Text = lblValues6.Text & " = " & cbval5.Text
                cbval5.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval6.GotFocus
        Try
            If Len(cbval6.Text) > 0 Then
                LblTitle1.Text = lblValues7.Text & " = " & cbval6.Text
                cbval6.Focus()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' From cbval7 onward the result goes to LblTitle instead of LblTitle1, so each title label
    ''' reflects only the last focused box of its own group of seven.
    ''' </summary>
    Private Sub cbval7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval7.GotFocus
        Try
            If Len(cbval7.Text) > 0 Then
                LblTitle.Text = lblValues8.Text & " = " & cbval7.Text
                cbval7.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval8.GotFocus
        Try
            If Len(cbval8.Text) > 0 Then
                LblTitle.Text = lblValues9.Text & " = " & cbval8.Text
                cbval8.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval9.GotFocus
        Try
            If Len(cbval9.Text) > 0 Then
                LblTitle.Text = lblValues10.Text & " = " & cbval9.Text
                cbval9.Focus()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Behaves like the other SelectedIndexChanged handlers. Any failure is absorbed by the inner
    ''' empty Catch before it reaches the outer one.
    ''' </summary>
    Private Sub cbval10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval10.SelectedIndexChanged
        Try
            Try
                index = cbval10.SelectedIndex.ToString

                Call SelectSameRow()

            Catch

            End Try
        Catch

        End Try

    End Sub

    Private Sub cbval11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval11.SelectedIndexChanged
        Try
            index = cbval11.SelectedIndex.ToString

            Call SelectSameRow()

        Catch

        End Try
    End Sub


    Private Sub cbval10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval10.GotFocus
        Try
            If Len(cbval10.Text) > 0 Then
                LblTitle.Text = lblValues11.Text & " = " & cbval10.Text
                cbval10.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval11.GotFocus
        Try
            If Len(cbval11.Text) > 0 Then
                LblTitle.Text = lblValues12.Text & " = " & cbval11.Text
                cbval11.Focus()
            End If
        Catch

        End Try
    End Sub

    Private Sub cbval12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval12.GotFocus
        Try
            If Len(cbval12.Text) > 0 Then
                LblTitle.Text = lblValues13.Text & " = " & cbval12.Text
                cbval12.Focus()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Last box of the LblTitle group; its caption comes from lblValues14, the highest label number
    ''' used.
    ''' </summary>
    Private Sub cbval13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval13.GotFocus
        Try
            If Len(cbval13.Text) > 0 Then
                LblTitle.Text = lblValues14.Text & " = " & cbval13.Text
                cbval13.Focus()
            End If
        Catch

        End Try
    End Sub


    Private Sub FrmMultiValues_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

End Class
