Imports System.Reflection

''' <summary>
''' Drives the program as a user does: the data opened as Sub Main opens it, the main window shown,
''' clicks and picks, and message boxes read and closed.
''' </summary>
Public Module Ui

    Public Const Hint As String = "To see the full value please tap on the Labels next to the Output Value with Colored Background"

    ''' <summary>Opens the data as Sub Main does and shows a new main window.</summary>
    Public Function StartMain() As frmMain
        Module2.OpenDatabase()
        CloseAll()
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Public Sub CloseAll()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a control the way the mouse does, through its OnClick.</summary>
    Public Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Presses a key in a box as the keyboard does, through its OnKeyPress; True when the box takes it.</summary>
    Public Function Takes(ByVal box As TextBox, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {e})
        Return Not e.Handled
    End Function

    ''' <summary>Types values into boxes, in order.</summary>
    Public Sub Type(ByVal boxes() As TextBox, ByVal ParamArray values() As String)
        For n As Integer = 0 To values.Length - 1
            boxes(n).Text = values(n)
        Next
    End Sub

    ''' <summary>Picks the group, then the entry with that title, and launches it.</summary>
    Public Function Launch(ByVal main As frmMain, ByVal group As String, ByVal title As String) As Form
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        main.cbGroup.SelectedIndex = main.cbGroup.FindStringExact(group)
        main.lstMain.SelectedIndex = main.lstMain.FindStringExact(title)
        Click(main.mainlaunch)
        Dim opened As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) Not before.Contains(f)).ToList()
        Assert.Single(opened)
        Return opened(0)
    End Function

    ''' <summary>Runs action and returns the text of the message box it shows, closing the box.</summary>
    Public Function MessageOf(ByVal action As Action) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each form As Form In Application.OpenForms
                                       If form.GetType().Name = "MessageBoxForm" Then
                                           text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
                                           timer.Stop()
                                           form.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Stop()
        Return text
    End Function
End Module
