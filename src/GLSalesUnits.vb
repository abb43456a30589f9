Imports MySql.Data.MySqlClient
Imports System.IO

''' <summary>
''' A Windows Forms screen for keeping the GLSalesUnits table: it browses, adds and edits sales
''' units and lists them in a searchable grid. AddMode and CurRec hold the screen state as
''' VariantType values, where Empty is 0 and Null is 1. Empty AddMode means browsing and Null
''' AddMode means entering data. Every action sets these two flags and then calls RefrForm to load
''' or clear the fields, and ActiForm to set read-only states and buttons through ButtRefr. Saving
''' inserts a bare row when the code is not found, then fills it with a parameterised UPDATE, and
''' reloads the grid through FindNow.
''' </summary>
Public Class GLSalesUnits
    ''' <summary>
    ''' The VariantType fields are used only as small numbers. Empty (0) and Null (1) are compared
    ''' with &lt;, &lt;= and &gt;, and misErrors is counted up from Empty.
    ''' </summary>
    Dim ActiInit As VariantType
    ''' <summary>
    ''' CurRec is 0 (Empty) when no stored record is current, for example at load or on New. It is 1
    ''' (Null) when a record from the table is shown or being edited, and in that case RefrForm also
    ''' reads the isCancel and islocked flags.
    ''' </summary>
    Dim CurRec As VariantType
    ''' <summary>
    ''' AddMode is 0 (Empty) in browse mode and 1 (Null) while a new or existing record is being
    ''' entered, and ActiForm makes the fields writable only when it is 1.
    ''' </summary>
    Dim AddMode As VariantType
    Dim misErrors As VariantType
    Dim mQuery As String
    Dim MaxCode As VariantType
    Dim CurrCode As VariantType
    Dim dtFindHelpData As DataTable
    ''' <summary>
    ''' mFindQuery holds the grid's SQL, and mFindCond holds the search text with apostrophes
    ''' removed.
    ''' </summary>
    Dim mFindQuery, mFindCond As String
    Dim mErrMessage As String
    ''' <summary>
    ''' These are the user's rights, taken from the first four characters of sAccess when the form
    ''' loads.
    ''' </summary>
    Dim AlowAdd, AlowEdt, AlowDel, AlowPrnt As Boolean

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The key is read from the message's WParam, so Enter is matched without looking at
        ' modifier keys.
        Dim keycode As Integer = msg.WParam.ToInt32()
        Select Case keycode
            Case Keys.Enter

                ' Enter moves focus like Tab only in text boxes, combo boxes and date pickers; in
                ' any other control it goes to the base handling.
                Select Case ActiveControl.GetType.Name.Trim.ToUpper
                    Case "TextBox".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case "ComboBox".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case "DateTimePicker".ToUpper
                        SendKeys.Send("{tab}")
                        Return True

                End Select

        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub GLSalesUnits_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim mVersion As String = ""
        Dim dynVer As String
        ' The window title carries the file version of this assembly's DLL in sComponentPath; if
        ' that file is missing, the version part is left blank.
        dynVer = Me.GetType().Assembly.GetName().Name
        dynVer = dynVer + ".dll"
        If System.IO.File.Exists(sComponentPath + "\" + dynVer) = True Then
            mVersion = FileVersionInfo.GetVersionInfo(sComponentPath + "\" + dynVer).FileVersion.ToString()
        End If
        Me.Text = sMenudesc + " @ " + sCompName + " (" + sUserId + ") Ver. " + mVersion
        Me.Tag = sFormpara
        ' Each position of sAccess is a 0/1 right. For example "1101" allows add, edit and print
        ' but not delete.
        AlowAdd = (Mid(sAccess, 1, 1) = "1")
        AlowEdt = (Mid(sAccess, 2, 1) = "1")
        AlowDel = (Mid(sAccess, 3, 1) = "1")
        AlowPrnt = (Mid(sAccess, 4, 1) = "1")
        ActiInit = VariantType.Empty
        CurRec = VariantType.Empty
        AddMode = VariantType.Empty
        ' On load the grid is filled and the code is set to 0, so RefrForm clears the fields and
        ' shows no stored unit.
        FindNow()
        sunitcode.Text = 0
        RefrForm()
        ActiForm()
    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click
        ' The link labels keep their web address or e-mail address in Tag and hand it to the
        ' shell.
        System.Diagnostics.Process.Start("IEXPLORE.EXE", ToolStripLabel2.Tag.ToString())
        ToolStripLabel2.LinkVisited = True
    End Sub

    Private Sub ToolStripLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel3.Click
        System.Diagnostics.Process.Start("mailto:" + ToolStripLabel3.Tag.ToString())
        ToolStripLabel3.LinkVisited = True
    End Sub

    Private Sub RefrForm()
        ' Fields are cleared and reloaded only in browse mode or for a new record (AddMode 1 with
        ' CurRec 0). During Edit the typed values stay untouched.
        If (AddMode = VariantType.Empty Or (AddMode = VariantType.Null And CurRec = VariantType.Empty)) Then
            isCancel.Visible = False
            islocked.Visible = False
            sunitdesc.Text = ""
            sunitprefix.Text = ""
            address.Text = ""
            telno.Text = ""
            emailid.Text = ""
            ntnno.Text = ""
            gstno.Text = ""
            srbno.Text = ""
            ' The cancelled and locked markers are read only for a stored record (CurRec 1).
            ' ButtRefr later uses their visibility to block Edit.
            If CurRec <= 0 Then
            Else
                Dim dt As DataTable
                mQuery = "select * from GLSalesUnits where sunitcode=" + CStr(Val(sunitcode.Text)) + " "
                dt = DBFunctions.getdata(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, mQuery)
                If dt.Rows.Count >= 1 Then
                    If IsDBNull(dt.Rows(0)("isCancel")) Then
                        isCancel.Visible = False
                    Else
                        If dt.Rows(0)("isCancel") <= 0 Then
                            isCancel.Visible = False
                        Else
                            isCancel.Visible = True
                        End If
                    End If
                    If IsDBNull(dt.Rows(0)("islocked")) Then
                        islocked.Visible = False
                    Else
                        If dt.Rows(0)("islocked") <= 0 Then
                            islocked.Visible = False
                        Else
                            islocked.Visible = True
                        End If
                    End If

                End If
            End If

            Dim dtData As DataTable
            ' For a new record the code box holds "**NEW**", which Val turns into 0, so the query
            ' asks for code 0. In that case the fields keep the blank values set above unless a
            ' row with that code exists.
            mQuery = "select * from GLSalesUnits where sunitcode=" + CStr(Val(sunitcode.Text)) + " "
            dtData = DBFunctions.getdata(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, mQuery)
            If dtData.Rows.Count >= 1 Then
                sunitdesc.Text = IIf(IsDBNull(dtData.Rows(0)("sunitdesc")), "", dtData.Rows(0)("sunitdesc"))
                address.Text = IIf(IsDBNull(dtData.Rows(0)("address")), "", dtData.Rows(0)("address"))
                ntnno.Text = IIf(IsDBNull(dtData.Rows(0)("ntnno")), "", dtData.Rows(0)("ntnno"))
                telno.Text = IIf(IsDBNull(dtData.Rows(0)("telno")), "", dtData.Rows(0)("telno"))
                emailid.Text = IIf(IsDBNull(dtData.Rows(0)("emailid")), "", dtData.Rows(0)("emailid"))
                gstno.Text = IIf(IsDBNull(dtData.Rows(0)("gstno")), "", dtData.Rows(0)("gstno"))
                ' A NULL prefix leaves the box as cleared above instead of going through IIf like
                ' the other columns.
                If IsDBNull(dtData.Rows(0)("sunitprefix")) Then
                Else
                    sunitprefix.Text = dtData.Rows(0)("sunitprefix")
                End If
                srbno.Text = IIf(IsDBNull(dtData.Rows(0)("srbno")), "", dtData.Rows(0)("srbno"))

            End If


        End If
    End Sub

    Private Sub ActiForm()
        ButtRefr()

        ' AddMode < 1 is true only in browse mode (Empty), so the detail boxes become editable
        ' once New or Edit sets AddMode to Null.
        address.ReadOnly = (AddMode < 1)
        ntnno.ReadOnly = (AddMode < 1)
        telno.ReadOnly = (AddMode < 1)
        emailid.ReadOnly = (AddMode < 1)
        gstno.ReadOnly = (AddMode < 1)
        srbno.ReadOnly = (AddMode < 1)

        sunitprefix.ReadOnly = (AddMode < 1)
        If AddMode = VariantType.Empty Then
            ' The unit code is never typed by the user. It is read-only in both modes because Save
            ' generates it.
            sunitcode.ReadOnly = True
            sunitdesc.ReadOnly = True
        Else
            sunitcode.ReadOnly = True
            sunitcode.TabStop = False
            sunitdesc.ReadOnly = False
            sunitdesc.Focus()
        End If


    End Sub
    ''' <summary>
    ''' All buttons are first disabled and then enabled per mode: browse mode offers New and Edit by
    ''' rights, while entry mode offers only Save and Revert, with Exit always on.
    ''' </summary>
    Private Sub ButtRefr()
        cmdNew.Enabled = False
        cmdEdt.Enabled = False
        cmdSav.Enabled = False
        cmdRev.Enabled = False
        cmdExt.Enabled = True
        If AddMode = VariantType.Empty Then
            cmdNew.Enabled = AlowAdd
            ' Edit needs the edit right, a stored record (CurRec 1), and neither the cancelled nor
            ' the locked marker showing.
            cmdEdt.Enabled = AlowEdt And CurRec > 0 And isCancel.Visible = False And islocked.Visible = False
            cmdSav.Enabled = False
            cmdRev.Enabled = False
            cmdExt.Enabled = True
        Else
            cmdSav.Enabled = True
            cmdRev.Enabled = True
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' The "**NEW**" marker gives 0 under Val, which makes Save allocate a fresh code.
        sunitcode.Text = "**NEW**"
        CurRec = VariantType.Empty
        AddMode = VariantType.Null
        RefrForm()
        ActiForm()
    End Sub

    Private Sub cmdEdt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdt.Click
        ' Edit keeps the shown values because RefrForm is not called. It only unlocks the fields
        ' through ActiForm.
        AddMode = VariantType.Null
        CurRec = VariantType.Null
        ActiForm()
    End Sub

    Private Sub cmdsav_Click(sender As Object, e As EventArgs) Handles cmdSav.Click
        ' misErrors starts at Empty (0), and each check runs only while no earlier check has
        ' failed, so at most one warning is shown.
        misErrors = VariantType.Empty
        mErrMessage = ""
        If misErrors <= 0 And Len(Trim(sunitdesc.Text)) <= 0 Then
            MsgBox("Descripton not properly entered!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If

        If misErrors <= 0 And Len(Trim(sunitprefix.Text)) <= 0 Then
            MsgBox("Unit Prefix not properly entered!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If

        If misErrors > 0 Then
            sunitdesc.Focus()
            Exit Sub
        End If

        ' A code of 0 or less (a new record) gets the highest stored code plus one. For example,
        ' with a maximum of 7 the new code is 8. When the table is empty MAX returns NULL, the box
        ' stays 0, and the code becomes 1.
        If Val(sunitcode.Text) <= 0 Then
            sunitcode.Text = 0
            Dim dt As DataTable
            mQuery = "Select max(sunitcode) as MaxCode From GLSalesUnits "
            dt = DBFunctions.getdata(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, mQuery)
            If dt.Rows.Count >= 1 Then
                If Not IsDBNull(dt.Rows(0)("MaxCode")) Then
                    sunitcode.Text = dt.Rows(0)("MaxCode")
                End If
            End If
            sunitcode.Text = Val(sunitcode.Text) + 1
        End If

        If misErrors <= 0 And Val(sunitcode.Text) <= 0 Then
            MsgBox("Code not properly generated!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If

        If misErrors > 0 Then
            sunitdesc.Focus()
            Exit Sub
        End If

        mQuery = "sunitcode=" + CStr(Val(sunitcode.Text)) + " "
        ' The insert runs only when check_tranexist does not report a row for this code, so a new
        ' code first gets a row with just audit and cancel columns. The UPDATE below then writes
        ' the entered values in both the new and the edit case.
        If check_tranexist(dsnCompType, dsnCompStr, "GLSalesUnits", mQuery) = True Then
        Else
            mQuery = "Insert Into GLSalesUnits(sunitcode,"
            mQuery = mQuery + "iscancel,cancuser,cancdate,entruser,entrdate) "
            mQuery = mQuery + "Values(" + CStr(Val(sunitcode.Text)) + ","
            ' Dates are stored as text in "yyyyMMdd HH:mm" form, for example 20240105 14:30.
            mQuery = mQuery + "0,'',null,'" + sUserId + "','" + Format(Now, "yyyyMMdd HH:mm") + "'"
            mQuery = mQuery + ")"
            mErrMessage = DBFunctions.exec_sql(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, mQuery)
            If Len(Trim(mErrMessage)) <= 0 Then
                CurRec = VariantType.Null
            Else
                MsgBox(mErrMessage)
                Exit Sub
            End If
        End If

        If Len(Trim(mErrMessage)) <= 0 Then
            mQuery = "Update GLSalesUnits Set "
            mQuery = mQuery + "sunitdesc=@sunitdesc,"
            mQuery = mQuery + "sunitprefix=@sunitprefix,"
            mQuery = mQuery + "address=@address,"
            mQuery = mQuery + "telno=@telno,"
            mQuery = mQuery + "emailid=@emailid,"
            mQuery = mQuery + "ntnno=@ntnno,"
            mQuery = mQuery + "gstno=@gstno,"
            mQuery = mQuery + "srbno=@srbno,"
            ' Saving also sets the cancel columns back to zero or empty and stamps the updating
            ' user and time.
            mQuery = mQuery + "iscancel=0,cancuser='',cancdate=null,"
            mQuery = mQuery + "updtuser='" + sUserId + "',updtdate='" + Format(Now, "yyyyMMdd HH:mm") + "' "
            mQuery = mQuery + "Where sunitcode=" + CStr(Val(sunitcode.Text)) + " "
            ' Entered values go in as MySQL parameters, trimmed and with apostrophes removed,
            ' while the code and user id are placed into the SQL text.
            mErrMessage = DBFunctions.exec_sql(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, mQuery,
                New MySqlParameter("@sunitdesc", Trim(Replace(sunitdesc.Text, "'", ""))),
                New MySqlParameter("@sunitprefix", Trim(Replace(sunitprefix.Text, "'", ""))),
                New MySqlParameter("@address", Trim(Replace(address.Text, "'", ""))),
                New MySqlParameter("@telno", Trim(Replace(telno.Text, "'", ""))),
                New MySqlParameter("@emailid", Trim(Replace(emailid.Text, "'", ""))),
                New MySqlParameter("@ntnno", Trim(Replace(ntnno.Text, "'", ""))),
                New MySqlParameter("@gstno", Trim(Replace(gstno.Text, "'", ""))),
                New MySqlParameter("@srbno", Trim(Replace(srbno.Text, "'", ""))))
            If Len(Trim(mErrMessage)) > 0 Then
                MsgBox(mErrMessage)
                Exit Sub
            Else
            End If
        End If
        ' After a good save the form returns to browse mode with CurRec 1, so the saved unit is
        ' reloaded with its flags and the grid is refreshed.
        AddMode = VariantType.Empty
        CurRec = VariantType.Null
        FindNow()
        RefrForm()
        ActiForm()
    End Sub

    Private Sub cmdrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRev.Click
        CurRec = VariantType.Empty
        AddMode = VariantType.Empty
        ' Revert drops unsaved input and goes back to the code-0 state used at load.
        sunitcode.Text = 0
        FindNow()
        RefrForm()
        ActiForm()
    End Sub

    Private Sub Find_Now_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Find_Now.Click
        FindNow()
    End Sub

    Private Sub FindNow()
        mFindQuery = "select sunitcode as UnitId,sunitdesc as UnitName from GLSalesUnits "
        mFindQuery = mFindQuery + "where 1=1 "
        ' Apostrophes are removed from the search text before it goes into the LIKE pattern, and
        ' an empty search lists all units ordered by code.
        mFindCond = Trim(Replace(FindStr.Text, "'", ""))
        If Len(Trim(mFindCond)) <> 0 Then
            mFindQuery = mFindQuery + "and sunitdesc like '%" + Trim(mFindCond) + "%' "
        End If
        mFindQuery = mFindQuery + "order by sunitcode "
        dtFindHelpData = New DataTable("FindHelpData")
        ' The DataTable built on the previous line is replaced by the one getdata returns.
        dtFindHelpData = DBFunctions.getdata(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, mFindQuery)
        GridFind.DataSource = dtFindHelpData.DefaultView
        SetupGridFindView()
    End Sub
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
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .MultiSelect = True
            ' Columns are set by position, so this relies on the query returning UnitId first and
            ' UnitName second.
            .Columns(0).Width = 70
            .Columns(0).DefaultCellStyle.BackColor = Color.Lavender
            .Columns(1).Width = 250
            .Columns(1).DefaultCellStyle.BackColor = Color.Lavender
        End With

    End Sub

    Private Sub Findstr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindStr.TextChanged
        ' The grid query runs again on every keystroke in the search box.
        FindNow()
    End Sub

    Private Sub GridFind_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFind.CellDoubleClick
        If GridFind.Rows.Count > 0 Then
            If e.RowIndex >= 0 Then
                With GridFind
                    ' The code comes from the UnitId column of the double-clicked row. Header
                    ' clicks (RowIndex -1) and NULL ids leave the current code as it is.
                    If IsDBNull(.Rows(e.RowIndex).Cells("UnitId").Value) Then
                    Else
                        sunitcode.Text = .Rows(e.RowIndex).Cells("UnitId").Value
                    End If
                End With
            End If
        End If

        ' A non-zero code is shown as a stored record in browse mode. This also cancels any entry
        ' in progress without saving it.
        If Val(sunitcode.Text) <> 0 Then
            CurRec = VariantType.Null
            AddMode = VariantType.Empty
            RefrForm()
            ActiForm()
        End If
    End Sub

    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        ' Previous takes the largest code below the current one. With codes 3, 5 and 9 and code 5
        ' shown, it moves to 3. When nothing is lower, MAX returns NULL and the current code is
        ' kept.
        mQuery = "select max(sunitcode) as sunitcode From GLSalesUnits " & _
               "Where sunitcode<" & Val(sunitcode.Text) & " "
        Dim dt As DataTable
        dt = getdata(dsnCompType, dsnCompStr, mQuery)
        If dt.Rows.Count <= 0 Then
        Else
            sunitcode.Text = IIf(IsDBNull(dt.Rows(0)("sunitcode")), sunitcode.Text, dt.Rows(0)("sunitcode"))
        End If
        If Val(sunitcode.Text) <> 0 Then
            CurRec = VariantType.Null
            AddMode = VariantType.Empty
            RefrForm()
            ActiForm()
        End If
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Next takes the smallest code above the current one, so from 5 it moves to 9. When
        ' nothing is higher, MIN returns NULL and the code stays the same.
        mQuery = "select min(sunitcode) as sunitcode From GLSalesUnits " & _
              "Where sunitcode>" & Val(sunitcode.Text) & " "
        Dim dt As DataTable
        dt = getdata(dsnCompType, dsnCompStr, mQuery)
        If dt.Rows.Count <= 0 Then
        Else
            sunitcode.Text = IIf(IsDBNull(dt.Rows(0)("sunitcode")), sunitcode.Text, dt.Rows(0)("sunitcode"))
        End If
        ' Even when the code did not change, a non-zero code is reloaded in browse mode, which
        ' drops any unsaved entry.
        If Val(sunitcode.Text) <> 0 Then
            CurRec = VariantType.Null
            AddMode = VariantType.Empty
            RefrForm()
            ActiForm()
        End If
    End Sub

    Private Sub cmdext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExt.Click
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub GridFind_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFind.CellContentClick

    End Sub

End Class
