Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports GLSALESUNITS_IXDEFEN
Imports MySql.Data.MySqlClient
Imports Xunit

'Each test joins the form as the host does, against the database that .ci/run creates; the table
'GLSalesUnits is emptied before and after each test.
Public Class SalesUnitsTests
    Implements IDisposable

    ''' <summary>
    ''' Connection string of the test database that .ci/run creates; the Sql helper and the form
    ''' (through DBFunctions.dsnCompStr) both use it, so rows set up here are the rows the form
    ''' reads.
    ''' </summary>
    Const Db As String = "server=localhost;port=3306;database=salesunits;user id=salesunits;password=salesunits;SslMode=Disabled"
    Private unitsForm As GLSalesUnits

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each test and sets the same
    ''' module values Host.Main sets from app settings; sAccess "1111" leaves New and Edit open to
    ''' the tests that need them.
    ''' </summary>
    Public Sub New()
        DBFunctions.dsnCompType = "MySQL"
        DBFunctions.dsnCompStr = Db
        sUserId = "tester"
        sCompName = "Test Co"
        sMenudesc = "Sales Units"
        sFormpara = ""
        sAccess = "1111"
        sComponentPath = Path.GetDirectoryName(GetType(GLSalesUnits).Assembly.Location)
        ' Starting from an empty table makes the codes predictable, e.g. the first saved unit must
        ' get code 1.
        Sql("delete from GLSalesUnits")
    End Sub

    ''' <summary>
    ''' Runs after each test; the form is disposed only if the test opened one, and the table is
    ''' emptied again so no test leaves rows behind.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If unitsForm IsNot Nothing Then unitsForm.Dispose()
        Sql("delete from GLSalesUnits")
    End Sub

    Private Function Sql(query As String, ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        Using conn As New MySqlConnection(Db)
            Using cmd As New MySqlCommand(query, conn)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Every field except code, name and the two marks gets a fixed text, which
    ''' DoubleClick_ShowsUnitAndItsMarks checks field by field.
    ''' </summary>
    Private Sub AddUnit(code As Integer, name As String, Optional iscancel As Integer = 0, Optional islocked As Integer = 0)
        Sql("insert into GLSalesUnits(sunitcode,sunitdesc,sunitprefix,address,telno,emailid,ntnno,gstno,srbno,iscancel,islocked) " &
            "values(@p0,@p1,'PX','Addr','Tel','a@b.example','NTN','GST','SRB',@p2,@p3)", code, name, iscancel, islocked)
    End Sub

    Private Function Units() As DataTable
        Return Sql("select * from GLSalesUnits order by sunitcode")
    End Function

    ''' <summary>
    ''' DoEvents lets the messages queued by Show run before the test reads the form's controls.
    ''' </summary>
    Private Sub Open()
        unitsForm = New GLSalesUnits()
        unitsForm.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Codes are read in the grid's display order, so the assertions also check how the list is
    ''' sorted.
    ''' </summary>
    Private Function GridCodes() As Integer()
        Return unitsForm.GridFind.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("UnitId").Value)).ToArray()
    End Function

    ''' <summary>
    ''' OnCellDoubleClick is protected, so reflection is the way to raise CellDoubleClick as a user
    ''' would; column 0 of the given row is used.
    ''' </summary>
    Private Sub DoubleClickRow(row As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(unitsForm.GridFind, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    'Clicks Save, closes each message box that it opens and returns their captions.
    Private Function Save() As List(Of String)
        ' A message box blocks PerformClick until it closes; this WinForms timer ticks on the
        ' modal box's message loop, so its handler can read and close each box, counting any open
        ' form other than unitsForm. With no box the click returns first and the list stays empty.
        Dim captions As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot unitsForm).ToList()
                                       captions.Add(box.Text)
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            unitsForm.cmdSav.PerformClick()
        End Using
        Return captions
    End Function

    <Fact>
    Public Sub Open_ShowsTitleAccessListAndBlankReadOnlyPanel()
        AddUnit(2, "Beta")
        AddUnit(1, "Alpha")
        Open()
        Assert.Equal("Sales Units @ Test Co (tester) Ver. 1.0.0.0", unitsForm.Text)
        Assert.True(unitsForm.cmdNew.Enabled)
        Assert.False(unitsForm.cmdEdt.Enabled)
        Assert.Equal({1, 2}, GridCodes())
        Assert.Equal("Alpha", unitsForm.GridFind.Rows(0).Cells("UnitName").Value)
        Assert.Equal("", unitsForm.sunitdesc.Text)
        Assert.True(unitsForm.sunitdesc.ReadOnly AndAlso unitsForm.sunitprefix.ReadOnly AndAlso unitsForm.address.ReadOnly)
    End Sub

    <Fact>
    Public Sub Find_NarrowsListToNamesContainingText()
        AddUnit(1, "North Depot")
        AddUnit(2, "South Depot")
        AddUnit(3, "North Shop")
        Open()
        ' The list narrows on typing alone, without Find_Now; clearing the text and clicking
        ' Find_Now brings all three back.
        unitsForm.FindStr.Text = "North"
        Assert.Equal({1, 3}, GridCodes())
        unitsForm.FindStr.Text = ""
        unitsForm.Find_Now.PerformClick()
        Assert.Equal({1, 2, 3}, GridCodes())
    End Sub

    <Fact>
    Public Sub DoubleClick_ShowsUnitAndItsMarks()
        AddUnit(1, "Plain")
        AddUnit(2, "Marked", iscancel:=1, islocked:=1)
        Open()
        DoubleClickRow(0)
        Assert.Equal({"1", "Plain", "PX", "Addr", "Tel", "a@b.example", "NTN", "GST", "SRB"},
                     {unitsForm.sunitcode.Text, unitsForm.sunitdesc.Text, unitsForm.sunitprefix.Text, unitsForm.address.Text, unitsForm.telno.Text,
                      unitsForm.emailid.Text, unitsForm.ntnno.Text, unitsForm.gstno.Text, unitsForm.srbno.Text})
        ' "Plain" has iscancel and islocked 0, so both marks must be hidden; "Marked" has both set
        ' to 1.
        Assert.False(unitsForm.isCancel.Visible Or unitsForm.islocked.Visible)
        DoubleClickRow(1)
        Assert.Equal("Marked", unitsForm.sunitdesc.Text)
        Assert.True(unitsForm.isCancel.Visible And unitsForm.islocked.Visible)
    End Sub

    <Fact>
    Public Sub PreviousAndNext_StepByCodeAndStayAtEnds()
        AddUnit(5, "Five")
        AddUnit(9, "Nine")
        AddUnit(7, "Seven")
        Open()
        Dim seen As New List(Of String)
        ' From the blank form four Next clicks give 5, 7, 9 and then 9 again, and three Prev
        ' clicks give 7, 5, 5; codes 5, 7, 9 are not consecutive, so stepping follows the order of
        ' the codes rather than adding one.
        For Each button In {unitsForm.cmdNext, unitsForm.cmdNext, unitsForm.cmdNext, unitsForm.cmdNext, unitsForm.cmdPrev, unitsForm.cmdPrev, unitsForm.cmdPrev}
            button.PerformClick()
            seen.Add(unitsForm.sunitcode.Text & " " & unitsForm.sunitdesc.Text)
        Next
        Assert.Equal({"5 Five", "7 Seven", "9 Nine", "9 Nine", "7 Seven", "5 Five", "5 Five"}, seen)
    End Sub

    <Fact>
    Public Sub NewThenSave_InsertsCodeOneWithFieldsAndEntryUser()
        Open()
        unitsForm.cmdNew.PerformClick()
        ' The code shows "**NEW**" until the save assigns a real one.
        Assert.Equal("**NEW**", unitsForm.sunitcode.Text)
        Assert.False(unitsForm.sunitdesc.ReadOnly Or unitsForm.sunitprefix.ReadOnly Or unitsForm.srbno.ReadOnly)
        unitsForm.sunitdesc.Text = "Head Office"
        unitsForm.sunitprefix.Text = "HO"
        unitsForm.gstno.Text = "G-1"
        ' An empty caption list means Save showed no message box.
        Assert.Empty(Save())
        Dim row = Units().Rows.Cast(Of DataRow).Single()
        Assert.Equal({"1", "Head Office", "HO", "G-1", "tester"},
                     {CStr(row("sunitcode")), row("sunitdesc"), row("sunitprefix"), row("gstno"), row("entruser")})
        Assert.NotEmpty(CStr(row("entrdate")))
        Assert.Equal({1}, GridCodes())
        Assert.Equal("Head Office", unitsForm.sunitdesc.Text)
        Assert.True(unitsForm.sunitdesc.ReadOnly)
    End Sub

    <Fact>
    Public Sub Save_GivesHighestCodePlusOne()
        ' With codes 3 and 7 the new unit must get 8, the highest plus one; a count plus one (3)
        ' would collide with an existing code.
        AddUnit(3, "Three")
        AddUnit(7, "Seven")
        Open()
        unitsForm.cmdNew.PerformClick()
        unitsForm.sunitdesc.Text = "Eight"
        unitsForm.sunitprefix.Text = "EI"
        Save()
        Assert.Equal("Eight", Sql("select sunitdesc from GLSalesUnits where sunitcode=@p0", 8).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Save_WithoutNameOrPrefix_WarnsAndWritesNothing()
        Open()
        unitsForm.cmdNew.PerformClick()
        unitsForm.sunitprefix.Text = "NP"
        ' A missing name gives one box captioned WARNING; then a prefix of a single space warns
        ' too, so blank text counts as empty, and nothing is written while Save stays enabled for
        ' a retry.
        Assert.Equal({"WARNING"}, Save())
        unitsForm.sunitdesc.Text = "No Prefix"
        unitsForm.sunitprefix.Text = " "
        Assert.Equal({"WARNING"}, Save())
        Assert.Equal(0, Units().Rows.Count)
        Assert.True(unitsForm.cmdSav.Enabled)
    End Sub

    <Fact>
    Public Sub EditThenSave_UpdatesShownUnitWithUpdateUser()
        AddUnit(1, "Old Name")
        Open()
        DoubleClickRow(0)
        Assert.True(unitsForm.cmdEdt.Enabled)
        unitsForm.cmdEdt.PerformClick()
        Assert.False(unitsForm.sunitdesc.ReadOnly)
        unitsForm.sunitdesc.Text = "New Name"
        ' The trailing backslash must be stored as typed, and the find text is set before saving
        ' so the update must still reach the shown unit while the list is filtered.
        unitsForm.address.Text = "Block C\"
        unitsForm.FindStr.Text = "Name"
        Assert.Empty(Save())
        Dim row = Units().Rows.Cast(Of DataRow).Single()
        Assert.Equal({"1", "New Name", "Block C\", "PX", "tester"},
                     {CStr(row("sunitcode")), row("sunitdesc"), row("address"), row("sunitprefix"), row("updtuser")})
        Assert.NotEmpty(CStr(row("updtdate")))
    End Sub

    <Fact>
    Public Sub Save_AfterTheServerRefusedOne_UpdatesOnTheNextSave()
        AddUnit(1, "Old Name")
        Open()
        DoubleClickRow(0)
        unitsForm.cmdEdt.PerformClick()
        unitsForm.sunitdesc.Text = "New Name"
        ' The trigger makes the server refuse every update, so the first save must show one box
        ' and leave Save enabled; Finally drops it even when an assertion fails, and the next save
        ' must then succeed.
        Sql("create trigger RefuseUpdate before update on GLSalesUnits for each row signal sqlstate '45000' set message_text='Refused'")
        Try
            Assert.Single(Save())
            Assert.True(unitsForm.cmdSav.Enabled)
        Finally
            Sql("drop trigger RefuseUpdate")
        End Try
        Assert.Empty(Save())
        Assert.Equal("New Name", Units().Rows(0)("sunitdesc"))
    End Sub

    <Fact>
    Public Sub Edit_StaysDisabledForCancelledLockedOrWithoutEditFlag()
        AddUnit(1, "Open")
        AddUnit(2, "Cancelled", iscancel:=1)
        AddUnit(3, "Locked", islocked:=1)
        ' The access text is changed before Open and the form is reopened after each change, since
        ' the expectations differ per opening: with "1011" New stays enabled but Edit does not,
        ' with "0111" New is disabled.
        sAccess = "1011"
        Open()
        Assert.True(unitsForm.cmdNew.Enabled)
        DoubleClickRow(0)
        Assert.False(unitsForm.cmdEdt.Enabled)
        unitsForm.Dispose()
        sAccess = "0111"
        Open()
        Assert.False(unitsForm.cmdNew.Enabled)
        Dim edit As New List(Of Boolean)
        For row = 0 To 2
            DoubleClickRow(row)
            edit.Add(unitsForm.cmdEdt.Enabled)
        Next
        ' Only the unit that is neither cancelled nor locked may be edited.
        Assert.Equal({True, False, False}, edit)
    End Sub

    <Fact>
    Public Sub Undo_DiscardsEntryAndReturnsToBlankReadOnlyForm()
        AddUnit(1, "Kept")
        Open()
        unitsForm.cmdNew.PerformClick()
        unitsForm.sunitdesc.Text = "Discarded"
        unitsForm.sunitprefix.Text = "DI"
        ' This row is added behind the form's back; seeing code 2 in the grid after Undo shows the
        ' list is reloaded from the database.
        AddUnit(2, "Added Meanwhile")
        unitsForm.cmdRev.PerformClick()
        Assert.Equal({"Kept", "Added Meanwhile"}, Units().Rows.Cast(Of DataRow).Select(Function(r) CStr(r("sunitdesc"))))
        Assert.Equal({1, 2}, GridCodes())
        Assert.Equal({"0", ""}, {unitsForm.sunitcode.Text, unitsForm.sunitdesc.Text})
        Assert.True(unitsForm.sunitdesc.ReadOnly And Not unitsForm.cmdSav.Enabled)
    End Sub

    <Fact>
    Public Sub CloseButtonAndExitMenu_CloseTheForm()
        Open()
        ' Both ways must dispose the form, which Close does for a form opened with Show.
        unitsForm.cmdExt.PerformClick()
        Assert.True(unitsForm.IsDisposed)
        Open()
        unitsForm.ExitToolStripMenuItem.PerformClick()
        Assert.True(unitsForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Enter_MovesToNextField()
        'Keys reach the form through a running message loop, sent to the window that the window manager made active.
        unitsForm = New GLSalesUnits()
        ' ticks caps the wait at about 50 ticks of 100 ms so the test cannot hang; sent marks that
        ' the key went out.
        Dim focused As String = "", sent As Boolean = False, ticks As Integer = 0
        Using steps As New Timer With {.Interval = 100}
            AddHandler steps.Tick, Sub()
                                       ticks += 1
                                       If sent Then
                                           ' The Enter key is handled by the next tick, so the
                                           ' active control read here is where focus ended up.
                                           focused = unitsForm.ActiveControl.Name
                                           unitsForm.Close()
                                       ElseIf Form.ActiveForm Is unitsForm Then
                                           ' SendKeys goes to the active window, so the key is
                                           ' sent only once the form has become active.
                                           unitsForm.cmdNew.PerformClick()
                                           SendKeys.Send("{ENTER}")
                                           sent = True
                                       ElseIf ticks > 50 Then
                                           unitsForm.Close()
                                       End If
                                   End Sub
            steps.Start()
            ' ShowDialog runs the message loop that both the timer and the sent key need; it
            ' returns when a tick closes the form.
            unitsForm.ShowDialog()
        End Using
        Assert.Equal("address", focused)
    End Sub

    <Fact>
    Public Sub ExecSql_ReturnsEmptyOnSuccessAndServerMessageOnError()
        ' A no-op update succeeds even on an empty table, so exec_sql returns ""; the failing one
        ' returns the server's message, which names the table.
        Assert.Equal("", DBFunctions.exec_sql(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, "update GLSalesUnits set islocked=islocked"))
        Assert.Contains("NoSuchTable", DBFunctions.exec_sql(DBFunctions.dsnCompType, DBFunctions.dsnCompStr, "update NoSuchTable set x=x"))
    End Sub

    <Fact>
    Public Sub CheckTranexist_AnswersWhetherARowMeetsTheCondition()
        AddUnit(4, "Four")
        ' The condition is pasted into the query text, so only a literal code is checked: 4
        ' exists, 5 does not.
        Assert.True(check_tranexist(dsnCompType, dsnCompStr, "GLSalesUnits", "sunitcode=4 "))
        Assert.False(check_tranexist(dsnCompType, dsnCompStr, "GLSalesUnits", "sunitcode=5 "))
    End Sub
End Class
