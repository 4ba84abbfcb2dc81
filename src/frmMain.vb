' Main screen of the calculator: a group combo, a list of entries for the chosen group, and a
' launch button that opens the matching child form. Load binds cbGroup to tbGroup. Picking a group
' rebinds lstMain to that group's tbMain formulas, or to its tbConstMenu entries when it has no
' formulas, and listMode records which list is shown. Selecting an entry puts its title in
' lblDisplay. mainlaunch_Click then uses the selected ID, that title and listMode to open one of
' three kinds of form: a constants-table form, a dedicated calculator, or a generic formula form
' whose captions and units come from the tbMain row. Launches leave shared variables such as
' value, selection, tablename and strformName set, and fill the unit arrays, while childFormOpen
' decides whether closing this form ends the application.
Imports EngCalc.Module2
Imports EngCalc.Registry
Imports System.ComponentModel
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' listMode is 5 while lstMain shows tbConstMenu entries and 0 while it shows tbMain formulas.
    ''' The selection and launch handlers branch on it.
    ''' </summary>
    Dim listMode As String
    ''' <summary>
    ''' childFormOpen is 1 from the moment a child form is opened until the main form is activated
    ''' again, and Closing calls Application.Exit only while it is 0. It is declared as String, so
    ''' the numbers assigned are stored as text and converted back in that comparison.
    ''' </summary>
    Dim childFormOpen As String = 0
    Public Val1 As Integer
    Public BVal1 As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mainlaunch = New PictureButton()

        ' Setting Parent adds the new button to this form's controls, so it is drawn and receives
        ' clicks without a separate Controls.Add call. mainlaunch_Click is bound with Handles, and
        ' assigning a new instance to the mainlaunch field is what attaches that handler to this
        ' button.
        mainlaunch.Parent = Me
        ' The bounds give a strip 240 pixels wide and 24 high at the left edge, 242 pixels down,
        ' covering x 0 to 239 and y 242 to 265.
        mainlaunch.Bounds = (New Rectangle(0, 242, 240, 24))
        mainlaunch.ForeColor = System.Drawing.Color.Black
        ' Image 0 of IList1 is the normal face and image 1, set below, is the face while pressed.
        ' The list therefore needs at least two images, or this indexing throws while the form is
        ' being constructed.
        mainlaunch.BackgroundImage = IList1.Images(0)

        ' Both images are taken by index from the same list, so reordering IList1 swaps the button
        ' faces.
        mainlaunch.PressedImage = IList1.Images(1)

    End Sub

    ''' <summary>
    ''' childFormOpen is set before the form is shown. The main form's Closing handler then does not
    ''' exit the application until frmMain is activated again.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        childFormOpen = 1
        ' Each click creates a new frmMxCalc, so repeated clicks open separate instances instead
        ' of bringing one back.
        Dim ob As New frmMxCalc()
        ob.Show()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

    End Sub

    ''' <summary>
    ''' Fills only the group combo. lstMain stays empty until the group binding raises cbGroup's
    ''' SelectedIndexChanged, which does the list query.
    ''' </summary>
    Public Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As InTheHand.Data.Adoce.AdoceDataAdapter
        Dim ds As DataSet
        Dim sqlstr As String
        ' Only groups whose GrpDF column equals the quoted text 0 are listed, sorted by name, so a
        ' group with any other GrpDF value never reaches the combo or the launch code.
        sqlstr = "Select * From tbGroup where GrpDF='0'order by GrpName asc"
        ' This adapter uses the con1 connection, while the recordset lookups elsewhere in this
        ' form use con.
        da = New InTheHand.Data.Adoce.AdoceDataAdapter(sqlstr, con1)
        ds = New DataSet("tbl_Category")
        ' The table name passed to Fill is the one read back on the DataSource line below, so the
        ' two strings must stay identical or DataSource receives Nothing.
        da.Fill(ds, "tbl_Category")
        ' The members are set before the source: binding picks the first group, and its handler
        ' reads SelectedValue as the GID.
        cbGroup.DisplayMember = "GrpName"
        ' GID is the value member, so every later SelectedValue read in this form yields a group
        ' ID rather than the displayed name.
        cbGroup.ValueMember = "GID"
        cbGroup.DataSource = ds.Tables("tbl_Category")
    End Sub

    ''' <summary>
    ''' Rebuilds lstMain for the chosen group in two tiers. tbMain formulas come first, and
    ''' tbConstMenu entries are loaded only when the group has no formulas at all.
    ''' </summary>
    Private Sub cbGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGroup.SelectedIndexChanged
        ' listMode is cleared before lstMain is rebound. Binding raises
        ' lstMain.SelectedIndexChanged, which uses listMode to choose the table for the title.
        listMode = 0
        Dim da As InTheHand.Data.Adoce.AdoceDataAdapter
        Dim ds As DataSet
        Dim GID As String
        Dim sqlstr As String

        ' The GID has its single quotes doubled before it goes into the SQL literal, so a GID of
        ' A'B is sent as 'A''B' and the quote stays inside the string.
        GID = cbGroup.SelectedValue.ToString
        sqlstr = "select * from tbMain where GID='" & Replace(GID, "'", "''") & "' order by title asc"
        da = New InTheHand.Data.Adoce.AdoceDataAdapter(sqlstr, con1)
        ds = New DataSet("tbl_Category")
        da.Fill(ds, "tbl_Category")
        lstMain.DisplayMember = "Title"
        lstMain.ValueMember = "ID"
        ' DataSource is assigned after DisplayMember and ValueMember, so the very first binding
        ' already shows Title and reports ID as the selected value.
        lstMain.DataSource = ds.Tables("tbl_Category")
        ' The combo text is reset to this prompt after every group change. The prompt is not
        ' blank, so after any group has been picked, the Group is not Selected check in
        ' mainlaunch_Click does not fire.
        cbGroup.Text = "Select a Group"
        ' The Then branch is empty. A group with one or more tbMain rows keeps that list with
        ' listMode 0, and only a group with zero formulas reaches the tbConstMenu query below.
        If lstMain.Items.Count > 0 Then
        Else
            ' listMode is set to 5 before the rebinding below for the same reason. The title lookup
            ' and mainlaunch_Click then read tbConstMenu.
            listMode = 5
            Dim da1 As InTheHand.Data.Adoce.AdoceDataAdapter
            Dim ds1 As DataSet

            ' The constant menu query matches the same group value in its Gid column and sorts by
            ' formtitle. As above, the GID's quotes are doubled before they go into the literal.
            sqlstr = "select * from tbConstMenu  where Gid='" & Replace(GID, "'", "''") & "'order by formtitle asc"

            da1 = New InTheHand.Data.Adoce.AdoceDataAdapter(sqlstr, con1)
            ds1 = New DataSet("tbl_Category1")
            da1.Fill(ds1, "tbl_Category1")
            ' ID stays the value member, so SelectedValue now carries a tbConstMenu ID, which
            ' mainlaunch_Click looks up while listMode is 5.
            lstMain.DisplayMember = "formtitle"
            lstMain.ValueMember = "ID"
            ' Rebinding replaces the tbMain table that was bound a few lines earlier, so lstMain
            ' never holds rows from both tables at once.
            lstMain.DataSource = ds1.Tables("tbl_Category1")
            cbGroup.Text = "Select a Group"
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Launch handler for the selected entry. On its way it leaves value, tablename, selection,
    ''' GlVal and strformName set, and it fills and then clears the shared unit arrays.
    ''' </summary>
    Private Sub mainlaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainlaunch.Click
        ' Two Try blocks share this handler. The first opens Ohm's law (ID 793) and every
        ' constant-table entry (listMode = 5), and leaves with Exit Sub. The second handles tbMain
        ' formulas. An exception in the first block is swallowed by its Catch, which ends a
        ' constant-table launch there; otherwise control drops into the second block.
        Try
            Dim rectype As String
            Dim strTableName As String
            Dim strLastName As String
            Dim ob2 As FrmConstperiodic
            Dim strColumnCount As String
            ' The flag is raised before any check runs. Even a launch that stops at a message box
            ' leaves it at 1 until frmMain_Activated runs again.
            childFormOpen = 1
            ' With no selection, SelectedValue is Nothing. The ToString call then throws, and the
            ' Catch takes over.
            value = lstMain.SelectedValue.ToString
            ' ID 793 is tested before listMode and before the empty and group checks, so an entry
            ' with that ID opens frmOhmsLaw from either list. lblDisplay is overwritten with the
            ' fixed title before the form is shown.
            If (value = "793") Then
                lblDisplay.Text = "Ohm's Law"
                Dim obf As New frmOhmsLaw
                obf.Show()
                Exit Sub
            End If
            ' value is text, so an ID bound as an empty string stops here with a message and never
            ' reaches the table lookups.
            If Len(value) = 0 Then
                MsgBox("No Items Selected", 0, "EngCalc- CYVELOR Tech")
                Exit Sub
            ElseIf Len(Trim(cbGroup.Text)) = 0 Then
                ' MsgBox style 1 shows OK and Cancel, while style 0 above shows only OK. The
                ' answer is not read, so either button simply ends the handler.
                MsgBox("Group is not Selected", 1, "EngCalc- CYVELOR Tech")
                Exit Sub
            Else
                ' listMode holds its number as text, and this comparison converts it back. The
                ' constant branch runs only after cbGroup_SelectedIndexChanged has set it to 5.
                If listMode = 5 Then
                    ' rec4 holds the tbConstMenu row for the selected ID. Its column 4 names the
                    ' data table and its column 7 is the type code read next.
                    rec4 = New InTheHand.AdoceNet.Recordset
                    rec4.Open("select * from tbConstMenu where ID='" & Replace(value, "'", "''") & "'", con)
                    ' Column 7 is a type code. p leads to the per-table branches below, v leads to
                    ' FrmMultiValues, and any other code reaches the Exit Sub after this If
                    ' without opening a form.
                    rectype = rec4.Fields(7).Value

                    If rectype = "p" Then
                        ' tablename keeps the data table's name after this handler ends. It is
                        ' compared against fixed names below to choose a layout, and a name that
                        ' matches none of them falls to the FrmMultiValues layout in the last
                        ' Else.
                        tablename = rec4.Fields(4).Value
                        rec5 = New InTheHand.AdoceNet.Recordset
                        ' The table name from tbConstMenu column 4 is joined into the SQL as it
                        ' stands, with no quoting or brackets added.
                        rec5.Open("select  * from " & tablename, con)
                        ' This is the single-key layout. Column 0 is the item name, columns 1 to
                        ' 14 feed lblval0..13 and cboval0..13, and the table's last row holds the
                        ' captions rather than data. Selection 3 has FrmConstperiodic move every
                        ' list to the row of the picked name.
                        If tablename = "dbConstEmissivity" Or tablename = "dbConstInsulation" Or tablename = "dbConstNPS_DN" Or tablename = "dbConstDRILLSIZ" Then
                            selection = 3
                            Dim ob7 As New FrmConstperiodic
                            ob7.Label1.Text = lblDisplay.Text
                            ' Panel2, lblchem and cbochem show the item list. The type label and
                            ' combo stay hidden because this layout has only one key column.
                            ob7.Panel2.Visible = True
                            ob7.lblchem.Visible = True
                            ob7.lbltype.Visible = False
                            ob7.cbochem.Visible = True
                            ob7.cboType.Visible = False

                            ' The caption row is the last row, so MoveLast followed by column 0
                            ' gives the caption above the item names rather than an item.
                            rec5.MoveLast()
                            ob7.lblchem.Text = rec5.Fields(0).Value
                            rec6 = New InTheHand.AdoceNet.Recordset
                            rec6.Open("select * from " & tablename, con)
                            ' rec6 walks the same table from the second-to-last row back to the
                            ' first, which leaves out the caption row. Items are therefore added
                            ' in reverse table order: data rows A, B, C followed by the caption
                            ' row give cbochem the order C, B, A.
                            rec6.MoveLast()
                            rec6.MovePrevious()
                            Do While Not rec6.BOF()
                                ob7.cbochem.Items.Add(rec6.Fields(0).Value)
                                rec6.MovePrevious()
                            Loop
                            ' All value labels and combos are hidden first. The column-count
                            ' checks below show only as many pairs as the table has columns after
                            ' the name column.
                            ob7.DataGrid1.Visible = False
                            ob7.lblval0.Visible = False
                            ob7.lblval1.Visible = False
                            ob7.lblval2.Visible = False
                            ob7.lblval3.Visible = False
                            ob7.lblval4.Visible = False
                            ob7.lblval5.Visible = False
                            ob7.lblval6.Visible = False
                            ob7.lblval7.Visible = False
                            ob7.lblval8.Visible = False
                            ob7.lblval9.Visible = False
                            ob7.lblval10.Visible = False
                            ob7.lblval11.Visible = False
                            ob7.lblval12.Visible = False
                            ob7.lblval13.Visible = False
                            ob7.cboval0.Visible = False
                            ob7.cboval1.Visible = False
                            ob7.cboval2.Visible = False
                            ob7.cboval3.Visible = False
                            ob7.cboval4.Visible = False
                            ob7.cboval5.Visible = False
                            ob7.cboval6.Visible = False
                            ob7.cboval7.Visible = False
                            ob7.cboval8.Visible = False
                            ob7.cboval9.Visible = False
                            ob7.cboval10.Visible = False
                            ob7.cboval11.Visible = False
                            ob7.cboval12.Visible = False
                            ob7.cboval13.Visible = False
                            ' The table is reopened into fresh recordsets, with rec5 used for the
                            ' value lists and rec6 for the captions. Both start on the first row,
                            ' which the check of column 0 below relies on.
                            strTableName = rec4.Fields(4).Value
                            rec5 = New InTheHand.AdoceNet.Recordset
                            rec5.Open("select  * from " & strTableName, con)
                            rec6 = New InTheHand.AdoceNet.Recordset
                            rec6.Open("select  * from " & strTableName, con)
                            ' strColumnCount holds the column count as a String, and each >= test
                            ' converts it back to a number. Columns past index 14 have no control
                            ' and are ignored.
                            strColumnCount = rec5.Fields.Count
                            ' A table with only the name column has no value pair, so nothing is
                            ' made visible and the form shows just the item list.
                            If strColumnCount >= 2 Then
                                ' This tests column 0 of the first row, where the fresh recordset
                                ' starts. An empty or NULL name there becomes an empty string,
                                ' which equals Nothing, so no value list is filled. The captions
                                ' in the inner Try are still shown.
                                If rec5.Fields(0).Value.ToString <> Nothing Then
                                    ob7.lblval0.Visible = True
                                    ob7.cboval0.Visible = True
                                    rec5.MoveLast()
                                    ' The caption for column 1 comes from the last row. Throughout
                                    ' this layout, column k's caption goes to lblval(k-1) and its
                                    ' values go to cboval(k-1).
                                    ob7.lblval0.Text = rec5.Fields(1).Value
                                    rec5.MoveLast()
                                    rec5.MovePrevious()
                                    ' One pass fills every value combo, walking the same rows in
                                    ' the same reverse order as cbochem. Item n of each combo
                                    ' therefore comes from the same record as item n of cbochem.
                                    ' With 5 columns, each row adds to cboval0 through cboval3 and
                                    ' nothing else.
                                    While Not rec5.BOF
                                        ob7.cboval0.Items.Add(rec5.Fields(1).Value)
                                        If strColumnCount >= 3 Then ob7.cboval1.Items.Add(rec5.Fields(2).Value)
                                        If strColumnCount >= 4 Then ob7.cboval2.Items.Add(rec5.Fields(3).Value)
                                        If strColumnCount >= 5 Then ob7.cboval3.Items.Add(rec5.Fields(4).Value)
                                        If strColumnCount >= 6 Then ob7.cboval4.Items.Add(rec5.Fields(5).Value)
                                        If strColumnCount >= 7 Then ob7.cboval5.Items.Add(rec5.Fields(6).Value)
                                        If strColumnCount >= 8 Then ob7.cboval6.Items.Add(rec5.Fields(7).Value)
                                        If strColumnCount >= 9 Then ob7.cboval7.Items.Add(rec5.Fields(8).Value)
                                        If strColumnCount >= 10 Then ob7.cboval8.Items.Add(rec5.Fields(9).Value)
                                        If strColumnCount >= 11 Then ob7.cboval9.Items.Add(rec5.Fields(10).Value)
                                        If strColumnCount >= 12 Then ob7.cboval10.Items.Add(rec5.Fields(11).Value)
                                        If strColumnCount >= 13 Then ob7.cboval11.Items.Add(rec5.Fields(12).Value)
                                        If strColumnCount >= 14 Then ob7.cboval12.Items.Add(rec5.Fields(13).Value)
                                        If strColumnCount >= 15 Then ob7.cboval13.Items.Add(rec5.Fields(14).Value)
                                        rec5.MovePrevious()
                                    End While
                                End If
                            End If
                            ' This inner Try wraps only the caption reads. An error here skips the
                            ' remaining captions but still reaches ob7.Show. Pair 0 was handled
                            ' above, and pairs 1 to 13 appear here.
                            Try
                                If strColumnCount >= 3 Then
                                    ' MoveLast is repeated before each caption, so every caption
                                    ' is read from the caption row wherever the cursor was left.
                                    rec6.MoveLast()
                                    ob7.lblval1.Visible = True
                                    ob7.cboval1.Visible = True
                                    ob7.lblval1.Text = rec6.Fields(2).Value
                                End If
                                If strColumnCount >= 4 Then
                                    rec6.MoveLast()
                                    ob7.lblval2.Visible = True
                                    ob7.cboval2.Visible = True
                                    ob7.lblval2.Text = rec6.Fields(3).Value
                                End If
                                If strColumnCount >= 5 Then
                                    rec6.MoveLast()
                                    ob7.lblval3.Visible = True
                                    ob7.cboval3.Visible = True
                                    ob7.lblval3.Text = rec6.Fields(4).Value
                                End If
                                If strColumnCount >= 6 Then
                                    rec6.MoveLast()
                                    ob7.lblval4.Visible = True
                                    ob7.cboval4.Visible = True
                                    ob7.lblval4.Text = rec6.Fields(5).Value
                                End If
                                If strColumnCount >= 7 Then
                                    rec6.MoveLast()
                                    ob7.lblval5.Visible = True
                                    ob7.cboval5.Visible = True
                                    ob7.lblval5.Text = rec6.Fields(6).Value
                                End If
                                If strColumnCount >= 8 Then
                                    rec6.MoveLast()
                                    ob7.lblval6.Visible = True
                                    ob7.cboval6.Visible = True
                                    ob7.lblval6.Text = rec6.Fields(7).Value
                                End If
                                If strColumnCount >= 9 Then
                                    rec6.MoveLast()
                                    ob7.lblval7.Visible = True
                                    ob7.cboval7.Visible = True
                                    ob7.lblval7.Text = rec6.Fields(8).Value
                                End If
                                If strColumnCount >= 10 Then
                                    rec6.MoveLast()
                                    ob7.lblval8.Visible = True
                                    ob7.cboval8.Visible = True
                                    ob7.lblval8.Text = rec6.Fields(9).Value
                                End If
                                If strColumnCount >= 11 Then
                                    rec6.MoveLast()
                                    ob7.lblval9.Visible = True
                                    ob7.cboval9.Visible = True
                                    ob7.lblval9.Text = rec6.Fields(10).Value
                                End If
                                If strColumnCount >= 12 Then
                                    rec6.MoveLast()
                                    ob7.lblval10.Visible = True
                                    ob7.cboval10.Visible = True
                                    ob7.lblval10.Text = rec6.Fields(11).Value
                                End If
                                If strColumnCount >= 13 Then
                                    rec6.MoveLast()
                                    ob7.lblval11.Visible = True
                                    ob7.cboval11.Visible = True
                                    ob7.lblval11.Text = rec6.Fields(12).Value
                                End If
                                If strColumnCount >= 14 Then
                                    rec6.MoveLast()
                                    ob7.lblval12.Visible = True
                                    ob7.cboval12.Visible = True
                                    ob7.lblval12.Text = rec6.Fields(13).Value
                                End If
                                If strColumnCount >= 15 Then
                                    rec6.MoveLast()
                                    ob7.lblval13.Visible = True
                                    ob7.cboval13.Visible = True
                                    ob7.lblval13.Text = rec6.Fields(14).Value
                                End If
                            Catch
                            End Try
                            ' The Exit Sub keeps this launch out of the tbMain block that follows
                            ' the outer Try.
                            ob7.Show()
                            Exit Sub
                        ElseIf tablename = "dbConsGalv_Metals" Then
                            ' The two help entries open frmHelp with strformName set to help1 or
                            ' help2 and the form caption blanked. No table data is read for them,
                            ' although rec5 was already opened above.
                            Dim oba10 As New frmHelp
                            oba10.LblTitle.Text = lblDisplay.Text
                            oba10.Text = " "
                            strformName = "help1"
                            oba10.Show()
                            Exit Sub
                        ElseIf tablename = "dbConstAlum_Temper" Then
                            Dim oba20 As New frmHelp
                            oba20.LblTitle.Text = lblDisplay.Text
                            oba20.Text = " "
                            strformName = "help2"
                            oba20.Show()
                            Exit Sub
                        ElseIf tablename = "dbConstMech_Prop_Met_SI" Or tablename = "dbConstMech_Prop_Non_met_SI" Or tablename = "dbConstMech_Prop_Met_US" Or tablename = "dbConstMech_Prop_Non_met_US" Or tablename = "dbCoef_Of_Friction" Or tablename = "dbConstPipeTube" Or tablename = "dbConstSolar_Rad" Then
                            ' This is the two-key layout for the tables listed. Column 0 is the
                            ' item, column 1 is the type, and values start at column 2. selection
                            ' is left at 2.
                            selection = 2
                            ob2 = New FrmConstperiodic
                            ob2.Label1.Text = lblDisplay.Text
                            ob2.Panel2.Visible = True
                            ob2.lblchem.Visible = True
                            ob2.lbltype.Visible = True
                            ob2.cbochem.Visible = True
                            ob2.cboType.Visible = True
                            rec5.MoveLast()
                            ' The caption row supplies both key captions: column 0 for the item
                            ' label and column 1 for the type label.
                            ob2.lblchem.Text = rec5.Fields(0).Value
                            ob2.lbltype.Text = rec5.Fields(1).Value
                            rec6 = New InTheHand.AdoceNet.Recordset
                            rec6.Open("select * from " & tablename, con)
                            rec6.MoveLast()
                            rec6.MovePrevious()
                            While Not rec6.BOF()
                                ' strLastName starts as Nothing, which equals an empty string here,
                                ' so an empty name on the first row walked is not added.
                                If strLastName <> rec6.Fields(0).Value.ToString Then
                                    ' Only runs of equal names are collapsed, not every duplicate.
                                    ' Rows steel, steel, copper followed by the caption row are
                                    ' walked as copper, steel, steel and produce copper, steel. A
                                    ' name that reappears after a different name is added again.
                                    ob2.cbochem.Items.Add(rec6.Fields(0).Value)
                                    strLastName = rec6.Fields(0).Value.ToString
                                End If
                                rec6.MovePrevious()
                            End While

                            ob2.DataGrid1.Visible = False
                            ob2.lblval0.Visible = False
                            ob2.lblval1.Visible = False
                            ob2.lblval2.Visible = False
                            ob2.lblval3.Visible = False
                            ob2.lblval4.Visible = False
                            ob2.lblval5.Visible = False
                            ob2.lblval6.Visible = False
                            ob2.lblval7.Visible = False
                            ob2.lblval8.Visible = False
                            ob2.lblval9.Visible = False
                            ob2.lblval10.Visible = False
                            ob2.lblval11.Visible = False
                            ob2.lblval12.Visible = False
                            ob2.lblval13.Visible = False
                            ob2.cboval0.Visible = False
                            ob2.cboval1.Visible = False
                            ob2.cboval2.Visible = False
                            ob2.cboval3.Visible = False
                            ob2.cboval4.Visible = False
                            ob2.cboval5.Visible = False
                            ob2.cboval6.Visible = False
                            ob2.cboval7.Visible = False
                            ob2.cboval8.Visible = False
                            ob2.cboval9.Visible = False
                            ob2.cboval10.Visible = False
                            ob2.cboval11.Visible = False
                            ob2.cboval12.Visible = False
                            ob2.cboval13.Visible = False
                            ' Fresh recordsets are opened again here, so the caption reads start
                            ' from a known position.
                            strTableName = rec4.Fields(4).Value
                            rec5 = New InTheHand.AdoceNet.Recordset
                            rec5.Open("select  * from " & strTableName, con)
                            rec6 = New InTheHand.AdoceNet.Recordset
                            rec6.Open("select  * from " & strTableName, con)
                            strColumnCount = rec5.Fields.Count
                            ' The first value column in this layout is column 2, so at least three
                            ' columns are needed before lblval0 receives column 2's caption.
                            If strColumnCount >= 3 Then
                                If rec5.Fields(0).Value.ToString <> Nothing Then
                                    ob2.lblval0.Visible = True
                                    ob2.cboval0.Visible = True
                                    rec5.MoveLast()
                                    ob2.lblval0.Text = rec5.Fields(2).Value
                                    rec5.MoveLast()
                                    rec5.MovePrevious()
                                    While Not rec5.BOF
                                        rec5.MovePrevious()
                                    End While
                                End If
                            End If
                            Try
                                ' Captions here are shifted two columns: lblvalN shows column N+2.
                                ' The last pair, lblval13, therefore needs 16 columns, one more
                                ' than in the single-key layout.
                                If strColumnCount >= 4 Then
                                    rec6.MoveLast()
                                    ob2.lblval1.Visible = True
                                    ob2.cboval1.Visible = True
                                    ob2.lblval1.Text = rec6.Fields(3).Value
                                End If
                                If strColumnCount >= 5 Then
                                    rec6.MoveLast()
                                    ob2.lblval2.Visible = True
                                    ob2.cboval2.Visible = True
                                    ob2.lblval2.Text = rec6.Fields(4).Value
                                End If
                                If strColumnCount >= 6 Then
                                    rec6.MoveLast()
                                    ob2.lblval3.Visible = True
                                    ob2.cboval3.Visible = True
                                    ob2.lblval3.Text = rec6.Fields(5).Value
                                End If
                                If strColumnCount >= 7 Then
                                    rec6.MoveLast()
                                    ob2.lblval4.Visible = True
                                    ob2.cboval4.Visible = True
                                    ob2.lblval4.Text = rec6.Fields(6).Value
                                End If
                                If strColumnCount >= 8 Then
                                    rec6.MoveLast()
                                    ob2.lblval5.Visible = True
                                    ob2.cboval5.Visible = True
                                    ob2.lblval5.Text = rec6.Fields(7).Value
                                End If
                                If strColumnCount >= 9 Then
                                    rec6.MoveLast()
                                    ob2.lblval6.Visible = True
                                    ob2.cboval6.Visible = True
                                    ob2.lblval6.Text = rec6.Fields(8).Value
                                End If
                                If strColumnCount >= 10 Then
                                    rec6.MoveLast()
                                    ob2.lblval7.Visible = True
                                    ob2.cboval7.Visible = True
                                    ob2.lblval7.Text = rec6.Fields(9).Value
                                End If
                                If strColumnCount >= 11 Then
                                    rec6.MoveLast()
                                    ob2.lblval8.Visible = True
                                    ob2.cboval8.Visible = True
                                    ob2.lblval8.Text = rec6.Fields(10).Value
                                End If
                                If strColumnCount >= 12 Then
                                    rec6.MoveLast()
                                    ob2.lblval9.Visible = True
                                    ob2.cboval9.Visible = True
                                    ob2.lblval9.Text = rec6.Fields(11).Value
                                End If
                                If strColumnCount >= 13 Then
                                    rec6.MoveLast()

                                    ob2.lblval10.Visible = True
                                    ob2.cboval10.Visible = True
                                    ob2.lblval10.Text = rec6.Fields(12).Value
                                End If
                                If strColumnCount >= 14 Then
                                    rec6.MoveLast()
                                    ob2.lblval11.Visible = True
                                    ob2.cboval11.Visible = True
                                    ob2.lblval11.Text = rec6.Fields(13).Value
                                End If
                                If strColumnCount >= 15 Then
                                    rec6.MoveLast()
                                    ob2.lblval12.Visible = True
                                    ob2.cboval12.Visible = True
                                    ob2.lblval12.Text = rec6.Fields(14).Value
                                End If
                                If strColumnCount >= 16 Then
                                    rec6.MoveLast()
                                    ob2.lblval13.Visible = True
                                    ob2.cboval13.Visible = True
                                    ob2.lblval13.Text = rec6.Fields(15).Value
                                End If
                            Catch
                            End Try
                            ' No Exit Sub follows this Show. Control leaves the If chain and
                            ' reaches the Exit Sub that ends the constant branch.
                            ob2.Show()
                        Else
                            ' This is the default layout for any other p table. FrmMultiValues has
                            ' no key column, and column k feeds lblValues(k+1) and cbvalk, up to
                            ' 14 columns. selection is cleared to 0.
                            selection = 0
                            Dim ob27 As New FrmMultiValues
                            ob27.LblTitle.Text = lblDisplay.Text
                            ob27.LblTitle1.Text = lblDisplay.Text

                            ' All fourteen captions and value combos are hidden before the column
                            ' checks show again only the ones this table has.
                            ob27.lblValues1.Visible = False
                            ob27.lblValues2.Visible = False
                            ob27.lblValues3.Visible = False
                            ob27.lblValues4.Visible = False
                            ob27.lblValues5.Visible = False
                            ob27.lblValues6.Visible = False
                            ob27.lblValues7.Visible = False
                            ob27.lblValues8.Visible = False
                            ob27.lblValues9.Visible = False
                            ob27.lblValues10.Visible = False
                            ob27.lblValues11.Visible = False
                            ob27.lblValues12.Visible = False
                            ob27.lblValues13.Visible = False
                            ob27.lblValues14.Visible = False

                            ob27.cbval0.Visible = False
                            ob27.cbval1.Visible = False
                            ob27.cbval2.Visible = False
                            ob27.cbval3.Visible = False
                            ob27.cbval4.Visible = False
                            ob27.cbval5.Visible = False
                            ob27.cbval6.Visible = False
                            ob27.cbval7.Visible = False
                            ob27.cbval8.Visible = False
                            ob27.cbval9.Visible = False
                            ob27.cbval10.Visible = False
                            ob27.cbval11.Visible = False
                            ob27.cbval12.Visible = False
                            ob27.cbval13.Visible = False

                            strTableName = rec4.Fields(4).Value
                            rec5 = New InTheHand.AdoceNet.Recordset
                            rec5.Open("select  * from " & strTableName, con)
                            rec6 = New InTheHand.AdoceNet.Recordset
                            rec6.Open("select  * from " & strTableName, con)
                            strColumnCount = rec5.Fields.Count
                            ' Here column 0 is a value column too, so a single-column table
                            ' already shows one caption with one list.
                            If strColumnCount >= 1 Then
                                If rec5.Fields(0).Value.ToString <> Nothing Then
                                    ob27.lblValues1.Visible = True
                                    ob27.cbval0.Visible = True
                                    rec5.MoveLast()
                                    ob27.lblValues1.Text = rec5.Fields(0).Value
                                    rec5.MoveLast()
                                    rec5.MovePrevious()
                                    ' Each row is read into all present combos in one reverse
                                    ' pass, which keeps item n of every list on the same record.
                                    ' With 3 columns, each row adds to cbval0, cbval1 and cbval2.
                                    While Not rec5.BOF
                                        ob27.cbval0.Items.Add(rec5.Fields(0).Value)
                                        If strColumnCount >= 2 Then
                                            ob27.cbval1.Items.Add(rec5.Fields(1).Value)
                                        End If
                                        If strColumnCount >= 3 Then
                                            ob27.cbval2.Items.Add(rec5.Fields(2).Value)
                                        End If
                                        If strColumnCount >= 4 Then
                                            ob27.cbval3.Items.Add(rec5.Fields(3).Value)
                                        End If
                                        If strColumnCount >= 5 Then
                                            ob27.cbval4.Items.Add(rec5.Fields(4).Value)
                                        End If
                                        If strColumnCount >= 6 Then
                                            ob27.cbval5.Items.Add(rec5.Fields(5).Value)
                                        End If
                                        If strColumnCount >= 7 Then
                                            ob27.cbval6.Items.Add(rec5.Fields(6).Value)
                                        End If
                                        If strColumnCount >= 8 Then
                                            ob27.cbval7.Items.Add(rec5.Fields(7).Value)
                                        End If
                                        If strColumnCount >= 9 Then
                                            ob27.cbval8.Items.Add(rec5.Fields(8).Value)
                                        End If
                                        If strColumnCount >= 10 Then
                                            ob27.cbval9.Items.Add(rec5.Fields(9).Value)
                                        End If
                                        If strColumnCount >= 11 Then
                                            ob27.cbval10.Items.Add(rec5.Fields(10).Value)
                                        End If
                                        If strColumnCount >= 12 Then
                                            ob27.cbval11.Items.Add(rec5.Fields(11).Value)
                                        End If
                                        If strColumnCount >= 13 Then
                                            ob27.cbval12.Items.Add(rec5.Fields(12).Value)
                                        End If
                                        If strColumnCount >= 14 Then
                                            ob27.cbval13.Items.Add(rec5.Fields(13).Value)
                                        End If
                                        rec5.MovePrevious()
                                    End While
                                End If
                            End If
                            ' These caption reads are outside any inner Try. An error here goes to
                            ' the outer Catch, which ends the handler in this mode before
                            ' ob27.Show runs.
                            If strColumnCount >= 2 Then
                                rec6.MoveLast()
                                ob27.lblValues2.Visible = True
                                ob27.cbval1.Visible = True
                                ob27.lblValues2.Text = rec6.Fields(1).Value
                            End If
                            If strColumnCount >= 3 Then
                                rec6.MoveLast()
                                ob27.lblValues3.Visible = True
                                ob27.cbval2.Visible = True
                                ob27.lblValues3.Text = rec6.Fields(2).Value
                            End If
                            If strColumnCount >= 4 Then
                                rec6.MoveLast()
                                ob27.lblValues4.Visible = True
                                ob27.cbval3.Visible = True
                                ob27.lblValues4.Text = rec6.Fields(3).Value
                            End If
                            If strColumnCount >= 5 Then
                                rec6.MoveLast()
                                ob27.lblValues5.Visible = True
                                ob27.cbval4.Visible = True
                                ob27.lblValues5.Text = rec6.Fields(4).Value
                            End If
                            If strColumnCount >= 6 Then
                                rec6.MoveLast()
                                ob27.lblValues6.Visible = True
                                ob27.cbval5.Visible = True
                                ob27.lblValues6.Text = rec6.Fields(5).Value
                            End If
                            If strColumnCount >= 7 Then
                                rec6.MoveLast()
                                ob27.lblValues7.Visible = True
                                ob27.cbval6.Visible = True
                                ob27.lblValues7.Text = rec6.Fields(6).Value
                            End If
                            If strColumnCount >= 8 Then
                                rec6.MoveLast()
                                ob27.lblValues8.Visible = True
                                ob27.cbval7.Visible = True
                                ob27.lblValues8.Text = rec6.Fields(7).Value
                            End If
                            If strColumnCount >= 9 Then
                                rec6.MoveLast()
                                ob27.lblValues9.Visible = True
                                ob27.cbval8.Visible = True
                                ob27.lblValues9.Text = rec6.Fields(8).Value
                            End If
                            If strColumnCount >= 10 Then
                                rec6.MoveLast()
                                ob27.lblValues10.Visible = True
                                ob27.cbval9.Visible = True
                                ob27.lblValues10.Text = rec6.Fields(9).Value
                            End If
                            If strColumnCount >= 11 Then
                                rec6.MoveLast()
                                ob27.lblValues11.Visible = True
                                ob27.cbval10.Visible = True
                                ob27.lblValues11.Text = rec6.Fields(10).Value
                            End If
                            If strColumnCount >= 12 Then
                                rec6.MoveLast()
                                ob27.lblValues12.Visible = True
                                ob27.cbval11.Visible = True
                                ob27.lblValues12.Text = rec6.Fields(11).Value
                            End If
                            If strColumnCount >= 13 Then
                                rec6.MoveLast()
                                ob27.lblValues13.Visible = True
                                ob27.cbval12.Visible = True
                                ob27.lblValues13.Text = rec6.Fields(12).Value
                            End If
                            If strColumnCount >= 14 Then
                                rec6.MoveLast()
                                ob27.lblValues14.Visible = True
                                ob27.cbval13.Visible = True
                                ob27.lblValues14.Text = rec6.Fields(13).Value
                            End If
                            ob27.Show()
                        End If
                    ElseIf rectype = "v" Then
                        ' Type v uses the same column layout as the default p case, but there is
                        ' no table-name test and selection is not changed.
                        Dim ob228 As New FrmMultiValues
                        ob228.LblTitle.Text = lblDisplay.Text
                        ob228.LblTitle1.Text = lblDisplay.Text
                        ob228.lblValues1.Visible = False
                        ob228.lblValues2.Visible = False
                        ob228.lblValues3.Visible = False
                        ob228.lblValues4.Visible = False
                        ob228.lblValues5.Visible = False
                        ob228.lblValues6.Visible = False
                        ob228.lblValues7.Visible = False
                        ob228.lblValues8.Visible = False
                        ob228.lblValues9.Visible = False
                        ob228.lblValues10.Visible = False
                        ob228.lblValues11.Visible = False
                        ob228.lblValues12.Visible = False
                        ob228.lblValues13.Visible = False
                        ob228.lblValues14.Visible = False

                        ob228.cbval0.Visible = False
                        ob228.cbval1.Visible = False
                        ob228.cbval2.Visible = False
                        ob228.cbval3.Visible = False
                        ob228.cbval4.Visible = False
                        ob228.cbval5.Visible = False
                        ob228.cbval6.Visible = False
                        ob228.cbval7.Visible = False
                        ob228.cbval8.Visible = False
                        ob228.cbval9.Visible = False
                        ob228.cbval10.Visible = False
                        ob228.cbval11.Visible = False
                        ob228.cbval12.Visible = False
                        ob228.cbval13.Visible = False
                        ' Here the recordsets are opened straight from tbConstMenu column 4, and
                        ' tablename is not updated on this path.
                        strTableName = rec4.Fields(4).Value
                        rec5 = New InTheHand.AdoceNet.Recordset
                        rec5.Open("select  * from " & strTableName, con)
                        rec6 = New InTheHand.AdoceNet.Recordset
                        rec6.Open("select  * from " & strTableName, con)
                        strColumnCount = rec5.Fields.Count
                        If strColumnCount >= 1 Then
                            If rec5.Fields(0).Value.ToString <> Nothing Then
                                ob228.lblValues1.Visible = True
                                ob228.cbval0.Visible = True
                                rec5.MoveLast()
                                ob228.lblValues1.Text = rec5.Fields(0).Value
                                rec5.MoveLast()
                                rec5.MovePrevious()
                                While Not rec5.BOF()
                                    ob228.cbval0.Items.Add(rec5.Fields(0).Value)
                                    If strColumnCount >= 2 Then
                                        ob228.cbval1.Items.Add(rec5.Fields(1).Value)
                                    End If
                                    If strColumnCount >= 3 Then
                                        ob228.cbval2.Items.Add(rec5.Fields(2).Value)
                                    End If
                                    If strColumnCount >= 4 Then
                                        ob228.cbval3.Items.Add(rec5.Fields(3).Value)
                                    End If
                                    If strColumnCount >= 5 Then
                                        ob228.cbval4.Items.Add(rec5.Fields(4).Value)
                                    End If
                                    If strColumnCount >= 6 Then
                                        ob228.cbval5.Items.Add(rec5.Fields(5).Value)
                                    End If
                                    If strColumnCount >= 7 Then
                                        ob228.cbval6.Items.Add(rec5.Fields(6).Value)
                                    End If
                                    If strColumnCount >= 8 Then
                                        ob228.cbval7.Items.Add(rec5.Fields(7).Value)
                                    End If
                                    If strColumnCount >= 9 Then
                                        ob228.cbval8.Items.Add(rec5.Fields(8).Value)
                                    End If
                                    If strColumnCount >= 10 Then
                                        ob228.cbval9.Items.Add(rec5.Fields(9).Value)
                                    End If
                                    If strColumnCount >= 11 Then
                                        ob228.cbval10.Items.Add(rec5.Fields(10).Value)
                                    End If
                                    If strColumnCount >= 12 Then
                                        ob228.cbval11.Items.Add(rec5.Fields(11).Value)
                                    End If
                                    If strColumnCount >= 13 Then
                                        ob228.cbval12.Items.Add(rec5.Fields(12).Value)
                                    End If

                                    If strColumnCount >= 14 Then
                                        ob228.cbval13.Items.Add(rec5.Fields(13).Value)
                                    End If
                                    rec5.MovePrevious()
                                End While
                            End If
                        End If
                        If strColumnCount >= 2 Then
                            rec6.MoveLast()
                            ob228.lblValues2.Visible = True
                            ob228.cbval1.Visible = True
                            ob228.lblValues2.Text = rec6.Fields(1).Value
                        End If
                        If strColumnCount >= 3 Then
                            rec6.MoveLast()
                            ob228.lblValues3.Visible = True
                            ob228.cbval2.Visible = True
                            ob228.lblValues3.Text = rec6.Fields(2).Value
                        End If
                        If strColumnCount >= 4 Then
                            rec6.MoveLast()
                            ob228.lblValues4.Visible = True
                            ob228.cbval3.Visible = True
                            ob228.lblValues4.Text = rec6.Fields(3).Value
                        End If
                        If strColumnCount >= 5 Then
                            rec6.MoveLast()
                            ob228.lblValues5.Visible = True
                            ob228.cbval4.Visible = True
                            ob228.lblValues5.Text = rec6.Fields(4).Value
                        End If
                        If strColumnCount >= 6 Then
                            rec6.MoveLast()
                            ob228.lblValues6.Visible = True
                            ob228.cbval5.Visible = True
                            ob228.lblValues6.Text = rec6.Fields(5).Value
                        End If
                        If strColumnCount >= 7 Then
                            rec6.MoveLast()
                            ob228.lblValues7.Visible = True
                            ob228.cbval6.Visible = True
                            ob228.lblValues7.Text = rec6.Fields(6).Value
                        End If
                        If strColumnCount >= 8 Then
                            rec6.MoveLast()
                            ob228.lblValues8.Visible = True
                            ob228.cbval7.Visible = True
                            ob228.lblValues8.Text = rec6.Fields(7).Value
                        End If
                        If strColumnCount >= 9 Then
                            rec6.MoveLast()
                            ob228.lblValues9.Visible = True
                            ob228.cbval8.Visible = True
                            ob228.lblValues9.Text = rec6.Fields(8).Value
                        End If
                        If strColumnCount >= 10 Then
                            rec6.MoveLast()
                            ob228.lblValues10.Visible = True
                            ob228.cbval9.Visible = True
                            ob228.lblValues10.Text = rec6.Fields(9).Value
                        End If
                        If strColumnCount >= 11 Then
                            rec6.MoveLast()
                            ob228.lblValues11.Visible = True
                            ob228.cbval10.Visible = True
                            ob228.lblValues11.Text = rec6.Fields(10).Value
                        End If
                        If strColumnCount >= 12 Then
                            rec6.MoveLast()
                            ob228.lblValues12.Visible = True
                            ob228.cbval11.Visible = True
                            ob228.lblValues12.Text = rec6.Fields(11).Value
                        End If
                        If strColumnCount >= 13 Then
                            rec6.MoveLast()
                            ob228.lblValues13.Visible = True
                            ob228.cbval12.Visible = True
                            ob228.lblValues13.Text = rec6.Fields(12).Value
                        End If
                        If strColumnCount >= 14 Then
                            rec6.MoveLast()
                            ob228.lblValues14.Visible = True
                            ob228.cbval13.Visible = True
                            ob228.lblValues14.Text = rec6.Fields(13).Value
                        End If
                        ob228.Show()
                        Exit Sub
                    End If
                    ' This line is reached after a p branch that did not exit on its own, or for a
                    ' type code other than p or v. In either case it keeps the constant launch out
                    ' of the tbMain block.
                    Exit Sub
                End If
            End If
        Catch
            ' A tbConstMenu ID is no tbMain ID, so a failed constant launch goes no further.
            If listMode = 5 Then Exit Sub
        End Try
        ' This point is reached for tbMain formulas, and also when the first block threw on one.
        childFormOpen = 1
        ' The second block handles tbMain formulas. Dedicated IDs are dispatched first, and then
        ' the generic display form is built from the row's captions and its Units list.
        Try
            ' The emptiness test is on lblDisplay, which lstMain_SelectedIndexChanged fills. value
            ' is read again from the list only once that title is non-empty.
            If Len(lblDisplay.Text) = 0 Then
                MsgBox("No Items Selected", 0, "EngCalc- CYVELOR Tech")
                Exit Sub
            Else
                value = lstMain.SelectedValue.ToString
                If Len(Trim(cbGroup.Text)) = 0 Then
                    MsgBox("Group is not Selected", 1, "EngCalc- CYVELOR Tech")
                    Exit Sub
                End If
            End If
            ' IDs 434 to 436 fill in CalcForm captions, and GlVal is left holding the ID. Each
            ' form is shown before its labels are set, so the captions change on a form that is
            ' already on screen.
            If (lstMain.SelectedValue.ToString = "434") Then
                Dim ob80 As CalcForm
                GlVal = 434
                ob80 = New CalcForm
                ob80.Show()
                ob80.Text = "Voltage Divider - EngCalc"
                ob80.Label1.Text = "Input only three values"
                ob80.lblTitle.Text = "Voltage Divider"
                ob80.lblvalues1.Text = "Input Voltage (volt)"
                ob80.lblvalues2.Text = "Resistance (ohm)"
                ob80.lblvalues3.Text = "Resistance (ohm)"
                ob80.lblvalues4.Text = "Output Voltage (volt)"
                ' Only 434, 435 and 436 leave here. Every other ID goes on to the tbMain lookup
                ' below, including the IDs that open a form in the branches further down; their
                ' rows leave Units NULL, so that lookup throws before frmFormulaDisp1 is opened.
                Exit Sub

            Else
                If (lstMain.SelectedValue.ToString = "435") Then
                    Dim ob80 As CalcForm
                    GlVal = 435
                    ob80 = New CalcForm
                    ob80.Show()
                    ob80.Text = "Transformer Values - EngCalc"
                    ' The transformer forms use only three fields, so the fourth caption and text
                    ' box are hidden. IDs 434, 437 and 454 keep all four rows.
                    ob80.Label1.Text = "Input only two values"
                    ob80.lblTitle.Text = "Transformer Values (Single Phase)"
                    ob80.lblvalues1.Text = "Volts"
                    ob80.lblvalues2.Text = "Amps"
                    ob80.lblvalues3.Text = "kVA"
                    ob80.lblvalues4.Visible = False
                    ob80.txtValues4.Visible = False
                    Exit Sub

                Else
                    If (lstMain.SelectedValue.ToString = "436") Then
                        Dim obc1 As CalcForm
                        GlVal = 436
                        obc1 = New CalcForm
                        obc1.Show()
                        obc1.Text = "Transformer Values - EngCalc"
                        obc1.Label1.Text = "Input only two values"
                        obc1.lblTitle.Text = "Transformer Values (Three Phase)"
                        obc1.lblvalues1.Text = "Volts"
                        obc1.lblvalues2.Text = "Amps"
                        obc1.lblvalues3.Text = "kVA"
                        obc1.lblvalues4.Visible = False
                        obc1.txtValues4.Visible = False
                        Exit Sub

                    Else
                        ' 437 and 454 set up a CalcForm the same way as 434, with a three-value
                        ' prompt and four labelled rows, and GlVal carries their ID.
                        If (lstMain.SelectedValue.ToString = "437") Then
                            Dim obc2 As CalcForm

                            GlVal = 437
                            obc2 = New CalcForm
                            obc2.Show()
                            obc2.Text = "L.E.D. and Zener diode resistor - EngCalc"
                            obc2.Label1.Text = "Input only three values"
                            obc2.lblTitle.Text = "L.E.D. and Zener diode resistor"
                            obc2.lblvalues1.Text = "Vin value (volt)"
                            obc2.lblvalues2.Text = "Vdiode value (volt)"
                            obc2.lblvalues3.Text = "R1 value (ohm)"
                            obc2.lblvalues4.Text = "Idiode value (amp)"
                        Else
                            If (lstMain.SelectedValue.ToString = "454") Then
                                Dim obc3 As CalcForm

                                GlVal = 454
                                obc3 = New CalcForm
                                obc3.Show()
                                obc3.Text = "High Pass Passive Filter - EngCalc"
                                obc3.Label1.Text = "Input only three values"
                                obc3.lblTitle.Text = "High Pass Passive Filter"
                                obc3.lblvalues1.Text = "freq value (hz)"
                                obc3.lblvalues2.Text = "attenuation (db)"
                                obc3.lblvalues3.Text = "R1 value (ohm)"
                                obc3.lblvalues4.Text = "C1 value (farad)"

                            Else
                                ' IDs 444 to 451, 456 and 457 each open their own form. This
                                ' handler does no further setup on them and does not set GlVal.
                                If lstMain.SelectedValue.ToString = "444" Then
                                    Dim obc4 As frm4Voltdrop

                                    obc4 = New frm4Voltdrop
                                    obc4.Show()
                                Else
                                    If lstMain.SelectedValue.ToString = "446" Then
                                        Dim obc5 As frm4WireTension

                                        obc5 = New frm4WireTension
                                        obc5.Show()
                                    Else

                                        If lstMain.SelectedValue.ToString = "447" Then
                                            Dim obc6 As frm4WireTension2

                                            obc6 = New frm4WireTension2
                                            obc6.Show()
                                        Else
                                            If lstMain.SelectedValue.ToString = "448" Then
                                                Dim obc7 As frm4CableTension

                                                obc7 = New frm4CableTension
                                                obc7.Show()
                                            Else
                                                If lstMain.SelectedValue.ToString = "449" Then
                                                    Dim obc8 As frm4CableTension2

                                                    obc8 = New frm4CableTension2
                                                    obc8.Show()
                                                Else
                                                    If lstMain.SelectedValue.ToString = "450" Then
                                                        Dim obc9 As frm4CTRolEstim

                                                        obc9 = New frm4CTRolEstim
                                                        obc9.Show()
                                                    Else
                                                        If lstMain.SelectedValue.ToString = "451" Then
                                                            Dim obd2 As frm4BoardEtch

                                                            obd2 = New frm4BoardEtch
                                                            obd2.Show()
                                                        Else

                                                            If lstMain.SelectedValue.ToString = "456" Then
                                                                Dim obd3 As frm4RFSignal

                                                                obd3 = New frm4RFSignal
                                                                obd3.Show()
                                                            Else

                                                                If lstMain.SelectedValue.ToString = "457" Then
                                                                    Dim obd4 As frm4SPResistor

                                                                    obd4 = New frm4SPResistor
                                                                    obd4.Show()
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' The Units list is parsed next. strUnitsCSV, from column 37 of the tbMain row, is
            ' split at commas, and each entry fills arrUnitID and arrUnitName at slot index Z.
            Dim y As Integer
            Dim strCharacter As String
            strUnitsCSV = ""
            ' strformName is set to a here and changed to b once the display form is being filled.
            ' The Finally below does not reset it, so a failed launch can leave either value.
            strformName = "a"

            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbMain where ID =  '" & Replace(value, "'", "''") & "'", con)
            ' Column 37 is read through Module2.rec1, and that recordset is closed straight after.
            ' A NULL in this column makes the assignment throw, and the launch ends in the Catch.
            strUnitsCSV = Module2.rec1.Fields(37).Value
            rec1.Close()
            y = 1
            Z = 0

            ' The added comma makes the last entry end on a separator, so it is stored like every
            ' other entry. For example, 3,9999,5 becomes 3,9999,5, with a trailing comma and
            ' yields three slots.
            strUnitsCSV = strUnitsCSV & ","

            Dim strTitle As String
            ' Trace for 3,9999,5 with the trailing comma: characters build up strTitle until each
            ' comma. 3 fills slot 0, 9999 skips slot 1, 5 fills slot 2, and Z ends at 3. Trim
            ' affects only the length test.
            While y <= Len(Trim(strUnitsCSV))
                strCharacter = Mid(strUnitsCSV, y, 1)
                If (strCharacter = ",") Then
                    ' A 9999 entry advances Z without storing anything. That slot keeps the
                    ' Nothing and 0 that the Finally left there, and the caption that uses it
                    ' later shows empty parentheses.
                    If (strTitle = "9999") Then
                        Z = Z + 1
                        y = y + 1
                        strTitle = ""
                    Else
                        ' CLng throws on an entry that is not a whole number, such as the empty
                        ' entry between two adjacent commas. The Catch then drops the launch, and
                        ' the Finally clears the arrays.
                        arrUnitID(Z) = CLng(strTitle)
                        rec2 = New InTheHand.AdoceNet.Recordset
                        ' The tbUnits row is found by its UID compared as quoted text. Column 1 of
                        ' that row is the unit name stored in the slot.
                        rec2.Open("Select UID,UName from tbUnits where UID = '" & Replace(strTitle, "'", "''") & "' ", con)
                        arrUnitName(Z) = rec2.Fields(1).Value
                        rec2.Close()
                        Z = Z + 1
                        y = y + 1
                        strTitle = ""
                    End If
                Else
                    strTitle = strTitle & Mid(strUnitsCSV, y, 1)
                    y = y + 1
                End If

            End While
            ' The display form is shown only once its fields are filled, so an exception leaves no
            ' partly filled form on screen. All eight input and output rows are first hidden and
            ' emptied, and a row reappears only when its caption column is non-empty.
            Dim ob As New frmFormulaDisp1

            rec3 = New InTheHand.AdoceNet.Recordset
            ' The same tbMain row is opened again into rec3 for captions and counts, because rec1
            ' was closed after the Units read.
            rec3.Open("Select * from tbMain where ID = '" & Replace(value, "'", "''") & "'", con)
            Dim strCounter As Integer
            ' Column 3 gives the slot where output units start in the unit arrays, and it also
            ' picks x below. With a value of 3, output 1 takes its unit from slot 3 and output 2
            ' from slot 4.
            strCounter = rec3.Fields(3).Value
            ' strformName changes from "a" to "b", and lngColNo is zeroed.
            strformName = "b"
            lngColNo = 0
            ob.lblTitle.Text = rec3.Fields(2).Value
            ob.Label1.Text = rec3.Fields(2).Value
            ' CInt converts the count. A value of 3 or less sets x to 351, and any larger value
            ' sets 117, because both later branches assign the same number. A non-numeric count
            ' throws, and the Catch drops the launch.
            If CInt(rec3.Fields(3).Value) <= 3 Then
                x = 351
            ElseIf CInt(rec3.Fields(3).Value) <= 6 Then
                x = 117
            Else
                x = 117
            End If
            '---->Clears all the values
            ob.txtValues1.Visible = False
            ob.txtValues2.Visible = False
            ob.txtValues3.Visible = False
            ob.txtValues4.Visible = False
            ob.txtValues5.Visible = False
            ob.txtValues6.Visible = False
            ob.txtValues7.Visible = False
            ob.txtValues8.Visible = False
            ob.lblValues1.Visible = False
            ob.lblValues2.Visible = False
            ob.lblValues3.Visible = False
            ob.lblValues4.Visible = False
            ob.lblValues5.Visible = False
            ob.lblValues6.Visible = False
            ob.lblValues7.Visible = False
            ob.lblValues8.Visible = False
            ob.txtValOP1.Visible = False
            ob.txtValOP2.Visible = False
            ob.txtValOP3.Visible = False
            ob.txtValOP4.Visible = False
            ob.txtValOP5.Visible = False
            ob.txtValOP6.Visible = False
            ob.txtValOP7.Visible = False
            ob.txtValOP8.Visible = False

            ob.bunit1.Visible = False
            ob.bunit2.Visible = False
            ob.bunit3.Visible = False
            ob.bunit4.Visible = False
            ob.bunit5.Visible = False
            ob.bunit6.Visible = False
            ob.bunit7.Visible = False
            ob.bunit8.Visible = False

            ob.lblValO1.Visible = False
            ob.lblValO2.Visible = False
            ob.lblValO3.Visible = False
            ob.lblValO4.Visible = False
            ob.lblValO5.Visible = False
            ob.lblValO6.Visible = False
            ob.lblValO7.Visible = False
            ob.lblValO8.Visible = False


            ob.txtValues1.Text = ""
            ob.txtValues2.Text = ""
            ob.txtValues3.Text = ""
            ob.txtValues4.Text = ""
            ob.txtValues5.Text = ""
            ob.txtValues6.Text = ""
            ob.txtValues7.Text = ""
            ob.txtValues8.Text = ""

            ob.txtValOP1.Text = ""
            ob.txtValOP2.Text = ""
            ob.txtValOP3.Text = ""
            ob.txtValOP4.Text = ""
            ob.txtValOP5.Text = ""
            ob.txtValOP6.Text = ""
            ob.txtValOP7.Text = ""
            ob.txtValOP8.Text = ""

            ob.lblValO1.Text = ""
            ob.lblValO2.Text = ""
            ob.lblValO3.Text = ""
            ob.lblValO4.Text = ""
            ob.lblValO5.Text = ""
            ob.lblValO6.Text = ""
            ob.lblValO7.Text = ""
            ob.lblValO8.Text = ""

            ob.lblValues1.Text = ""
            ob.lblValues2.Text = ""
            ob.lblValues3.Text = ""
            ob.lblValues4.Text = ""
            ob.lblValues5.Text = ""
            ob.lblValues6.Text = ""
            ob.lblValues7.Text = ""
            ob.lblValues8.Text = ""

            I = 0
            'Labels
            If rec3.Fields(5).Value.ToString <> Nothing Then
                ' Captions longer than 25 and shorter than 50 characters after trimming get a
                ' label 28 pixels high. A 30-character caption is raised to 28, while captions of
                ' 25 or fewer and of 50 or more characters keep the designer height.
                If Len(Trim(rec3.Fields(5).Value)) > 25 And Len(Trim(rec3.Fields(5).Value)) < 50 Then
                    ob.lblValues1.Height = 28
                End If
                ' Input caption k takes the unit name in slot k-1, the slots filled from the front
                ' of the Units list. A caption Voltage with slot 0 named volt shows Voltage
                ' (volt).
                ob.lblValues1.Text = rec3.Fields(5).Value & " (" & arrUnitName(0) & ")"
                ob.lblValues1.Visible = True
                ob.txtValues1.Visible = True
                ob.bunit1.Visible = True
            End If
            ' Input rows 2 to 8 repeat the pattern with columns 6 to 12 and unit slots 1 to 7.
            ' Each row is shown on its own, so a blank caption in the middle leaves a hidden row
            ' between visible ones.
            If rec3.Fields(6).Value.ToString <> Nothing Then
                If Len(Trim(rec3.Fields(6).Value)) > 25 And Len(Trim(rec3.Fields(6).Value)) < 50 Then
                    ob.lblValues2.Height = 28
                End If
                ob.lblValues2.Text = rec3.Fields(6).Value & " (" & arrUnitName(1) & ")"
                ob.lblValues2.Visible = True
                ob.txtValues2.Visible = True
                ob.bunit2.Visible = True
            End If
            If rec3.Fields(7).Value.ToString <> Nothing Then
                If Len(Trim(rec3.Fields(7).Value)) > 25 And Len(Trim(rec3.Fields(7).Value)) < 50 Then
                    ob.lblValues3.Height = 28
                End If
                ob.lblValues3.Text = rec3.Fields(7).Value & " (" & arrUnitName(2) & ")"
                ob.lblValues3.Visible = True
                ob.txtValues3.Visible = True
                ob.bunit3.Visible = True
            End If
            If rec3.Fields(8).Value.ToString <> Nothing Then
                If Len(Trim(rec3.Fields(8).Value)) > 25 And Len(Trim(rec3.Fields(8).Value)) < 50 Then
                    ob.lblValues4.Height = 28
                End If
                ob.lblValues4.Text = rec3.Fields(8).Value & " (" & arrUnitName(3) & ")"
                ob.lblValues4.Visible = True
                ob.txtValues4.Visible = True
                ob.bunit4.Visible = True
            End If
            If rec3.Fields(9).Value.ToString <> Nothing Then
                If Len(Trim(rec3.Fields(9).Value)) > 25 And Len(Trim(rec3.Fields(9).Value)) < 50 Then
                    ob.lblValues5.Height = 28
                End If
                ob.lblValues5.Text = rec3.Fields(9).Value & " (" & arrUnitName(4) & ")"
                ob.lblValues5.Visible = True
                ob.txtValues5.Visible = True
                ob.bunit5.Visible = True
            End If
            If rec3.Fields(10).Value.ToString <> Nothing Then
                If Len(Trim(rec3.Fields(10).Value)) > 25 And Len(Trim(rec3.Fields(10).Value)) < 50 Then
                    ob.lblValues6.Height = 28
                End If
                ob.lblValues6.Text = rec3.Fields(10).Value & " (" & arrUnitName(5) & ")"
                ob.lblValues6.Visible = True
                ob.txtValues6.Visible = True
                ob.bunit6.Visible = True
            End If
            If rec3.Fields(11).Value.ToString <> Nothing Then
                If Len(Trim(rec3.Fields(11).Value)) > 25 And Len(Trim(rec3.Fields(11).Value)) < 50 Then
                    ob.lblValues7.Height = 28
                End If
                ob.lblValues7.Text = rec3.Fields(11).Value & " (" & arrUnitName(6) & ")"
                ob.lblValues7.Visible = True
                ob.txtValues7.Visible = True
                ob.bunit7.Visible = True
            End If
            If rec3.Fields(12).Value.ToString <> Nothing Then
                If Len(Trim(rec3.Fields(12).Value)) > 25 And Len(Trim(rec3.Fields(12).Value)) < 50 Then
                    ob.lblValues8.Height = 28
                End If
                ob.lblValues8.Text = rec3.Fields(12).Value & " (" & arrUnitName(7) & ")"
                ob.lblValues8.Visible = True
                ob.txtValues8.Visible = True
                ob.bunit8.Visible = True
            End If

            ' Output captions come from columns 21 to 28 and take their units from slot strCounter
            ' onward. With strCounter 3, output 1 uses slot 3, output 2 uses slot 4, and output 8
            ' uses slot 10.
            If rec3.Fields(21).Value.ToString <> Nothing Then
                ob.lblValO1.Text = rec3.Fields(21).Value & " (" & arrUnitName(strCounter) & ")"
                ' Output rows show only a caption and a text box. Their unit buttons are not made
                ' visible, unlike those of the input rows.
                ob.lblValO1.Visible = True
                ob.txtValOP1.Visible = True
            End If

            If rec3.Fields(22).Value.ToString <> Nothing Then
                ob.lblValO2.Text = rec3.Fields(22).Value & " (" & arrUnitName(strCounter + 1) & ")"
                ob.lblValO2.Visible = True
                ob.txtValOP2.Visible = True

            End If
            If rec3.Fields(23).Value.ToString <> Nothing Then
                ob.lblValO3.Text = rec3.Fields(23).Value & " (" & arrUnitName(strCounter + 2) & ")"
                ob.lblValO3.Visible = True
                ob.txtValOP3.Visible = True
            End If
            If rec3.Fields(24).Value.ToString <> Nothing Then
                ob.lblValO4.Text = rec3.Fields(24).Value & " (" & arrUnitName(strCounter + 3) & ")"
                ob.lblValO4.Visible = True
                ob.txtValOP4.Visible = True
            End If
            If rec3.Fields(25).Value.ToString <> Nothing Then
                ob.lblValO5.Text = rec3.Fields(25).Value & " (" & arrUnitName(strCounter + 4) & ")"
                ob.lblValO5.Visible = True
                ob.txtValOP5.Visible = True
            End If
            If rec3.Fields(26).Value.ToString <> Nothing Then
                ob.lblValO6.Text = rec3.Fields(26).Value & " (" & arrUnitName(strCounter + 5) & ")"
                ob.lblValO6.Visible = True
                ob.txtValOP6.Visible = True
            End If
            If rec3.Fields(27).Value.ToString <> Nothing Then
                ob.lblValO7.Text = rec3.Fields(27).Value & " (" & arrUnitName(strCounter + 6) & ")"
                ob.lblValO7.Visible = True
                ob.txtValOP7.Visible = True
            End If
            If rec3.Fields(28).Value.ToString <> Nothing Then
                ob.lblValO8.Text = rec3.Fields(28).Value & " (" & arrUnitName(strCounter + 7) & ")"
                ob.lblValO8.Visible = True
                ob.txtValOP8.Visible = True
            End If
            ' The recordset is closed before Show. An exception at any earlier step leaves rec3
            ' open and the form unshown.
            rec3.Close()
            ob.Show()
        Catch

        Finally
            ' The unit arrays are cleared after every launch, failed ones included, so slots
            ' skipped by "9999" entries start empty next time. This loop writes indexes 0 to 16.
            For Z = 0 To 16
                ' Z, the same shared counter the parser advanced, is reused as the loop variable
                ' and holds 17 when the loop ends.
                arrUnitName(Z) = Nothing
                arrUnitID(Z) = 0
            Next Z
        End Try
    End Sub
    ''' <summary>
    ''' Returns 0 or -1 as an Integer. On Error Resume Next lets a failing Dir call set Err.Number
    ''' and carry on, and the final test turns that case into 0.
    ''' </summary>
    Function FileExists(ByVal sFileName As String) As Integer

        On Error Resume Next
        Dim lngRetVal As Integer
        Dim lngNameLen As Integer
        ' Dir returns the name of the first match or an empty string, so this length is 0 when
        ' nothing matches and positive otherwise.
        lngRetVal = Len(Dir(sFileName))
        If lngRetVal <> 0 Then
            FileExists = True
            lngNameLen = Len(sFileName)

        Else
            FileExists = False
        End If
        lngNameLen = Len(sFileName)

        ' True is -1 in VB, so -(lngNameLen = 0) is 1 for an empty name. The result is 0 when Dir
        ' raised an error or the name is empty, and -1 otherwise. It replaces the value set from
        ' lngRetVal above.
        If (Err.Number Or -(lngNameLen = 0)) <> 0 Then
            FileExists = 0

        Else
            FileExists = -1
        End If
        Exit Function

    End Function

    ''' <summary>
    ''' The caption in lblDisplay comes from column 2 of whichever table listMode selects.
    ''' mainlaunch_Click later copies it into the form titles.
    ''' </summary>
    Private Sub lstMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMain.SelectedIndexChanged
        ' Runs for every selection change, including those raised while lstMain is being rebound.
        Dim strID As String
        ' A list rebound to no rows has no selected value and no title to show.
        If lstMain.SelectedValue Is Nothing Then Exit Sub
        strID = lstMain.SelectedValue.ToString
        ' The selected ID is looked up in tbConstMenu only while listMode is 5. Otherwise it is
        ' taken as a tbMain ID.
        If listMode = 5 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbConstMenu where ID =  '" & Replace(strID, "'", "''") & "'", con)
            lblDisplay.Text = rec1.Fields(2).ToString
            ' bytCntrIndex is set to 2 only in constant mode, and in the other mode it keeps
            ' whatever value it already had.
            bytCntrIndex = 2
        Else

            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbMain where ID =  '" & Replace(strID, "'", "''") & "'", con)
            lblDisplay.Text = rec1.Fields(2).ToString
        End If
        rec1.Close()
    End Sub

    ''' <summary>
    ''' Fixed launch of the metals mechanical table into FrmConstperiodic with selection 1. Unlike
    ''' the table-driven branches, it sets each caption directly from columns 0 to 11 of the last
    ''' row.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1

        selection = 1
        Dim ob As New FrmConstperiodic
        ob.Label1.Text = "Mechanical Properties of Metals"
        ' Pairs 10 to 17 are hidden. The captions set below fill pairs 0 to 9 from columns 2 to
        ' 11, and the item and type labels take columns 0 and 1.
        ob.lblval10.Visible = False
        ob.lblval11.Visible = False
        ob.lblval12.Visible = False
        ob.lblval13.Visible = False
        ob.lblval14.Visible = False
        ob.lblval15.Visible = False
        ob.lblval16.Visible = False
        ob.lblval17.Visible = False
        ob.cboval10.Visible = False
        ob.cboval11.Visible = False
        ob.cboval12.Visible = False
        ob.cboval13.Visible = False
        ob.cboval14.Visible = False
        ob.cboval15.Visible = False
        ob.cboval16.Visible = False
        ob.cboval17.Visible = False
        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from dbConstMech_Prop_Met_SI ", con)
        ' MoveLast reaches the caption row, and MovePrevious below starts the walk on the last
        ' data row.
        rec1.MoveLast()
        ob.lblchem.Text = rec1.Fields(0).Value
        ob.lbltype.Text = rec1.Fields(1).Value
        ob.lblval0.Text = rec1.Fields(2).Value
        ob.lblval1.Text = rec1.Fields(3).Value
        ob.lblval2.Text = rec1.Fields(4).Value
        ob.lblval3.Text = rec1.Fields(5).Value
        ob.lblval4.Text = rec1.Fields(6).Value
        ob.lblval5.Text = rec1.Fields(7).Value
        ob.lblval6.Text = rec1.Fields(8).Value
        ob.lblval7.Text = rec1.Fields(9).Value
        ob.lblval8.Text = rec1.Fields(10).Value
        ob.lblval9.Text = rec1.Fields(11).Value
        rec1.MovePrevious()
        Dim compare As String
        ' Walking back from the row before the caption row, a name is added only when it differs
        ' from the previous name added, so adjacent repeats appear once. Only cbochem is filled
        ' here, and the value combos get no items.
        Do While Not rec1.BOF
            If compare <> rec1.Fields(0).Value.ToString Then
                ob.cbochem.Items.Add(rec1.Fields(0).Value)
                compare = rec1.Fields(0).Value.ToString
            End If
            rec1.MovePrevious()
        Loop
        ob.Show()
        rec1.Close()

    End Sub

    ''' <summary>
    ''' Same layout as MenuItem5_Click for the non-metals table, with selection 2 and pairs 9 onward
    ''' hidden, which leaves nine captions taken from columns 2 to 10.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        selection = 2
        rec1 = New InTheHand.AdoceNet.Recordset
        ' The square brackets make the hyphen part of the table name instead of a minus sign in
        ' the SQL.
        rec1.Open("select * from [dbConstMech_Prop_Non-met_SI] ", con)
        Dim ob As New FrmConstperiodic
        ob.Label1.Text = "Mechanical Properties of Non Metals"
        ob.lblval9.Visible = False
        ob.lblval10.Visible = False
        ob.lblval11.Visible = False
        ob.lblval12.Visible = False
        ob.cboval9.Visible = False
        ob.cboval10.Visible = False
        ob.cboval11.Visible = False
        ob.cboval12.Visible = False
        ob.lblval13.Visible = False
        ob.lblval14.Visible = False
        ob.lblval15.Visible = False
        ob.lblval16.Visible = False
        ob.lblval17.Visible = False
        ob.cboval13.Visible = False
        ob.cboval14.Visible = False
        ob.cboval15.Visible = False
        ob.cboval16.Visible = False
        ob.cboval17.Visible = False
        ' The caption row is read before the walk. The walk then adds each run of equal names
        ' once, in reverse table order, as in MenuItem5_Click.
        rec1.MoveLast()
        ob.lblchem.Text = rec1.Fields(0).Value
        ob.lbltype.Text = rec1.Fields(1).Value
        ob.lblval0.Text = rec1.Fields(2).Value
        ob.lblval1.Text = rec1.Fields(3).Value
        ob.lblval2.Text = rec1.Fields(4).Value
        ob.lblval3.Text = rec1.Fields(5).Value
        ob.lblval4.Text = rec1.Fields(6).Value
        ob.lblval5.Text = rec1.Fields(7).Value
        ob.lblval6.Text = rec1.Fields(8).Value
        ob.lblval7.Text = rec1.Fields(9).Value
        ob.lblval8.Text = rec1.Fields(10).Value
        rec1.MovePrevious()
        Dim compare As String
        Do While Not rec1.BOF
            If compare <> rec1.Fields(0).Value.ToString Then
                ob.cbochem.Items.Add(rec1.Fields(0).Value)
                compare = rec1.Fields(0).Value.ToString
            End If
            rec1.MovePrevious()
        Loop
        ob.Show()
        rec1.Close()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblDisplay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisplay.TextChanged

    End Sub

    Private Sub cbGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGroup.Click

    End Sub

    Private Sub cbGroup_DisplayMemberChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroup.DisplayMemberChanged

    End Sub

    Private Sub cbGroup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroup.GotFocus

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' frmNew is shown first and its fields are cleared afterwards. Any values frmNew sets while
    ''' loading are overwritten, cbUnit is emptied, and cbProperty shows a prompt.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        Dim ob As New frmNew
        ob.Show()
        ob.txtUnitValue.Text = ""
        ob.txtValue.Text = ""
        ob.cbProperty.Text = "Select a Property"
        ob.cbUnit.Items.Clear()

    End Sub

    ''' <summary>
    ''' Opens a new options form on each click, with the flag raised as for the other launches.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        childFormOpen = 1
        Dim ob As New frmoption
        ob.Show()

    End Sub

    ''' <summary>
    ''' Same as MenuItem1_Click: each click creates and shows a new frmMxCalc.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        Dim ob61 As New frmMxCalc()
        ob61.Show()

    End Sub

    Private Sub MenuItem4_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

    End Sub

    ''' <summary>
    ''' Activated also fires when the user switches back to the main form while a child is still
    ''' open. The flag is cleared then too, so a later close of the main form exits the application.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        childFormOpen = 0

    End Sub

    ''' <summary>
    ''' strformName is set to a before frmHelp is created, just as the help1 and help2 launches set
    ''' their own values, and the help title reads Main Menu.
    ''' </summary>
    Private Sub MenuItem8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        childFormOpen = 1
        strformName = "a"
        strformName = "a"

        Dim ob2ab As New frmHelp
        ob2ab.LblTitle.Text = "Main Menu"
        ob2ab.Show()

    End Sub


    ''' <summary>
    ''' Opens a new frmAbout on each click, with the flag raised so that closing the main form
    ''' meanwhile does not exit the application.
    ''' </summary>
    Private Sub MenuItem7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        childFormOpen = 1
        Dim ob3b As New frmAbout
        ob3b.Show()

    End Sub

    ''' <summary>
    ''' Single-key layout with selection 3 for the US physical properties of metals. Column 0 names
    ''' the item, columns 1 to 7 feed pairs 0 to 6, and pairs 7 to 17 are hidden along with the type
    ''' pair.
    ''' </summary>
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        selection = 3
        Dim ob As New FrmConstperiodic
        ob.Label1.Text = "Physical Properties of Metals"
        ob.lbltype.Visible = False
        ob.cboType.Visible = False
        ob.cboval13.Visible = False
        ob.cboval14.Visible = False
        ob.cboval15.Visible = False
        ob.cboval16.Visible = False
        ob.cboval17.Visible = False

        ob.lblval7.Visible = False
        ob.lblval8.Visible = False
        ob.lblval9.Visible = False
        ob.lblval10.Visible = False
        ob.lblval11.Visible = False
        ob.lblval12.Visible = False
        ob.lblval13.Visible = False
        ob.lblval14.Visible = False
        ob.lblval15.Visible = False
        ob.lblval16.Visible = False
        ob.lblval17.Visible = False

        ob.cboval7.Visible = False
        ob.cboval8.Visible = False
        ob.cboval9.Visible = False
        ob.cboval10.Visible = False
        ob.cboval11.Visible = False
        ob.cboval12.Visible = False

        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from dbConstPhys_Prop_Met_US ", con)
        rec1.MoveLast()
        ob.lblchem.Text = rec1.Fields(0).Value
        ob.lblval0.Text = rec1.Fields(1).Value
        ob.lblval1.Text = rec1.Fields(2).Value
        ob.lblval2.Text = rec1.Fields(3).Value
        ob.lblval3.Text = rec1.Fields(4).Value
        ob.lblval4.Text = rec1.Fields(5).Value
        ob.lblval5.Text = rec1.Fields(6).Value
        ob.lblval6.Text = rec1.Fields(7).Value
        rec1.MovePrevious()

        ' Each row adds one entry to cbochem and one to every value combo, so index n in any of
        ' these lists refers to the same record. Rows are added from the second-to-last back to
        ' the first, which leaves out the caption row.
        Do While Not rec1.BOF
            ob.cbochem.Items.Add(rec1.Fields(0).Value)
            ob.cboval0.Items.Add(rec1.Fields(1).Value)
            ob.cboval1.Items.Add(rec1.Fields(2).Value)
            ob.cboval2.Items.Add(rec1.Fields(3).Value)
            ob.cboval3.Items.Add(rec1.Fields(4).Value)
            ob.cboval4.Items.Add(rec1.Fields(5).Value)
            ob.cboval5.Items.Add(rec1.Fields(6).Value)
            ob.cboval6.Items.Add(rec1.Fields(7).Value)
            rec1.MovePrevious()
        Loop

        ob.Show()
        rec1.Close()
    End Sub

    ''' <summary>
    ''' Gases table with selection 4. Only columns 0 to 3 are used, so pairs 0 to 2 carry columns 1
    ''' to 3 and pairs 3 onward are hidden.
    ''' </summary>
    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        selection = 4
        Dim ob As New FrmConstperiodic
        ob.Label1.Text = "Thermal Properties of Gases"

        ob.cboval13.Visible = False
        ob.cboval14.Visible = False
        ob.cboval15.Visible = False
        ob.cboval16.Visible = False
        ob.cboval17.Visible = False
        ob.lbltype.Visible = False
        ob.cboType.Visible = False
        ob.lblval13.Visible = False
        ob.lblval14.Visible = False
        ob.lblval15.Visible = False
        ob.lblval16.Visible = False
        ob.lblval17.Visible = False
        ' Pairs 3 to 12 are hidden here in addition to 13 to 17, which leaves exactly the three
        ' pairs filled below.
        ob.lblval3.Visible = False
        ob.lblval4.Visible = False
        ob.lblval5.Visible = False
        ob.lblval6.Visible = False
        ob.lblval7.Visible = False
        ob.lblval8.Visible = False
        ob.lblval9.Visible = False
        ob.lblval10.Visible = False
        ob.lblval11.Visible = False
        ob.lblval12.Visible = False

        ob.cboval3.Visible = False
        ob.cboval4.Visible = False
        ob.cboval5.Visible = False
        ob.cboval6.Visible = False
        ob.cboval7.Visible = False
        ob.cboval8.Visible = False
        ob.cboval9.Visible = False
        ob.cboval10.Visible = False
        ob.cboval11.Visible = False
        ob.cboval12.Visible = False


        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from dbConstTherm_Prop_Gas_SI ", con)
        rec1.MoveLast()
        ob.lblchem.Text = rec1.Fields(0).Value
        ob.lblval0.Text = rec1.Fields(1).Value
        ob.lblval1.Text = rec1.Fields(2).Value
        ob.lblval2.Text = rec1.Fields(3).Value
        rec1.MovePrevious()
        Do While Not rec1.BOF
            ob.cbochem.Items.Add(rec1.Fields(0).Value)
            ob.cboval0.Items.Add(rec1.Fields(1).Value)
            ob.cboval1.Items.Add(rec1.Fields(2).Value)
            ob.cboval2.Items.Add(rec1.Fields(3).Value)
            rec1.MovePrevious()
        Loop
        ob.Show()
        rec1.Close()
    End Sub

    ''' <summary>
    ''' Liquids table with selection 5. Columns 1 to 5 feed pairs 0 to 4, and pairs 5 onward are
    ''' hidden together with the type pair.
    ''' </summary>
    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1

        selection = 5
        Dim ob As New FrmConstperiodic
        ob.Label1.Text = "Thermal Properties of Liquids"
        ob.lbltype.Visible = False
        ob.cboType.Visible = False
        ob.cboval13.Visible = False
        ob.cboval14.Visible = False
        ob.cboval15.Visible = False
        ob.cboval16.Visible = False
        ob.cboval17.Visible = False
        ob.lblval13.Visible = False
        ob.lblval14.Visible = False
        ob.lblval15.Visible = False
        ob.lblval16.Visible = False
        ob.lblval17.Visible = False
        ob.lblval5.Visible = False
        ob.lblval6.Visible = False
        ob.lblval7.Visible = False
        ob.lblval8.Visible = False
        ob.lblval9.Visible = False
        ob.lblval10.Visible = False
        ob.lblval11.Visible = False
        ob.lblval12.Visible = False

        ob.cboval5.Visible = False
        ob.cboval6.Visible = False
        ob.cboval7.Visible = False
        ob.cboval8.Visible = False
        ob.cboval9.Visible = False
        ob.cboval10.Visible = False
        ob.cboval11.Visible = False
        ob.cboval12.Visible = False


        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from dbConstTherm_Prop_Liq_SI ", con)
        rec1.MoveLast()
        ob.lblchem.Text = rec1.Fields(0).Value
        ob.lblval0.Text = rec1.Fields(1).Value
        ob.lblval1.Text = rec1.Fields(2).Value
        ob.lblval2.Text = rec1.Fields(3).Value
        ob.lblval3.Text = rec1.Fields(4).Value
        ob.lblval4.Text = rec1.Fields(5).Value
        rec1.MovePrevious()

        Do While Not rec1.BOF
            ob.cbochem.Items.Add(rec1.Fields(0).Value)

            ob.cboval0.Items.Add(rec1.Fields(1).Value)
            ob.cboval1.Items.Add(rec1.Fields(2).Value)
            ob.cboval2.Items.Add(rec1.Fields(3).Value)
            ob.cboval3.Items.Add(rec1.Fields(4).Value)
            ob.cboval4.Items.Add(rec1.Fields(5).Value)

            rec1.MovePrevious()
        Loop


        ob.Show()
        rec1.Close()
    End Sub

    ''' <summary>
    ''' Metals thermal table with selection 6, read differently from its neighbours. Captions are
    ''' the field names rather than a caption row, and the walk goes forward from the first row to
    ''' EOF.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1

        selection = 6
        Dim ob As New FrmConstperiodic
        ob.Label1.Text = "Thermal Properties of Metals"
        ob.cboval13.Visible = False
        ob.cboval14.Visible = False
        ob.cboval15.Visible = False
        ob.cboval16.Visible = False
        ob.cboval17.Visible = False
        ob.lbltype.Visible = False
        ob.cboType.Visible = False
        ob.lblval13.Visible = False
        ob.lblval14.Visible = False
        ob.lblval15.Visible = False
        ob.lblval16.Visible = False
        ob.lblval17.Visible = False

        ob.lblval7.Visible = False
        ob.lblval8.Visible = False
        ob.lblval9.Visible = False
        ob.lblval10.Visible = False
        ob.lblval11.Visible = False
        ob.lblval12.Visible = False

        ob.cboval7.Visible = False
        ob.cboval8.Visible = False
        ob.cboval9.Visible = False
        ob.cboval10.Visible = False
        ob.cboval11.Visible = False
        ob.cboval12.Visible = False

        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from dbConstTherm_Prop_Met_SI ", con)
        ' Fields(k).Name gives the column's name from the schema, so no MoveLast is needed and the
        ' cursor stays on the first row for the loop.
        ob.lblchem.Text = rec1.Fields(0).Name
        ob.lblval0.Text = rec1.Fields(1).Name
        ob.lblval1.Text = rec1.Fields(2).Name
        ob.lblval2.Text = rec1.Fields(3).Name
        ob.lblval3.Text = rec1.Fields(4).Name
        ob.lblval4.Text = rec1.Fields(5).Name
        ob.lblval5.Text = rec1.Fields(6).Name
        ob.lblval6.Text = rec1.Fields(7).Name

        ' Every row is loaded in table order, including the last one. A table with rows A, B, C
        ' fills each list as A, B, C, the reverse of the order the MovePrevious walks produce.
        Do While Not rec1.EOF
            ob.cbochem.Items.Add(rec1.Fields(0).Value)
            ob.cboval0.Items.Add(rec1.Fields(1).Value)
            ob.cboval1.Items.Add(rec1.Fields(2).Value)
            ob.cboval2.Items.Add(rec1.Fields(3).Value)
            ob.cboval3.Items.Add(rec1.Fields(4).Value)
            ob.cboval4.Items.Add(rec1.Fields(5).Value)
            ob.cboval5.Items.Add(rec1.Fields(6).Value)
            ob.cboval6.Items.Add(rec1.Fields(7).Value)
            rec1.MoveNext()
        Loop

        ob.Show()
        rec1.Close()
    End Sub

    ''' <summary>
    ''' Non-metals thermal table with selection 7, its name bracketed because of the hyphen. Columns
    ''' 1 to 5 feed pairs 0 to 4, and pairs 5 onward are hidden.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1

        selection = 7
        Dim ob As New FrmConstperiodic
        ob.Label1.Text = "Thermal Properties of Non Metals"

        ob.cboval13.Visible = False
        ob.cboval14.Visible = False
        ob.cboval15.Visible = False
        ob.cboval16.Visible = False
        ob.cboval17.Visible = False
        ob.lbltype.Visible = False
        ob.cboType.Visible = False
        ob.lblval13.Visible = False
        ob.lblval14.Visible = False
        ob.lblval15.Visible = False
        ob.lblval16.Visible = False
        ob.lblval17.Visible = False
        ob.lblval5.Visible = False
        ob.lblval6.Visible = False
        ob.lblval7.Visible = False
        ob.lblval8.Visible = False
        ob.lblval9.Visible = False
        ob.lblval10.Visible = False
        ob.lblval11.Visible = False
        ob.lblval12.Visible = False

        ob.cboval5.Visible = False
        ob.cboval6.Visible = False
        ob.cboval7.Visible = False
        ob.cboval8.Visible = False
        ob.cboval9.Visible = False
        ob.cboval10.Visible = False
        ob.cboval11.Visible = False
        ob.cboval12.Visible = False

        rec1 = New InTheHand.AdoceNet.Recordset
        ' The caption row is read first, and the walk then adds the name and five values of every
        ' other row in reverse order, keeping all six lists aligned by index.
        rec1.Open("select * from [dbConstTherm_Prop_Non-met_SI] ", con)
        rec1.MoveLast()
        ob.lblchem.Text = rec1.Fields(0).Value
        ob.lblval0.Text = rec1.Fields(1).Value
        ob.lblval1.Text = rec1.Fields(2).Value
        ob.lblval2.Text = rec1.Fields(3).Value
        ob.lblval3.Text = rec1.Fields(4).Value
        ob.lblval4.Text = rec1.Fields(5).Value
        rec1.MovePrevious()

        Do While Not rec1.BOF
            ob.cbochem.Items.Add(rec1.Fields(0).Value)
            ob.cboval0.Items.Add(rec1.Fields(1).Value)
            ob.cboval1.Items.Add(rec1.Fields(2).Value)
            ob.cboval2.Items.Add(rec1.Fields(3).Value)
            ob.cboval3.Items.Add(rec1.Fields(4).Value)
            ob.cboval4.Items.Add(rec1.Fields(5).Value)
            rec1.MovePrevious()
        Loop

        ob.Show()
        rec1.Close()
    End Sub

    ''' <summary>
    ''' Only raises the flag and opens no form, so Closing will not exit the application until the
    ''' main form is activated again.
    ''' </summary>
    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1

    End Sub

    ''' <summary>
    ''' Periodic table with selection 8, the widest layout. Columns 0 to 16 fill cbochem and pairs 0
    ''' to 15, and only pairs 16 and 17 and the type pair are hidden. Label1 keeps its designer
    ''' text.
    ''' </summary>
    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childFormOpen = 1
        selection = 8
        Dim ob As New FrmConstperiodic

        ob.lbltype.Visible = False
        ob.cboType.Visible = False

        ob.lblval17.Visible = False
        ob.lblval16.Visible = False

        ob.cboval17.Visible = False
        ob.cboval16.Visible = False
        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from dbConstPERIODIC ", con)
        rec1.MoveLast()
        ob.lblchem.Text = rec1.Fields(0).Value
        ob.lblval0.Text = rec1.Fields(1).Value
        ob.lblval1.Text = rec1.Fields(2).Value
        ob.lblval2.Text = rec1.Fields(3).Value
        ob.lblval3.Text = rec1.Fields(4).Value
        ob.lblval4.Text = rec1.Fields(5).Value
        ob.lblval5.Text = rec1.Fields(6).Value
        ob.lblval6.Text = rec1.Fields(7).Value
        ob.lblval7.Text = rec1.Fields(8).Value
        ob.lblval8.Text = rec1.Fields(9).Value
        ob.lblval9.Text = rec1.Fields(10).Value
        ob.lblval10.Text = rec1.Fields(11).Value
        ob.lblval11.Text = rec1.Fields(12).Value
        ob.lblval12.Text = rec1.Fields(13).Value
        ob.lblval13.Text = rec1.Fields(14).Value
        ob.lblval14.Text = rec1.Fields(15).Value
        ob.lblval15.Text = rec1.Fields(16).Value

        rec1.MovePrevious()
        ' Each row adds seventeen items, one to cbochem and one to each of cboval0 to cboval15, so
        ' all seventeen lists stay aligned by index.
        Do While Not rec1.BOF()
            ob.cbochem.Items.Add(rec1.Fields(0).Value)

            ob.cboval0.Items.Add(rec1.Fields(1).Value)
            ob.cboval1.Items.Add(rec1.Fields(2).Value)
            ob.cboval2.Items.Add(rec1.Fields(3).Value)
            ob.cboval3.Items.Add(rec1.Fields(4).Value)
            ob.cboval4.Items.Add(rec1.Fields(5).Value)
            ob.cboval5.Items.Add(rec1.Fields(6).Value)
            ob.cboval6.Items.Add(rec1.Fields(7).Value)
            ob.cboval7.Items.Add(rec1.Fields(8).Value)
            ob.cboval8.Items.Add(rec1.Fields(9).Value)
            ob.cboval9.Items.Add(rec1.Fields(10).Value)
            ob.cboval10.Items.Add(rec1.Fields(11).Value)
            ob.cboval11.Items.Add(rec1.Fields(12).Value)
            ob.cboval12.Items.Add(rec1.Fields(13).Value)
            ob.cboval13.Items.Add(rec1.Fields(14).Value)
            ob.cboval14.Items.Add(rec1.Fields(15).Value)
            ob.cboval15.Items.Add(rec1.Fields(16).Value)
            rec1.MovePrevious()
        Loop
        ob.Show()
        rec1.Close()
    End Sub

    Private Sub Panel1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.GotFocus

    End Sub

    ''' <summary>
    ''' While the flag is 1, this form closes without calling Application.Exit. While it is 0, Exit
    ''' closes every open form and ends the message loop.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If childFormOpen = 0 Then
            ' Application.Exit closes this form again; childFormOpen keeps that second close from
            ' calling it once more.
            childFormOpen = 1
            Application.Exit()
        End If
    End Sub
End Class
