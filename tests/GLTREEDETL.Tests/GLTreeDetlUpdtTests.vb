'What the account form does, run through the form as the start opens it, against the MariaDB of App.config.
'Branch 9 and the heads of account 91xx belong to the tests and are laid anew before each test.
Public Class GLTreeDetlUpdtTests
    Implements IDisposable

    ''' <summary>
    ''' Every form a test opens is kept here so that Dispose can close it.
    ''' </summary>
    Private ReadOnly forms As New List(Of Form)

    Public Sub New()
        ' xUnit makes a new instance for each test, so this runs before every test. The deletes
        ' come first so leftovers from an earlier run cannot collide. Head 9103 is inserted as
        ' cancelled so the lookup test can show it is filtered out.
        For Each query In {"delete from glaccts where brancode=9 or ctrlcode like '91%'",
                         "delete from glcontrols where ctrlcode like '91%'",
                         "insert into glcontrols(ctrlcode,ctrldesc,iscancel) values ('9101','TEST ASSETS',0),('9102','TEST EXPENSES',0),('9103','OLD HEAD',1)",
                         "insert into glaccts(brancode,acctcode,acctdesc,ctrlcode,address,telno,mobile,email,ntnno,strno,srbno,cnicno,contpers,townname,acctgroup,accttype,iscancel,islocked,inactive,entruser,entrdate) " &
                         "values (9,'91010001','TEST CASH','9101','1 Main St','021-1','0300-1','cash@test','N1','S1','R1','C1','ALI','KARACHI','ASSETS','CASH',0,0,0,'CLERK','20261201 10:00')"}
            Sql(query)
        Next
    End Sub

    Private Sub Sql(ByVal query As String)
        ' The connection string is read from App.config directly because the globals are still
        ' empty until StartForm has run. Because exec_sql returns "" on success, the assert shows
        ' the database's message whenever a statement fails.
        Assert.Equal("", exec_sql("MYSQL", Configuration.ConfigurationManager.AppSettings("dsnCompStr"), query))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In forms
            ' Disposing runs inside Answering, so a message box raised while a form closes gets
            ' closed and does not block the run.
            Answering(AddressOf frm.Dispose)
        Next
    End Sub

    'opens the form as Sub Main does, with the session's access string
    Private Function Open(ByVal acct As String, Optional ByVal access As String = "1111") As GLTreeDetlUpdt
        Dim frm As GLTreeDetlUpdt = StartForm({"9", acct})
        ' This is set after StartForm, which would otherwise reset sAccess from App.config, and
        ' before Show.
        sAccess = access
        forms.Add(frm)
        frm.Show()
        frm.Activate()
        ' Fails the test if the form has not become the active window within five seconds.
        Assert.True(Pump(Function() Form.ActiveForm Is frm))
        Return frm
    End Function

    Private Function Row(ByVal acct As String) As DataRow
        ' Compares acctcode in .NET over every branch-9 row. FirstOrDefault returns Nothing when
        ' no row matches, so indexing that result throws.
        Return getdata(dsnCompType, dsnCompStr, "select * from glaccts where brancode=9").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("acctcode") = acct)
    End Function

    Private Function Pump(ByVal done As Func(Of Boolean)) As Boolean
        ' Pumps messages every 20 ms so the form's events run on this thread. It returns the final
        ' check, so a timeout gives False rather than an exception.
        Dim until As Date = Now.AddSeconds(5)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    'raises a key as the control's KeyDown sees it: Mono's SendKeys sends F2 and Esc as other keys
    Private Sub Press(ByVal ctl As Control, ByVal key As Keys)
        ' Reflection calls the protected OnKeyDown directly, so the control's KeyDown handlers
        ' receive exactly this key without going through the message queue.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(key)})
    End Sub

    'runs act while a timer answers the window named dialog (Mono's message box by default) with answer,
    'once it is the active window; returns the message box's text
    Private Function Answering(ByVal act As Action, Optional ByVal answer As Action(Of Form) = Nothing, Optional ByVal dialog As String = "MessageBoxForm") As String
        Dim text As String = Nothing
        ' A WinForms Timer ticks on the UI thread only while messages are pumped, which here means
        ' inside the modal loop that act starts.
        Using tmr As New Timer With {.Interval = 200}
            AddHandler tmr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms
                                         ' Requiring the window to be visible and active keeps the
                                         ' timer from answering it before it is shown.
                                         If (f.GetType.Name = dialog OrElse f.Name = dialog) AndAlso f.Visible AndAlso Form.ActiveForm Is f Then
                                             Dim fld As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                             ' msgbox_text is a private field of Mono's message
                                             ' box form; any other window gives its caption
                                             ' instead.
                                             text = If(fld Is Nothing, f.Text, fld.GetValue(f))
                                             If answer Is Nothing Then f.Close() Else answer(f)
                                             Exit For
                                         End If
                                     Next
                                 End Sub
            tmr.Start()
            ' act runs synchronously. If it shows no matching window, text stays Nothing, and
            ' Using stops the timer afterwards.
            act()
        End Using
        Return text
    End Function

    <Fact>
    Public Sub OpensExistingAccountWithItsFields()
        Dim frm = Open("91010001")
        ' The caption is built from the session values of App.config, so this string follows that
        ' file.
        Assert.Equal("Chart of Accounts @ DEMO COMPANY (ADMIN) Rel.2026.12", frm.Text)
        Assert.Equal("9101", frm.ctrlcode.Text)
        Assert.Equal("TEST ASSETS", frm.ctrldesc.Text)
        Assert.Equal("TEST CASH", frm.acctdesc.Text)
        Assert.Equal("1 Main St|021-1|0300-1|cash@test|N1|S1|R1|C1|ALI|KARACHI",
                     String.Join("|", {frm.address.Text, frm.telno.Text, frm.mobile.Text, frm.email.Text, frm.ntnno.Text, frm.strno.Text, frm.srbno.Text, frm.cnicno.Text, frm.contpers.Text, frm.townname.Text}))
        Assert.Equal("ASSETS", frm.acctgroup.Text)
        Assert.Equal("CASH", frm.accttype.Text)
        Assert.Equal("CLERK", frm.entruser.Text)
        Assert.Equal("20261201 10:00", frm.entrdate.Text)
        ' A saved iscancel of 0 hides the flag. An existing account opens read-only, with Edit on
        ' and Save off.
        Assert.False(frm.isCancel.Visible)
        Assert.True(frm.cmdEdt.Enabled)
        Assert.False(frm.cmdSav.Enabled)
        Assert.True(frm.acctdesc.ReadOnly)
    End Sub

    <Fact>
    Public Sub AccessStringAndCancelledFlag()
        ' With the access string 1011 instead of 1111, Edit stays disabled.
        Assert.False(Open("91010001", "1011").cmdEdt.Enabled)
        Sql("update glaccts set iscancel=1,islocked=1 where brancode=9")
        ' The second Open reloads the row after the update, so both flags now show and Edit is
        ' disabled.
        Dim frm = Open("91010001")
        Assert.True(frm.isCancel.Visible)
        Assert.True(frm.islocked.Visible)
        Assert.False(frm.cmdEdt.Enabled)
    End Sub

    <Fact>
    Public Sub NewOpensInAddMode()
        Dim frm = Open("**NEW**")
        ' A new account starts with the first fixed value of each list and with the head editable.
        Assert.Equal("ASSETS", frm.acctgroup.Text)
        Assert.Equal("OTHERS", frm.accttype.Text)
        Assert.False(frm.ctrlcode.ReadOnly)
        Assert.False(frm.acctdesc.ReadOnly)
        Assert.True(frm.cmdSav.Enabled)
        Assert.False(frm.cmdEdt.Enabled)
    End Sub

    <Fact>
    Public Sub EditAndSave()
        Dim frm = Open("91010001")
        ' Edit leaves the head read-only while the other fields become editable.
        frm.cmdEdt.PerformClick()
        Assert.True(frm.ctrlcode.ReadOnly)
        frm.acctdesc.Text = "PETTY CASH"
        frm.address.Text = "2 New St"
        frm.accttype.Text = "BANK"
        frm.cmdSav.PerformClick()
        ' A successful save closes the form. updtuser must equal the session user.
        Assert.True(Pump(Function() frm.IsDisposed))
        Dim r = Row("91010001")
        Assert.Equal("PETTY CASH|2 New St|BANK|ADMIN", String.Join("|", r("acctdesc"), r("address"), r("accttype"), r("updtuser")))
        Assert.IsType(Of Date)(r("updtdate"))
    End Sub

    <Fact>
    Public Sub SaveRefusesEmptyOrDuplicateName()
        ' A second account in the same branch gives the duplicate-name check something to match.
        Sql("insert into glaccts(brancode,acctcode,acctdesc,ctrlcode) values (9,'91010002','TEST BANK','9101')")
        Dim frm = Open("91010001")
        frm.cmdEdt.PerformClick()
        frm.acctdesc.Text = " "
        Assert.Equal("Descripton Not properly entered!", Answering(AddressOf frm.cmdSav.PerformClick))
        frm.acctdesc.Text = "TEST BANK"
        Assert.Contains("already exist with another Code", Answering(AddressOf frm.cmdSav.PerformClick))
        ' Both refused saves leave the form open and the row unchanged.
        Assert.False(frm.IsDisposed)
        Assert.Equal("TEST CASH", Row("91010001")("acctdesc"))
    End Sub

    <Fact>
    Public Sub UndoAndCloseLeaveTheRow()
        ' Undo and Exit are each tried on a fresh form, and each must close it without saving.
        For Each button As Func(Of GLTreeDetlUpdt, ToolStripItem) In {Function(f As GLTreeDetlUpdt) f.cmdRev, Function(f As GLTreeDetlUpdt) f.cmdExt}
            Dim frm = Open("91010001")
            frm.cmdEdt.PerformClick()
            frm.acctdesc.Text = "CHANGED"
            button(frm).PerformClick()
            Assert.True(Pump(Function() frm.IsDisposed))
        Next
        Assert.Equal("TEST CASH", Row("91010001")("acctdesc"))
    End Sub

    <Fact>
    Public Sub AddGivesTheNextCodeUnderTheHead()
        ' A "**NEW**" code and an empty code both add. The new code is the head followed by the
        ' next four-digit serial: 9101 already holds 0001, so the first save gets 91010002 and the
        ' second 91010003.
        For Each acct In {"**NEW**", ""}
            Dim frm = Open(acct)
            frm.ctrlcode.Text = "9101"
            frm.acctdesc.Text = "TEST SAFE " & acct
            frm.telno.Text = "021-9"
            frm.cmdSav.PerformClick()
            Assert.True(Pump(Function() frm.IsDisposed))
        Next
        Dim r = Row("91010002")
        Assert.Equal("TEST SAFE **NEW**|9101|021-9|ASSETS|OTHERS|ADMIN", String.Join("|", r("acctdesc"), r("ctrlcode"), r("telno"), r("acctgroup"), r("accttype"), r("entruser")))
        ' entrdate is stored as text that starts with today's yyyyMMdd.
        Assert.StartsWith(Format(Now, "yyyyMMdd"), r("entrdate"))
        Assert.Equal("TEST SAFE ", Row("91010003")("acctdesc"))
        'a code given that only another branch holds is added to this branch
        Sql("insert into glaccts(brancode,acctcode,acctdesc,ctrlcode) values (8,'91010009','OTHER BRANCH','9101')")
        ' 91010009 exists only in branch 8, and the save keeps that given code rather than taking
        ' the next serial.
        Dim given = Open("91010009")
        given.ctrlcode.Text = "9101"
        given.acctdesc.Text = "TEST TILL"
        given.cmdSav.PerformClick()
        Assert.True(Pump(Function() given.IsDisposed))
        Assert.Equal("TEST TILL", Row("91010009")("acctdesc"))
    End Sub

    <Fact>
    Public Sub SaveWithoutHeadWarnsAndTheHeadGivenThenSetsTheCode()
        Dim frm = Open("**NEW**")
        frm.acctdesc.Text = "TEST RENT"
        Assert.Equal("Head of Account Not properly entered!", Answering(AddressOf frm.cmdSav.PerformClick))
        ' The count is still 1, so the warning stopped the insert.
        Assert.Equal(1, getdata(dsnCompType, dsnCompStr, "select * from glaccts where brancode=9").Rows.Count)
        frm.ctrlcode.Text = "9102"
        ' With the head given on the same form, the save succeeds, and as the first account under
        ' 9102 it gets the code 91020001.
        frm.cmdSav.PerformClick()
        Assert.Equal("TEST RENT", Row("91020001")("acctdesc"))
    End Sub

    <Fact>
    Public Sub LookupFillsTheHeadOrKeepsIt()
        Dim frm = Open("**NEW**")
        frm.ctrlcode.Text = "9101"
        ' The h_ctrlcode button opens the lookup. Esc, seen by the dialog's KeyDown through
        ' KeyPreview, closes it, so the value passed in comes back unchanged.
        Answering(AddressOf frm.h_ctrlcode.PerformClick, Sub(f) Press(f, Keys.Escape), "HelpShow")
        Assert.Equal("9101", frm.ctrlcode.Text)
        ' F2 on the head field opens the same lookup.
        Answering(Sub() Press(frm.ctrlcode, Keys.F2),
                  Sub(f)
                      Dim lst As ListView = f.Controls(0)
                      ' The cancelled head 9103 is not offered.
                      Assert.Null(lst.FindItemWithText("9103"))
                      lst.FindItemWithText("9102").Selected = True
                      lst.Focus()
                      ' Enter goes through the message queue to the dialog's KeyDown, which picks
                      ' 9102. The form then fills the head's description.
                      SendKeys.Send("{ENTER}")
                  End Sub, "HelpShow")
        Assert.Equal("9102", frm.ctrlcode.Text)
        Assert.Equal("TEST EXPENSES", frm.ctrldesc.Text)
    End Sub

    <Fact>
    Public Sub TypedHeadIsCheckedOnLeaving()
        Dim frm = Open("**NEW**")
        ' The focus moves trigger the head's check on leaving: 9102 fills the description, and the
        ' cancelled 9103 brings a message and clears it.
        frm.ctrlcode.Focus()
        frm.ctrlcode.Text = "9102"
        frm.acctdesc.Focus()
        Assert.Equal("TEST EXPENSES", frm.ctrldesc.Text)
        frm.ctrlcode.Focus()
        frm.ctrlcode.Text = "9103"
        Assert.Equal("Invalid Code, Please re-enter correct one!", Answering(Sub() frm.acctdesc.Focus()))
        Assert.Equal("", frm.ctrldesc.Text)
    End Sub

    <Fact>
    Public Sub InactiveStampsAndClears()
        Dim frm = Open("91010001")
        frm.cmdEdt.PerformClick()
        frm.Inactive.Checked = True
        ' Checking Inactive stamps the user and the date on the form at once, and the save stores
        ' this stamp unchanged.
        Dim stamp As String = frm.inactdate.Text
        Assert.Equal("ADMIN", frm.inactuser.Text)
        frm.cmdSav.PerformClick()
        Dim r = Row("91010001")
        Assert.Equal("1|ADMIN|" & stamp, String.Join("|", r("inactive"), r("inactuser"), r("inactdate")))
        frm = Open("91010001")
        Assert.True(frm.Inactive.Checked)
        Assert.Equal("ADMIN|" & stamp, frm.inactuser.Text & "|" & frm.inactdate.Text)
        ' Saving again while the box is still checked keeps the first stamp rather than making a
        ' new one.
        frm.cmdEdt.PerformClick()
        frm.cmdSav.PerformClick()
        r = Row("91010001")
        Assert.Equal("1|ADMIN|" & stamp, String.Join("|", r("inactive"), r("inactuser"), r("inactdate")))
        frm = Open("91010001")
        frm.cmdEdt.PerformClick()
        ' Unchecking sets inactive back to 0 and nulls inactuser and inactdate.
        frm.Inactive.Checked = False
        frm.cmdSav.PerformClick()
        r = Row("91010001")
        Assert.Equal(0, r("inactive"))
        Assert.True(IsDBNull(r("inactuser")) And IsDBNull(r("inactdate")))
    End Sub

    <Fact>
    Public Sub EnterMovesToTheNextField()
        'Enter goes through the form's ProcessCmdKey only in a message loop of its own, so the form runs modal here
        Dim frm As GLTreeDetlUpdt = StartForm({"9", "**NEW**"})
        forms.Add(frm)
        Dim sent As Boolean, moved As Boolean
        Using tmr As New Timer With {.Interval = 300}
            AddHandler tmr.Tick, Sub()
                                     ' Ticks do nothing until the modal form is active.
                                     If Form.ActiveForm IsNot frm Then Return
                                     If Not sent Then
                                         frm.acctdesc.Focus()
                                         ' The first tick sends Enter from the description; the
                                         ' next tick checks that focus reached acctgroup and
                                         ' closes the form, which ends ShowDialog.
                                         SendKeys.Send("{ENTER}")
                                         sent = True
                                     Else
                                         moved = frm.ActiveControl Is frm.acctgroup
                                         frm.Close()
                                     End If
                                 End Sub
            tmr.Start()
            frm.ShowDialog()
        End Using
        Assert.True(moved)
    End Sub

    <Fact>
    Public Sub ListsHoldTheDefaultsAndSavedValues()
        ' These values are outside both fixed lists.
        Sql("update glaccts set acctgroup='TEST GROUP',accttype='TEST TYPE' where brancode=9")
        Dim frm = Open("91010001")
        Assert.Equal("TEST GROUP", frm.acctgroup.Text)
        Assert.Equal("TEST TYPE", frm.accttype.Text)
        ' The lists keep the fixed defaults next to the saved values.
        Assert.True(frm.acctgroup.FindStringExact("ASSETS") >= 0 And frm.accttype.FindStringExact("OTHERS") >= 0)
    End Sub
End Class
