Imports System.Reflection

''' <summary>
''' Drives the form as the menu program opens it, against the MariaDB that .ci/run starts
''' (ICITEMCTRL_DSN names another).
''' </summary>
Public Class ItemCtrlTests

    ''' <summary>
    ''' Drives the item control form end to end against a live MariaDB or MySQL database. The
    ''' constructor resets both tables and seeds two accounts, and xUnit builds a new instance for
    ''' each test, so every test starts from the same rows. Open sets the shared session values
    ''' before it creates the form, then pumps messages so the form's start-up handlers have run
    ''' before any assertion. Sql fails the test on any database error, and Stored and Listed read
    ''' back the table and the find grid. Dialogs answers the modal boxes a button opens, so the
    ''' button's click returns, and records what each box said.
    ''' </summary>
    Private Const GLWarning As String = "Invalid G/L Configuration, All G/L Codes must be entered properly!"

    Public Sub New()
        dsnCompType = "MySQL"
        ' If takes the environment variable when it is set and falls back to the local connection
        ' string only when it is Nothing.
        dsnCompStr = If(Environment.GetEnvironmentVariable("ICITEMCTRL_DSN"), _
            "server=localhost;user id=icuser;password=icpass;database=icitemctrl")
        ' Emptying both tables here means no test depends on rows left behind by another.
        Sql("delete from ICItemCtrl")
        Sql("delete from GLChrtAcct")
        ' The accounts go in out of code order; the lookup sorts by acctcode, so it lists them as
        ' 1100,2100.
        Sql("insert into GLChrtAcct values ('2100','Purchases'),('1100','Stock')")
    End Sub

    ' Opens the form the way the menu program does, after setting the session values.
    Private Function Open(Optional ByVal access As String = "1111") As ICItemCtrl
        ' These are shared module fields, and the expected title and Tag are built from them, so
        ' they must be set before the form is constructed.
        sUserId = "tester"
        sAccess = access
        sCompName = "Acme"
        sBranCode = "HO"
        sFormpara = "P1"
        sComponentPath = IO.Path.GetDirectoryName(GetType(ICItemCtrl).Assembly.Location)
        Dim frm As New ICItemCtrl
        ' The menu text is taken from the form's own caption after construction, the same order
        ' Main uses.
        sMenudesc = frm.Text
        ' Show is non-modal, so DoEvents is needed to process the queued load and show messages
        ' before the caller asserts.
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Sub Sql(ByVal statement As String)
        ' exec_sql returns an empty string on success, so a failing statement fails here with the
        ' database message as the difference.
        Assert.Equal("", exec_sql(dsnCompType, dsnCompStr, statement))
    End Sub

    Private Function Stored() As DataRowCollection
        Return getdata(dsnCompType, dsnCompStr, "select * from ICItemCtrl order by ctrlcode").Rows
    End Function

    Private Function Listed(ByVal frm As ICItemCtrl) As String
        ' Column 0 holds the code, so the result lists codes in grid order, for example "01,02".
        Return String.Join(",", From r As DataGridViewRow In frm.GridFind.Rows Select CStr(r.Cells(0).Value))
    End Function

    ' Runs act while a timer answers each dialog the form opens: a message box is closed, and
    ' the account lookup picks the row of pick. Returns what each dialog showed.
    Private Function Dialogs(ByVal act As Action, Optional ByVal pick As String = "") As List(Of String)
        Dim seen As New List(Of String)
        ' The timer fires on the UI thread only while a message loop runs, which the modal loop of
        ' a dialog provides; an action that opens no dialog may return before any tick.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, _
            Sub()
                ' ToArray takes a snapshot, because closing a dialog changes OpenForms while it is
                ' being enumerated.
                For Each dlg As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If TypeOf dlg Is ICItemCtrl Then Continue For
                    If TypeOf dlg Is AcctHelp Then
                        ' AcctHelp adds only its grid, so the grid is the first control.
                        Dim grid As DataGridView = dlg.Controls(0)
                        Dim rows = grid.Rows.Cast(Of DataGridViewRow)()
                        seen.Add("Accounts: " & String.Join(",", rows.Select(Function(r) CStr(r.Cells(0).Value))))
                        ' First throws when pick is not listed, so a lookup that shows up without
                        ' a matching pick fails the test.
                        grid.CurrentCell = rows.First(Function(r) CStr(r.Cells(0).Value) = pick).Cells(0)
                        ' &H100 is the Windows key-down message; Enter reaches AcctHelp's
                        ' ProcessCmdKey, which stores the current row as the pick and closes the
                        ' dialog.
                        grid.PreProcessMessage(Message.Create(grid.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
                    Else
                        ' Every other dialog is read through its private msgbox_text field and
                        ' recorded as "caption: text", which is why expected entries look like
                        ' "WARNING: ...".
                        seen.Add(dlg.Text & ": " & dlg.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg))
                        dlg.Close()
                    End If
                Next
            End Sub
        tmr.Start()
        ' The action runs synchronously, so by the time it returns, every dialog it opened has
        ' been answered.
        act()
        tmr.Dispose()
        Return seen
    End Function

    <Fact>
    Public Sub Open_ShowsTitleTagAndEveryRecordInCodeOrder()
        ' Rows are inserted in reverse so the find grid must sort them itself.
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('02','Finished goods'),('01','Raw material')")
        Dim frm = Open()
        Dim version = Diagnostics.FileVersionInfo.GetVersionInfo(GetType(ICItemCtrl).Assembly.Location).FileVersion
        Assert.Equal("I/C Item Controls @ Acme (tester) Ver. " & version, frm.Text)
        Assert.NotEqual("", version)
        Assert.Equal("P1", frm.Tag)
        Assert.Equal("01,02", Listed(frm))
        Assert.Equal("Raw material", frm.GridFind.Rows(0).Cells(1).Value)
        Assert.True(frm.ctrldesc.ReadOnly)
        Assert.False(frm.cmdSav.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AccessRights_GateNewAndEdit_ShortStringDenies()
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('01','Raw material')")
        ' With "0100", New is off and Edit is on, so the first character gates New and the second
        ' gates Edit; Next loads a record so Edit has something to act on.
        Dim frm = Open("0100")
        frm.cmdNext.PerformClick()
        Assert.False(frm.cmdNew.Enabled)
        Assert.True(frm.cmdEdt.Enabled)
        frm.Close()

        ' A one-character string has no second position, and Edit stays disabled rather than
        ' failing.
        frm = Open("1")
        frm.cmdNext.PerformClick()
        Assert.True(frm.cmdNew.Enabled)
        Assert.False(frm.cmdEdt.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Find_KeystrokeAndFindNowListMatchingDescriptions()
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('01','Raw material'),('02','Finished goods')")
        Dim frm = Open()
        ' Setting the text filters the grid at once, with no click on Find.
        frm.FindStr.Text = "goods"
        Assert.Equal("02", Listed(frm))
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('03','Spare goods')")
        ' The row added after the last search appears only when Find Now queries the table again.
        frm.Find_Now.PerformClick()
        Assert.Equal("02,03", Listed(frm))
        frm.FindStr.Text = ""
        Assert.Equal("01,02,03", Listed(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Pick_DoubleClickLoadsRecordWithStatus()
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('01','Raw material')")
        ' This insert supplies every column in table order: ctrltype 2, which the form shows as
        ' Services, then the inactive, cancel, lock, entry and update flags, users and times.
        Sql("insert into ICItemCtrl values ('02','Services','1100','2100','4100','5100','6100'," & _
            "2,1,'amy','t1',1,'dan','t4',1,'bob','t2','cal','t3')")
        Dim frm = Open()
        ' OnCellDoubleClick is protected, so reflection raises the event; row index 1 is code 02
        ' because the grid is sorted.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(frm.GridFind, {New DataGridViewCellEventArgs(0, 1)})
        Assert.Equal("02", frm.ctrlcode.Text)
        Assert.Equal("Services", frm.ctrldesc.Text)
        Assert.Equal("1100 2100 4100 5100 6100", String.Join(" ", frm.opnstkdr.Text, frm.purccode.Text, _
            frm.salecode.Text, frm.conscode.Text, frm.servcode.Text))
        Assert.True(frm.optServices.Checked)
        Assert.True(frm.Inactive.Checked)
        Assert.Equal("amy t1 bob t2 cal t3 dan t4", String.Join(" ", frm.inactuser.Text, frm.inactdttm.Text, _
            frm.entruser.Text, frm.entrdttm.Text, frm.updtuser.Text, frm.updtdttm.Text, frm.cancuser.Text, frm.cancdttm.Text))
        Assert.True(frm.isCancel.Visible)
        Assert.True(frm.islocked.Visible)
        Assert.True(frm.ctrldesc.ReadOnly)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PreviousNext_LoadNeighbouringCodes()
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('01','Raw material'),('02','Finished goods'),('03','Spares')")
        Dim frm = Open()
        ' From a blank form, the first Next loads the lowest code.
        frm.cmdNext.PerformClick()
        Assert.Equal("01", frm.ctrlcode.Text)
        Assert.Equal("Raw material", frm.ctrldesc.Text)
        frm.cmdNext.PerformClick()
        frm.cmdNext.PerformClick()
        Assert.Equal("Spares", frm.ctrldesc.Text)
        frm.cmdPrev.PerformClick()
        Assert.Equal("02", frm.ctrlcode.Text)
        Assert.Equal("Finished goods", frm.ctrldesc.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PreviousAtFirstAndNextAtLast_KeepTheRecord()
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('01','Raw material'),('02','Finished goods')")
        Dim frm = Open()
        frm.cmdNext.PerformClick()
        ' Previous on the first code keeps that record rather than clearing or wrapping.
        frm.cmdPrev.PerformClick()
        Assert.Equal("01", frm.ctrlcode.Text)
        Assert.Equal("Raw material", frm.ctrldesc.Text)
        frm.cmdNext.PerformClick()
        frm.cmdNext.PerformClick()
        Assert.Equal("02", frm.ctrlcode.Text)
        Assert.Equal("Finished goods", frm.ctrldesc.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub New_GivesNextCodeAndOpensFields()
        Dim frm = Open()
        frm.cmdNew.PerformClick()
        ' On an empty table New gives "01"; after '09' it gives "10", and after '99' and '100' it
        ' gives "101". A text comparison would rank '99' above '100', so the next code comes from
        ' the numeric maximum plus one, padded to two digits.
        Assert.Equal("01", frm.ctrlcode.Text)
        Assert.False(frm.ctrldesc.ReadOnly)
        Assert.False(frm.opnstkdr.ReadOnly)
        Assert.True(frm.h_servcode.Enabled)
        Assert.True(frm.Inactive.Enabled)
        ' The flags are in the order New, Edit, Save, Undo, Exit: only Save, Undo and Exit stay
        ' usable while entering.
        Assert.Equal("False False True True True", String.Join(" ", frm.cmdNew.Enabled, frm.cmdEdt.Enabled, _
            frm.cmdSav.Enabled, frm.cmdRev.Enabled, frm.cmdExt.Enabled))
        frm.Close()

        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('09','Raw material')")
        frm = Open()
        frm.cmdNew.PerformClick()
        Assert.Equal("10", frm.ctrlcode.Text)
        frm.Close()

        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('99','Spares'),('100','Tools')")
        frm = Open()
        frm.cmdNew.PerformClick()
        Assert.Equal("101", frm.ctrlcode.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Save_NewRecordStoresStampsAndType()
        Dim frm = Open()
        frm.cmdNew.PerformClick()
        frm.ctrldesc.Text = "Consulting"
        frm.optServices.Checked = True
        frm.servcode.Text = "6100"
        ' An empty list means Save opened no message box.
        Assert.Empty(Dialogs(AddressOf frm.cmdSav.PerformClick))
        Dim saved = Stored()(0)
        Assert.Equal("Consulting", saved("ctrldesc"))
        Assert.Equal("6100", saved("servcode"))
        Assert.Equal(2, saved("ctrltype"))
        Assert.Equal("tester", saved("entruser"))
        Assert.Equal("tester", saved("updtuser"))
        ' Both stamps take the form yyyy/MM/dd HH:mm.
        Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d$", CStr(saved("entrdttm")))
        Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d$", CStr(saved("updtdttm")))
        Assert.Equal("01", Listed(frm))
        Assert.Equal("01 Consulting", frm.ctrlcode.Text & " " & frm.ctrldesc.Text)
        Assert.True(frm.ctrldesc.ReadOnly)
        Assert.True(frm.cmdNew.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Save_ChecksStopAtFirstFailure()
        Dim frm = Open()
        frm.cmdNew.PerformClick()
        ' The checks run in order and stop at the first failure: first the description, then the
        ' service code for Services, then the stock codes for Items.
        Assert.Equal({"WARNING: Descripton not properly entered!"}, Dialogs(AddressOf frm.cmdSav.PerformClick))

        frm.ctrldesc.Text = "Consulting"
        frm.optServices.Checked = True
        Assert.Equal({"WARNING: Invalid Service GL Code!"}, Dialogs(AddressOf frm.cmdSav.PerformClick))

        frm.optItems.Checked = True
        frm.opnstkdr.Text = "1100"
        frm.purccode.Text = "2100"
        frm.salecode.Text = "4100"
        ' Here the Items type has three of its codes but no conscode, and that is enough to raise
        ' the G/L warning.
        Assert.Equal({"WARNING: " & GLWarning}, Dialogs(AddressOf frm.cmdSav.PerformClick))
        ' A failed check writes nothing and leaves the form in entry mode.
        Assert.Empty(Stored())
        Assert.False(frm.ctrldesc.ReadOnly)

        ' For Assets none of the stock codes is required, and the type is stored as 3.
        frm.optAssets.Checked = True
        frm.opnstkdr.Text = ""
        frm.purccode.Text = ""
        frm.salecode.Text = ""
        Assert.Empty(Dialogs(AddressOf frm.cmdSav.PerformClick))
        Assert.Equal(3, Stored()(0)("ctrltype"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Save_ShowsDatabaseErrorAndStaysInEntry()
        Dim frm = Open()
        frm.cmdNew.PerformClick()
        frm.ctrldesc.Text = "Finished goods"
        ' The database rejects a 30-character code, and its error text, which names the column, is
        ' shown as the message.
        frm.opnstkdr.Text = New String("1"c, 30)
        frm.purccode.Text = "2100"
        frm.salecode.Text = "4100"
        frm.conscode.Text = "5100"
        Dim shown = Dialogs(AddressOf frm.cmdSav.PerformClick)
        Assert.Contains("opnstkdr", Assert.Single(shown))
        Assert.False(frm.ctrldesc.ReadOnly)
        Assert.True(frm.cmdSav.Enabled)

        ' Saved again once mended, the update runs for the row the first Save inserted.
        frm.opnstkdr.Text = "1100"
        ' After the failed insert a second Save updates rather than inserting again, so only one
        ' row exists.
        Assert.Empty(Dialogs(AddressOf frm.cmdSav.PerformClick))
        Assert.Equal("Finished goods", Assert.Single(Stored())("ctrldesc"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Edit_SavesScreenValuesToThatRow()
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc,opnstkdr,purccode,salecode,conscode,ctrltype) " & _
            "values ('01','Raw material','1100','2100','4100','5100',1)")
        Dim frm = Open()
        frm.cmdNext.PerformClick()
        frm.cmdEdt.PerformClick()
        Assert.False(frm.ctrldesc.ReadOnly)
        frm.ctrldesc.Text = "Raw stock"
        frm.salecode.Text = "4200"
        Assert.Empty(Dialogs(AddressOf frm.cmdSav.PerformClick))
        Dim saved = Stored()(0)
        Assert.Equal("Raw stock", saved("ctrldesc"))
        Assert.Equal("4200", saved("salecode"))
        Assert.Equal("tester", saved("updtuser"))
        ' An edit updates its row in place and adds none.
        Assert.Equal(1, Stored().Count)

        ' A search while editing keeps the code, so Save still updates that row.
        frm.cmdNext.PerformClick()
        frm.cmdEdt.PerformClick()
        frm.ctrldesc.Text = "Raw goods"
        ' Typing in the search box refilters the grid during the edit without changing the code on
        ' screen.
        frm.FindStr.Text = "Raw"
        Assert.Empty(Dialogs(AddressOf frm.cmdSav.PerformClick))
        Assert.Equal("Raw goods", Assert.Single(Stored())("ctrldesc"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Edit_DeniedOnCancelledOrLockedRecord()
        ' A record that is cancelled or locked disables Edit; only the third, plain record allows
        ' it.
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc,iscancel,islocked) values ('01','Cancelled',1,0),('02','Locked',0,1)")
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc) values ('03','Open')")
        Dim frm = Open()
        frm.cmdNext.PerformClick()
        Assert.False(frm.cmdEdt.Enabled)
        frm.cmdNext.PerformClick()
        Assert.False(frm.cmdEdt.Enabled)
        frm.cmdNext.PerformClick()
        Assert.True(frm.cmdEdt.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Undo_DropsChangesAndReturnsToBrowse()
        Dim frm = Open()
        frm.cmdNew.PerformClick()
        frm.ctrldesc.Text = "Unsaved"
        frm.cmdRev.PerformClick()
        ' Undo on a new record clears the code and description and writes nothing.
        Assert.Equal("", frm.ctrlcode.Text)
        Assert.Equal("", frm.ctrldesc.Text)
        Assert.True(frm.ctrldesc.ReadOnly)
        Assert.True(frm.cmdNew.Enabled)
        Assert.False(frm.cmdSav.Enabled)
        Assert.Empty(Stored())
        frm.Close()
    End Sub

    <Fact>
    Public Sub Inactive_TickStampsAndStores()
        Dim frm = Open()
        frm.cmdNew.PerformClick()
        frm.ctrldesc.Text = "Old stock"
        frm.optAssets.Checked = True
        frm.Inactive.Checked = True
        ' Ticking Inactive fills in the current user and time at once, before any save.
        Assert.Equal("tester", frm.inactuser.Text)
        Assert.NotEqual("", frm.inactdttm.Text)
        Dim stamp = frm.inactdttm.Text
        Assert.Empty(Dialogs(AddressOf frm.cmdSav.PerformClick))
        Dim saved = Stored()(0)
        Assert.Equal(1, saved("inactive"))
        Assert.Equal("tester", saved("inactuser"))
        ' The stored stamp is exactly the text the form showed.
        Assert.Equal(stamp, saved("inactdttm"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Inactive_UntickBlanksStamp()
        Sql("insert into ICItemCtrl (ctrlcode,ctrldesc,ctrltype,inactive,inactuser,inactdttm) values ('01','Old stock',3,1,'amy','t1')")
        Dim frm = Open()
        frm.cmdNext.PerformClick()
        Assert.Equal("amy", frm.inactuser.Text)
        frm.cmdEdt.PerformClick()
        ' Unticking blanks both stamp fields, and they are saved as empty strings.
        frm.Inactive.Checked = False
        Assert.Equal("", frm.inactuser.Text)
        Assert.Equal("", frm.inactdttm.Text)
        Assert.Empty(Dialogs(AddressOf frm.cmdSav.PerformClick))
        Dim saved = Stored()(0)
        Assert.Equal(0, saved("inactive"))
        Assert.Equal("", saved("inactuser"))
        Assert.Equal("", saved("inactdttm"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub AccountLookup_FillsFieldInEntry_NothingWhileBrowsing()
        Dim frm = Open()
        ' While the form is browsing, the lookup button opens no dialog, so nothing is recorded.
        Assert.Empty(Dialogs(AddressOf frm.h_purccode.PerformClick, "2100"))
        frm.cmdNew.PerformClick()
        Assert.Equal({"Accounts: 1100,2100"}, Dialogs(AddressOf frm.h_purccode.PerformClick, "2100"))
        Assert.Equal("2100", frm.purccode.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Enter_MovesToNextField()
        Dim frm = Open()
        frm.cmdNew.PerformClick()
        Dim nextControl As Control = Nothing
        ' The form runs under its own Application.Run; the first tick focuses the description and
        ' sends Enter, and the next tick reads where the focus moved, then closes the form to end
        ' the loop.
        Dim tmr As New Timer With {.Interval = 300}
        AddHandler tmr.Tick, _
            Sub()
                If nextControl Is Nothing Then
                    nextControl = frm.ctrldesc
                    frm.ctrldesc.Focus()
                    frm.ctrldesc.PreProcessMessage(Message.Create(frm.ctrldesc.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
                Else
                    tmr.Stop()
                    nextControl = frm.ActiveControl
                    frm.Close()
                End If
            End Sub
        tmr.Start()
        Application.Run(frm)
        ' After the description, Enter moves the focus to TabControl2.
        Assert.Same(frm.TabControl2, nextControl)
    End Sub

    <Fact>
    Public Sub Resize_CentresOnWorkingArea()
        Dim frm = Open()
        frm.Size = New Size(900, 500)
        ' Under Mono a size set in code keeps the old place; a resize through the window manager
        ' raises Resize afresh with the new size, as here.
        GetType(Form).GetMethod("OnResize", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
        Dim area = Screen.FromControl(frm).WorkingArea
        ' The form is centred in the working area; for example, a width of 1920 and a form width
        ' of 900 give a left edge of area.Left plus 510.
        Assert.Equal(area.Left + CInt(area.Width / 2 - frm.Width / 2), frm.Left)
        Assert.Equal(area.Top + CInt(area.Height / 2 - frm.Height / 2), frm.Top)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Close_ClosesTheForm()
        Dim frm = Open()
        ' Exit closes the non-modal form, and a closed non-modal form is disposed.
        frm.cmdExt.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

End Class
