' Maintains rows of the ICItemCtrl table: a numbered control code with a description, a type
' (items, services or assets), the general-ledger account codes used for it, and inactive, cancel
' and audit columns. A search grid filled by FindNow lists codes by description. Double-clicking a
' row, or Previous and Next, loads one record through RefrForm, and ActiForm then decides which
' fields and buttons are usable. AddMode and CurRec are the shared state: each action sets them
' first, and most then call RefrForm before ActiForm. Save validates, inserts a stub row when the
' code is new, then writes all columns with one update.
Imports MySql.Data.MySqlClient

Public Class ICItemCtrl

    ''' <summary>
    ''' AddMode 0 means browsing and 1 means adding or editing. CurRec 0 means no record is loaded
    ''' and 1 means one is.
    ''' </summary>
    Private ActiInit As Integer
    Private CurRec As Integer
    Private AddMode As Integer
    ''' <summary>
    ''' Counts validation failures during one Save. It is reset at the start of each Save, and each
    ''' check runs only while it is still zero, so at most one warning appears.
    ''' </summary>
    Private misErrors As Integer
    ''' <summary>
    ''' Shared scratch text for every SQL statement built in this form; each method overwrites it
    ''' before use, so no value carries over between calls.
    ''' </summary>
    Private mQuery As String
    Private MaxCode As Integer
    Private CurrCode As Integer
    ''' <summary>
    ''' Result of the last search; the grid stays bound to its default view while displayed.
    ''' </summary>
    Private dtFindHelpData As DataTable
    Private mFindQuery As String
    Private mFindCond As String
    Private mErrMessage As String

    'Access Rights
    Private AlowAdd As Boolean
    Private AlowEdt As Boolean
    Private AlowDel As Boolean
    Private AlowPrnt As Boolean


#Region "Forms Designer"

    ''' <summary>
    ''' Turns Enter into Tab inside text boxes, combo boxes and date pickers so data entry moves to
    ''' the next field. Returning True stops the Enter from being handled further; other controls,
    ''' such as buttons, still get Enter normally.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, _
    ByVal keyData As Keys) As Boolean
        ' For a key-down message WParam carries only the virtual key code, so Shift+Enter or
        ' Ctrl+Enter also match Enter here.
        Dim actualKey As Keys = CType(msg.WParam.ToInt32, Keys)

        Select Case actualKey
            Case Keys.Enter
                Dim ctrlname As String = _
                   Me.ActiveControl.GetType.Name.Trim.ToUpper
                If ctrlname = "TextBox".ToUpper Then
                    SendKeys.Send("{tab}")
                    Return True
                ElseIf ctrlname = "ComboBox".ToUpper Then
                    SendKeys.Send("{tab}")
                    Return True
                ElseIf ctrlname = "DateTimePicker".ToUpper Then
                    SendKeys.Send("{tab}")
                    Return True
                Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
                End If
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

#End Region

    ''' <summary>
    ''' Re-centers the form on the working area of its current screen each time its size changes.
    ''' Example: a 1000-pixel-high area at top 0 and a 400-pixel form give Top = 0 + 500 - 200 =
    ''' 300.
    ''' </summary>
    Private Sub ICItemCtrl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim rect As Rectangle = Screen.FromControl(Me).WorkingArea
        Me.Top = rect.Top + CInt((rect.Height / 2) - (Me.Height / 2))
        Me.Left = rect.Left + CInt((rect.Width / 2) - (Me.Width / 2))
    End Sub

    Private Sub ICItemCtrl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPath As String = ""
        Dim sFileName As String

        ' The version in the title comes from a DLL named after this assembly in sComponentPath;
        ' if that file is absent the title ends with "Ver. " and nothing after it.
        sFileName = Me.GetType.Assembly.GetName.Name
        sFileName = sFileName & ".dll"
        If System.IO.File.Exists(sComponentPath & "\" & sFileName) Then
            strPath = System.Diagnostics.FileVersionInfo.GetVersionInfo(sComponentPath & "\" & sFileName).FileVersion
        End If

        Me.Text = sMenudesc & " @ " & sCompName & " (" & sUserId & ") Ver. " & strPath
        Me.Tag = sFormpara

        ' sAccess holds one flag per position: add, edit, delete, print, with "1" meaning allowed.
        ' Mid past the end returns an empty string, so a short value such as "1" grants add only.
        AlowAdd = (Mid(sAccess, 1, 1) = "1")
        AlowEdt = (Mid(sAccess, 2, 1) = "1")
        AlowDel = (Mid(sAccess, 3, 1) = "1")
        AlowPrnt = (Mid(sAccess, 4, 1) = "1")


        ' Start in browse mode with nothing loaded, so RefrForm only clears the fields and Edit
        ' stays disabled.
        ActiInit = 0
        CurRec = 0
        AddMode = 0

        FindNow()
        ctrlcode.Text = ""
        RefrForm()
        ActiForm()

    End Sub
    ''' <summary>
    ''' Clears the form, then fills it from the row whose ctrlcode matches the code box.
    ''' </summary>
    Private Sub RefrForm()

        ' And binds tighter than Or, so this runs for AddMode 0, or for AddMode 1 with CurRec 0 (a
        ' new record). For an edit in progress (AddMode 1, CurRec 1) nothing is touched, so the
        ' user's entries are kept.
        If AddMode = 0 Or AddMode = 1 And CurRec = 0 Then

            isCancel.Visible = False
            islocked.Visible = False

            ctrldesc.Text = ""
            For Each fld As Control In New Control() {opnstkdr, purccode, salecode, conscode, servcode, inactuser, _
                inactdttm, entruser, entrdttm, updtuser, updtdttm, cancuser, cancdttm}
                fld.Text = ""
            Next

            Inactive.Checked = False


            ' With CurRec 0 the cancel, lock, inactive and audit fields stay blank; only a loaded
            ' record reads them.
            If CurRec <= 0 Then
            Else

                mQuery = "select * from ICItemCtrl where ctrlcode='" & Trim(SqlSafe(ctrlcode.Text)) & "' "

                Dim dtdsply As DataTable
                dtdsply = getdata(dsnCompType, dsnCompStr, mQuery)

                If dtdsply.Rows.Count >= 1 Then

                    ' A NULL or a value of 0 or less counts as off; any positive value shows the
                    ' flag, and a shown flag disables Edit in ButtRefr.
                    If IsDBNull(dtdsply.Rows(0).Item("isCancel")) Then
                        isCancel.Visible = False
                    ElseIf dtdsply.Rows(0).Item("isCancel") <= 0 Then
                        isCancel.Visible = False
                    Else
                        isCancel.Visible = True
                    End If

                    If IsDBNull(dtdsply.Rows(0).Item("islocked")) Then
                        islocked.Visible = False
                    ElseIf dtdsply.Rows(0).Item("islocked") <= 0 Then
                        islocked.Visible = False
                    Else
                        islocked.Visible = True
                    End If


                    If IsDBNull(dtdsply.Rows(0).Item("inactive")) Then
                        Inactive.Checked = False
                    ElseIf dtdsply.Rows(0).Item("inactive") <= 0 Then
                        Inactive.Checked = False
                    Else
                        Inactive.Checked = True
                    End If
                    ' NULL audit columns show as empty text.
                    inactuser.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("inactuser")), "", dtdsply.Rows(0).Item("inactuser"))
                    inactdttm.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("inactdttm")), "", dtdsply.Rows(0).Item("inactdttm"))

                    entruser.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("entruser")), "", dtdsply.Rows(0).Item("entruser"))
                    entrdttm.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("entrdttm")), "", dtdsply.Rows(0).Item("entrdttm"))

                    updtuser.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("updtuser")), "", dtdsply.Rows(0).Item("updtuser"))
                    updtdttm.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("updtdttm")), "", dtdsply.Rows(0).Item("updtdttm"))

                    cancuser.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("cancuser")), "", dtdsply.Rows(0).Item("cancuser"))
                    cancdttm.Text = IIf(IsDBNull(dtdsply.Rows(0).Item("cancdttm")), "", dtdsply.Rows(0).Item("cancdttm"))


                End If

            End If

            ' This second read runs whether or not a record is loaded. In new mode it looks up the
            ' freshly generated code, which normally has no row, so the description and account
            ' fields stay empty.
            mQuery = "select * from ICItemCtrl where ctrlcode='" & Trim(SqlSafe(ctrlcode.Text)) & "' "

            Dim DtRecs As DataTable
            DtRecs = getdata(dsnCompType, dsnCompStr, mQuery)
            If DtRecs.Rows.Count >= 1 Then
                ctrldesc.Text = IIf(IsDBNull(DtRecs.Rows(0).Item("ctrldesc")), "", DtRecs.Rows(0).Item("ctrldesc"))

                opnstkdr.Text = IIf(IsDBNull(DtRecs.Rows(0).Item("opnstkdr")), "", DtRecs.Rows(0).Item("opnstkdr"))
                purccode.Text = IIf(IsDBNull(DtRecs.Rows(0).Item("purccode")), "", DtRecs.Rows(0).Item("purccode"))
                salecode.Text = IIf(IsDBNull(DtRecs.Rows(0).Item("salecode")), "", DtRecs.Rows(0).Item("salecode"))
                conscode.Text = IIf(IsDBNull(DtRecs.Rows(0).Item("conscode")), "", DtRecs.Rows(0).Item("conscode"))
                servcode.Text = IIf(IsDBNull(DtRecs.Rows(0).Item("servcode")), "", DtRecs.Rows(0).Item("servcode"))

                ' ctrltype 2 selects services and 3 selects assets; NULL or any other value,
                ' including 1, selects items.
                If IsDBNull(DtRecs.Rows(0).Item("ctrltype")) Then
                    optItems.Checked = True
                Else
                    If Val(DtRecs.Rows(0).Item("ctrltype")) = 2 Then
                        optServices.Checked = True
                    ElseIf Val(DtRecs.Rows(0).Item("ctrltype")) = 3 Then
                        optAssets.Checked = True
                    Else
                        optItems.Checked = True
                    End If
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets the buttons, then which fields can be edited. ctrlcode stays read-only in both modes
    ''' because codes are only generated, never typed.
    ''' </summary>
    Private Sub ActiForm()
        ButtRefr()
        optItems.Enabled = AddMode >= 1
        optServices.Enabled = AddMode >= 1
        If AddMode = 0 Then
            Cntr.Enabled = True
            ctrlcode.ReadOnly = True

            ctrldesc.ReadOnly = True

            opnstkdr.ReadOnly = True
            h_opnstkdr.Enabled = False

            purccode.ReadOnly = True
            h_purccode.Enabled = False

            salecode.ReadOnly = True
            h_salecode.Enabled = False

            conscode.ReadOnly = True
            h_conscode.Enabled = False


            servcode.ReadOnly = True
            h_servcode.Enabled = False

            Inactive.Enabled = False
        Else
            Cntr.Enabled = True
            ctrlcode.ReadOnly = True
            ctrlcode.TabStop = False

            ctrldesc.ReadOnly = False

            opnstkdr.ReadOnly = False
            h_opnstkdr.Enabled = True

            purccode.ReadOnly = False
            h_purccode.Enabled = True

            salecode.ReadOnly = False
            h_salecode.Enabled = True

            conscode.ReadOnly = False
            h_conscode.Enabled = True

            servcode.ReadOnly = False
            h_servcode.Enabled = True

            Inactive.Enabled = True
            ' Focus goes to the description, the first editable field, when entry starts.
            ctrldesc.Focus()

        End If

    End Sub
    ''' <summary>
    ''' Disables everything except Exit, then re-enables by mode. Browsing allows New by access
    ''' right, and Edit only for a loaded record that is neither cancelled nor locked. Adding or
    ''' editing allows only Save and Revert besides Exit.
    ''' </summary>
    Private Sub ButtRefr()

        cmdNew.Enabled = False
        cmdEdt.Enabled = False
        cmdSav.Enabled = False
        cmdRev.Enabled = False
        cmdExt.Enabled = True

        If AddMode = 0 Then
            cmdNew.Enabled = AlowAdd
            ' isCancel and islocked visibility come from the stored row via RefrForm, so RefrForm
            ' must run before this for the check to reflect the current record.
            cmdEdt.Enabled = AlowEdt And (CurRec > 0 And Not isCancel.Visible And Not islocked.Visible)
            cmdSav.Enabled = False
            cmdRev.Enabled = False
            cmdExt.Enabled = True
        Else
            cmdSav.Enabled = True
            cmdRev.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Proposes the next code as the highest numeric code plus one, then clears the form for entry.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        ctrlcode.Text = ""

        ' Casting to unsigned compares codes as numbers, so "10" ranks above "9".
        mQuery = "Select max(cast(ctrlcode as unsigned)) as MaxCode From ICItemCtrl "

        Dim DtRead As Data.DataTable
        DtRead = getdata(dsnCompType, dsnCompStr, mQuery)

        If DtRead.Rows.Count >= 1 Then
            If Not IsDBNull(DtRead.Rows(0).Item("MaxCode")) Then
                ctrlcode.Text = DtRead.Rows(0).Item("MaxCode")
            End If
        End If

        ' Format "00" pads to at least two digits. A maximum of 7 gives "08", 123 gives "124", and
        ' an empty table (NULL maximum, Val("") is 0) gives "01".
        ctrlcode.Text = Format(Val(ctrlcode.Text) + 1, "00")

        ' CurRec 0 with AddMode 1 makes RefrForm clear the fields instead of keeping a loaded row.
        CurRec = 0
        AddMode = 1

        RefrForm()
        ActiForm()
    End Sub

    ''' <summary>
    ''' Switches to editing without calling RefrForm, so the values already displayed become the
    ''' starting point for the changes.
    ''' </summary>
    Private Sub cmdEdt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdt.Click
        AddMode = 1
        CurRec = 1

        ActiForm()
    End Sub

    ''' <summary>
    ''' Validates the entries and ensures a code exists. It inserts a stub row if the code is new,
    ''' writes every column with one update, then returns to browse mode.
    ''' </summary>
    Private Sub cmdsav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSav.Click

        misErrors = 0
        mErrMessage = ""
        If misErrors <= 0 And Len(Trim(ctrldesc.Text)) <= 0 Then
            MsgBox("Descripton not properly entered!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If

        ' Asset controls need no account codes; services need only servcode; items need the
        ' opening stock, purchase, sales and consumption codes.
        If optAssets.Checked Then

        ElseIf optServices.Checked Then
            If misErrors <= 0 And Len(Trim(servcode.Text)) <= 0 Then
                MsgBox("Invalid Service GL Code!", MsgBoxStyle.OkOnly, "WARNING")
                misErrors = misErrors + 1
            End If
        Else
            If misErrors <= 0 And Len(Trim(opnstkdr.Text)) <= 0 Then
                MsgBox("Invalid G/L Configuration, All G/L Codes must be entered properly!", MsgBoxStyle.OkOnly, "WARNING")
                misErrors = misErrors + 1
            End If
            If misErrors <= 0 And Len(Trim(purccode.Text)) <= 0 Then
                MsgBox("Invalid G/L Configuration, All G/L Codes must be entered properly!", MsgBoxStyle.OkOnly, "WARNING")
                misErrors = misErrors + 1
            End If

            If misErrors <= 0 And Len(Trim(salecode.Text)) <= 0 Then
                MsgBox("Invalid G/L Configuration, All G/L Codes must be entered properly!", MsgBoxStyle.OkOnly, "WARNING")
                misErrors = misErrors + 1
            End If

            If misErrors <= 0 And Len(Trim(conscode.Text)) <= 0 Then
                MsgBox("Invalid G/L Configuration, All G/L Codes must be entered properly!", MsgBoxStyle.OkOnly, "WARNING")
                misErrors = misErrors + 1
            End If

        End If

        If (misErrors > 0) Then
            ctrldesc.Focus()
            Exit Sub
        End If

        Dim DtRead As Data.DataTable

        ' Generates a code here too when the box is empty or non-numeric; Val("") is 0, so the
        ' same max-plus-one rule as New applies.
        If Val(ctrlcode.Text) <= 0 Then
            ctrlcode.Text = ""
            mQuery = "Select max(cast(ctrlcode as unsigned)) as MaxCode From ICItemCtrl "
            DtRead = getdata(dsnCompType, dsnCompStr, mQuery)

            If DtRead.Rows.Count >= 1 Then
                If Not IsDBNull(DtRead.Rows(0).Item("MaxCode")) Then
                    ctrlcode.Text = DtRead.Rows(0).Item("MaxCode")
                End If
            End If

            ctrlcode.Text = Format(Val(ctrlcode.Text) + 1, "00")
        End If

        If misErrors <= 0 And Val(ctrlcode.Text) <= 0 Then
            MsgBox("Code not properly generated!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If

        If misErrors > 0 Then
            ctrldesc.Focus()
            Exit Sub
        End If


        ' check_tranexist is given only the WHERE condition. When the row already exists the
        ' insert is skipped and the update below does all the work.
        mQuery = "ctrlcode='" & Trim(SqlSafe(ctrlcode.Text)) & "' "
        If check_tranexist(dsnCompType, dsnCompStr, "ICItemCtrl", mQuery) Then
        Else

            ' Insert Record For New Transaction
            mQuery = "Insert Into ICItemCtrl(ctrlcode,"
            ' The insert sets only the key, a cleared cancel state, and who created the row and
            ' when. All other columns come from the update that follows, so new and edited records
            ' share one write path.
            mQuery = mQuery & "iscancel,cancuser,cancdttm,entruser,entrdttm) "
            mQuery = mQuery & "Values('" & Trim(SqlSafe(ctrlcode.Text)) & "',"
            mQuery = mQuery & "0,'','','" & SqlSafe(sUserId) & "','" & Format(Now, "yyyy/MM/dd HH:mm") & "'"
            mQuery = mQuery & ")"
            ' exec_sql returns error text, and an empty result is treated as success.
            mErrMessage = exec_sql(dsnCompType, dsnCompStr, mQuery)

            If Len(Trim(mErrMessage)) <= 0 Then
                CurRec = 1
            Else
                MsgBox(mErrMessage)
                Exit Sub
            End If
        End If
        ' When the row already existed, mErrMessage is still empty from the reset at the start, so
        ' the update runs on both paths.
        If Len(Trim(mErrMessage)) <= 0 Then
            'Insert Successful 

            'Update Record for Modified 
            mQuery = "Update ICItemCtrl Set "
            mQuery = mQuery & "ctrldesc='" & _
                Trim(SqlSafe(ctrldesc.Text)) & "',"

            mQuery = mQuery & "opnstkdr='" & Trim(SqlSafe(opnstkdr.Text)) & "',"
            mQuery = mQuery & "purccode='" & Trim(SqlSafe(purccode.Text)) & "',"
            mQuery = mQuery & "salecode='" & Trim(SqlSafe(salecode.Text)) & "',"
            mQuery = mQuery & "conscode='" & Trim(SqlSafe(conscode.Text)) & "',"
            mQuery = mQuery & "servcode='" & Trim(SqlSafe(servcode.Text)) & "',"

            ' Stores 2 for services, 3 for assets and 1 otherwise, the same mapping RefrForm reads
            ' back.
            mQuery = mQuery & "ctrltype=" & IIf(optServices.Checked, 2, IIf(optAssets.Checked, 3, 1)) & ","

            mQuery = mQuery & "inactive=" & IIf(Inactive.Checked, "1", "0") & ","

            ' The inactive user and time come from the read-only fields filled by
            ' Inactive_CheckedChanged; unchecking stores both as empty.
            If Inactive.Checked Then
                mQuery = mQuery & "inactuser='" & SqlSafe(inactuser.Text) & "'," & _
                "inactdttm='" & SqlSafe(inactdttm.Text) & "',"
            Else
                mQuery = mQuery & "inactuser=''," & _
                "inactdttm='',"
            End If
            ' Every save clears the cancel state. Dates are written as text in yyyy/MM/dd HH:mm
            ' form.
            mQuery = mQuery & "iscancel=0,cancuser='',cancdttm='',"

            mQuery = mQuery & "updtuser='" & _
                SqlSafe(sUserId) & "'," & _
                "updtdttm='" & Format(Now, "yyyy/MM/dd HH:mm") & "' "

            mQuery = mQuery & "Where ctrlcode='" & Trim(SqlSafe(ctrlcode.Text)) & "' "

            mErrMessage = exec_sql(dsnCompType, dsnCompStr, mQuery)

            If Len(Trim(mErrMessage)) > 0 Then
                MsgBox(mErrMessage)
                Exit Sub
            End If
        End If


        ' CurRec 1 makes FindNow keep the code just saved, so RefrForm reloads that record from
        ' the table.
        AddMode = 0
        CurRec = 1

        FindNow()
        RefrForm()
        ActiForm()
    End Sub

    ''' <summary>
    ''' Nothing is written before Save, so returning to browse mode with no record and reloading the
    ''' grid discards all entries.
    ''' </summary>
    Private Sub cmdrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRev.Click

        CurRec = 0
        AddMode = 0
        ctrlcode.Text = ""
        FindNow()
        RefrForm()
        ActiForm()

    End Sub

    Private Sub Find_Now_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Find_Now.Click
        FindNow()
    End Sub

    ' Removes characters that would end or escape a quoted SQL literal
    Private Function SqlSafe(ByVal value As String) As String
        Return Replace(Replace(value, "'", ""), "\", "")
    End Function

    ''' <summary>
    ''' Rebuilds the search query from FindStr and binds the result to GridFind.
    ''' </summary>
    Private Sub FindNow()
        ' A search clears the code only while no record is loaded, so a record being viewed or
        ' edited keeps its code and Save still updates that row.
        If CurRec = 0 Then ctrlcode.Text = ""
        mFindQuery = "select ctrlcode as CtrlId,ctrldesc as Description from ICItemCtrl "
        ' "where 1=1" lets the optional filter start with "and". Typing "oil" adds ctrldesc like
        ' '%oil%', which matches anywhere in the description; a blank box lists all codes.
        mFindQuery += "where 1=1 "
        mFindCond = Trim(FindStr.Text)
        If Len(Trim(mFindCond)) <> 0 Then
            mFindQuery = mFindQuery + _
                "and ctrldesc like '%" & SqlSafe(Trim(mFindCond)) & "%' "
        End If
        ' Rows are sorted by ctrlcode as text, so zero-padded two-digit codes appear in numeric
        ' order.
        mFindQuery += "order by ctrlcode "

        dtFindHelpData = getdata(dsnCompType, dsnCompStr, mFindQuery)

        ' Binding the DefaultView lets column-header sorting reorder the view without changing the
        ' DataTable.
        GridFind.DataSource = dtFindHelpData.DefaultView
        SetupGridFindView()

    End Sub

    ''' <summary>
    ''' Styles the grid after each bind. Columns(0) and (1) are the CtrlId and Description aliases
    ''' from FindNow, so adding columns to that query shifts these indexes.
    ''' </summary>
    Private Sub SetupGridFindView()

        With GridFind.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GridFind.Font, FontStyle.Bold)
            .Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        With GridFind
            .ReadOnly = True
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = Color.Black
            .RowHeadersVisible = True
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .MultiSelect = True
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = True
            .AllowUserToOrderColumns = True
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .Columns(0).Width = 70
            .Columns(0).DefaultCellStyle.BackColor = Color.Lavender
            .Columns(1).Width = 250
            .Columns(1).DefaultCellStyle.BackColor = Color.Lavender
        End With

    End Sub

    ''' <summary>
    ''' Runs a new query on every keystroke, so the grid always reflects the current filter text.
    ''' </summary>
    Private Sub Findstr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindStr.TextChanged
        FindNow()
    End Sub

    ''' <summary>
    ''' Loads the double-clicked code in browse mode. RowIndex is -1 for the header, so header
    ''' clicks are ignored, and a blank code leaves the form as it was.
    ''' </summary>
    Private Sub GridFind_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFind.CellDoubleClick
        With GridFind
            If .Rows.Count > 0 And e.RowIndex >= 0 Then
                If IsDBNull(.Rows(e.RowIndex).Cells(0).Value) Then
                Else
                    ctrlcode.Text = Trim(.Rows(e.RowIndex).Cells(0).Value)
                End If
            End If
        End With
        If Len(Trim(ctrlcode.Text)) <> 0 Then
            CurRec = 1
            AddMode = 0
            RefrForm()
            ActiForm()
        End If
    End Sub


    Private Sub cmdPrev_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrev.Click
        Dim dtnext As DataTable

        ' ctrlcode is compared as text, and the largest code below the current one is the previous
        ' record. When none exists MAX gives NULL, the current code is kept, and the same record
        ' is simply reloaded.
        mQuery = "select max(ctrlcode) as ctrlcode From ICItemCtrl Where ctrlcode<'" & Trim(SqlSafe(ctrlcode.Text)) & "' "

        dtnext = getdata(dsnCompType, dsnCompStr, mQuery)

        If dtnext.Rows.Count <= 0 Then
        Else
            ctrlcode.Text = IIf(IsDBNull(dtnext.Rows(0).Item("ctrlcode")), ctrlcode.Text, dtnext.Rows(0).Item("ctrlcode"))
        End If

        If Len(Trim(ctrlcode.Text)) <> 0 Then
            CurRec = 1
            AddMode = 0
            RefrForm()
            ActiForm()
        End If
    End Sub

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim dtnext As DataTable

        ' The smallest code above the current one is the next record. With an empty code box every
        ' code is greater than '', so Next loads the first code.
        mQuery = "select min(ctrlcode) as ctrlcode From ICItemCtrl Where ctrlcode>'" & Trim(SqlSafe(ctrlcode.Text)) & "' "

        dtnext = getdata(dsnCompType, dsnCompStr, mQuery)

        If dtnext.Rows.Count <= 0 Then
        Else
            ctrlcode.Text = IIf(IsDBNull(dtnext.Rows(0).Item("ctrlcode")), ctrlcode.Text, dtnext.Rows(0).Item("ctrlcode"))
        End If

        If Len(Trim(ctrlcode.Text)) <> 0 Then
            CurRec = 1
            AddMode = 0
            RefrForm()
            ActiForm()
        End If
    End Sub
    ''' <summary>
    ''' Stamps the current user and time when Inactive is ticked and clears them when unticked.
    ''' RefrForm also changes Checked while browsing, and the AddMode guard keeps that from
    ''' overwriting the stored values.
    ''' </summary>
    Private Sub Inactive_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Inactive.CheckedChanged
        If AddMode < 1 Then Exit Sub
        If Inactive.Checked Then
            inactuser.Text = sUserId
            ' Now is shown in its default string form, and Save stores this text unchanged.
            inactdttm.Text = Now
        Else
            inactuser.Text = ""
            inactdttm.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Opens the account lookup for the opening stock code and puts its returned value in the
    ''' field; it does nothing while browsing.
    ''' </summary>
    Private Sub h_opnstkdr_Click(sender As System.Object, e As System.EventArgs) Handles h_opnstkdr.Click
        'help_acctcode
        If AddMode < 1 Then Exit Sub

        opnstkdr.Text = HelpShow("acctcode", Me.Name, opnstkdr.Text, "acctcode", sBranCode, "")
        opnstkdr.Focus()
    End Sub

    Private Sub opnstkdr_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles opnstkdr.KeyDown
        If AddMode < 1 Then Exit Sub
        ' F2 opens the same account lookup as the button beside the field.
        If e.KeyCode = Keys.F2 Then
            opnstkdr.Text = HelpShow("acctcode", Me.Name, opnstkdr.Text, "acctcode", sBranCode, "")
            opnstkdr.Focus()
        End If
    End Sub

    Private Sub h_purccode_Click(sender As System.Object, e As System.EventArgs) Handles h_purccode.Click
        'help_acctcode
        If AddMode < 1 Then Exit Sub

        purccode.Text = HelpShow("acctcode", Me.Name, purccode.Text, "acctcode", sBranCode, "")
        purccode.Focus()
    End Sub

    ''' <summary>
    ''' F2 here opens the same lookup as the purchase code's button.
    ''' </summary>
    Private Sub purccode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles purccode.KeyDown
        If AddMode < 1 Then Exit Sub
        If e.KeyCode = Keys.F2 Then
            purccode.Text = HelpShow("acctcode", Me.Name, purccode.Text, "acctcode", sBranCode, "")
            purccode.Focus()
        End If
    End Sub

    Private Sub h_conscode_Click(sender As System.Object, e As System.EventArgs) Handles h_conscode.Click
        'help_acctcode
        If AddMode < 1 Then Exit Sub

        conscode.Text = HelpShow("acctcode", Me.Name, conscode.Text, "acctcode", sBranCode, "")
        conscode.Focus()
    End Sub

    Private Sub conscode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles conscode.KeyDown
        If AddMode < 1 Then Exit Sub
        If e.KeyCode = Keys.F2 Then
            conscode.Text = HelpShow("acctcode", Me.Name, conscode.Text, "acctcode", sBranCode, "")
            conscode.Focus()
        End If
    End Sub

    Private Sub h_salecode_Click(sender As System.Object, e As System.EventArgs) Handles h_salecode.Click
        'help_acctcode
        If AddMode < 1 Then Exit Sub

        salecode.Text = HelpShow("acctcode", Me.Name, salecode.Text, "acctcode", sBranCode, "")
        salecode.Focus()
    End Sub

    Private Sub servcode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles servcode.KeyDown
        If AddMode < 1 Then Exit Sub
        If e.KeyCode = Keys.F2 Then
            servcode.Text = HelpShow("acctcode", Me.Name, servcode.Text, "acctcode", sBranCode, "")
            servcode.Focus()
        End If
    End Sub

    Private Sub h_servcode_Click(sender As System.Object, e As System.EventArgs) Handles h_servcode.Click
        'help_acctcode
        If AddMode < 1 Then Exit Sub

        servcode.Text = HelpShow("acctcode", Me.Name, servcode.Text, "acctcode", sBranCode, "")
        servcode.Focus()
    End Sub
    Private Sub cmdext_Click(sender As System.Object, e As System.EventArgs) Handles cmdExt.Click
        Me.Close()
    End Sub

    Private Sub GridFind_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFind.CellContentClick

    End Sub


    Private Sub TabPage0_Click(sender As System.Object, e As System.EventArgs) Handles TabPage0.Click

    End Sub

    Private Sub opnstkdr_TextChanged(sender As System.Object, e As System.EventArgs) Handles opnstkdr.TextChanged

    End Sub
End Class
