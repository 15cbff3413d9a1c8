Imports MySql.Data.MySqlClient
''' <summary>
''' Form for entering or editing one GL account, identified by the brancode and acctcode fields. It
''' runs in two modes held in AddMode: viewing (Empty) and editing (Null). It also tracks in CurRec
''' whether a glaccts row already exists for that code.
''' </summary>
Public Class GLTreeDetlUpdt
    Dim ActiInit As VariantType
    ''' <summary>
    ''' Record-exists flag for the current brancode/acctcode pair. VariantType.Empty (0) means no
    ''' row and Null (1) means a row exists, so the checks CurRec &lt;= 0 and CurRec &gt; 0 act as
    ''' false and true.
    ''' </summary>
    Dim CurRec As VariantType

    ''' <summary>
    ''' Edit-mode flag. VariantType.Empty (0) is view mode and Null (1) is edit mode. ActiForm,
    ''' ButtRefr and the event handlers test AddMode &gt;= 1 to mean editing.
    ''' </summary>
    Dim AddMode As VariantType
    ''' <summary>
    ''' Shared scratch SQL text, rebuilt in full before each getdata, exec_sql or check_tranexist
    ''' call, so no query text carries over between methods.
    ''' </summary>
    Dim mQuery As String

    Dim MaxCode As VariantType
    Dim CurrCode As VariantType

    Dim dtFindHelpData As DataTable
    Dim mFindQuery As String
    Dim mFindCond As String
    ''' <summary>
    ''' Permission flags read from sAccess on load; of the four, only AlowEdt is consulted here (in
    ''' ButtRefr).
    ''' </summary>
    Dim AlowAdd As Boolean
    Dim AlowEdt As Boolean
    Dim AlowDel As Boolean
    Dim AlowPrnt As Boolean
    Dim mMenulevel As Integer
    Dim oldCode As String
    Dim swdesign As Integer

    ''' <summary>
    ''' Makes Enter act like Tab in text boxes, combo boxes and date pickers, moving focus to the
    ''' next control. Returning True stops Enter from reaching the control or the form's default
    ''' button. The check matches the exact upper-cased type name, so a control whose type has a
    ''' different name, such as a derived class, gets default Enter handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' For keyboard messages WParam carries the virtual-key code, which is 13 for Enter and
        ' equals Keys.Enter.
        Dim keyValue As Integer = msg.WParam.ToInt32()
        Select Case keyValue
            Case Keys.Enter
                Dim getcontrol = ActiveControl.GetType.Name.ToUpper
                Select Case True
                    Case getcontrol = "TextBox".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case getcontrol = "ComboBox".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case getcontrol = "DateTimePicker".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case Else
                        Return MyBase.ProcessCmdKey(msg, keyData)
                End Select
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function
    ''' <summary>
    ''' Load sets the caption from global session values and reads permissions from sAccess.
    ''' Characters 1 to 4 mean add, edit, delete and print, and only a "1" grants a right. A shorter
    ''' sAccess makes Mid return "", which denies the right.
    ''' </summary>
    Private Sub GLAccts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = sMenudesc & " @ " & sCompName & " (" & sUserId & ") Rel." & sRelDTTM

        AlowAdd = Mid(sAccess, 1, 1) = "1"
        AlowEdt = Mid(sAccess, 2, 1) = "1"
        AlowDel = Mid(sAccess, 3, 1) = "1"
        AlowPrnt = Mid(sAccess, 4, 1) = "1"
        ActiInit = VariantType.Empty
        CurRec = VariantType.Empty
        AddMode = VariantType.Empty

        ' The combo boxes are bound before InitReco so that RefrForm's default texts ASSETS and
        ' OTHERS are applied to populated lists.
        Call bindAcctGroup()
        Call bindAcctType()
        ' First pass in view mode: InitReco looks up the code, sets CurRec and shows the stored
        ' record, if any.
        Call InitReco()

        ' Looks up the code again. If no row exists, the form switches to edit mode with CurRec
        ' Empty, so the second InitReco clears the fields and unlocks them for a new account. If a
        ' row exists, the form stays in view mode.
        mQuery = "Select acctcode,acctdesc From glaccts where brancode=" & Val(brancode.Text) & " and acctcode='" & Replace(acctcode.Text, "'", "''") & "' "

        Dim dv As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)


        If dv.Rows.Count <= 0 Then
            AddMode = VariantType.Null
            CurRec = VariantType.Empty
        End If

        Call InitReco()

    End Sub
    ''' <summary>
    ''' Binds the account-group combo to GetAcctGroup's rows, using the acctgroup column for both
    ''' text and value. The list is left with no selection and empty text until RefrForm sets it.
    ''' </summary>
    Private Sub bindAcctGroup()
        Dim dvCOA_acctgrp As DataTable = GetAcctGroup()

        acctgroup.DisplayMember = "acctgroup"
        acctgroup.ValueMember = "acctgroup"
        acctgroup.DataSource = dvCOA_acctgrp.DefaultView
        acctgroup.SelectedIndex = -1
        acctgroup.Text = ""

    End Sub

    Private Sub bindAcctType()
        Dim dvCOA_accttype As DataTable = GetAcctType()

        accttype.DisplayMember = "accttype"
        accttype.ValueMember = "accttype"
        accttype.DataSource = dvCOA_accttype.DefaultView
        accttype.SelectedIndex = -1
        accttype.Text = ""
    End Sub
    ''' <summary>
    ''' Only in view mode, re-checks whether the current code exists and sets CurRec to Null when at
    ''' least one row is found. In edit mode it keeps CurRec as is, then always repaints through
    ''' RefrForm and ActiForm.
    ''' </summary>
    Private Sub InitReco()
        If AddMode = VariantType.Empty Then
            CurRec = VariantType.Empty
            AddMode = VariantType.Empty
            mQuery = "Select acctcode,acctdesc From glaccts where brancode=" & Val(brancode.Text) & " and acctcode='" & Replace(acctcode.Text, "'", "''") & "' "
            Dim dv As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
            If dv.Rows.Count >= 1 Then
                CurRec = VariantType.Null
            End If

        End If
        Call RefrForm()
        Call ActiForm()
    End Sub
    ''' <summary>
    ''' Repaints fields from the database in view mode, or when starting a new account (edit mode
    ''' with no stored row). When editing an existing row (AddMode Null, CurRec Null), the whole
    ''' body is skipped, so the user's unsaved input is not overwritten.
    ''' </summary>
    Private Sub RefrForm()
        If AddMode = VariantType.Empty Or (AddMode = VariantType.Null And CurRec = VariantType.Empty) Then
            isCancel.Visible = False
            islocked.Visible = False
            Inactive.Checked = False
            inactuser.Text = ""
            inactdate.Text = ""
            entruser.Text = ""
            entrdate.Text = ""
            updtuser.Text = ""
            updtdate.Text = ""
            cancuser.Text = ""
            cancdate.Text = ""
            ctrlcode.Text = ""
            ctrldesc.Text = ""
            acctdesc.Text = ""
            address.Text = ""
            telno.Text = ""
            mobile.Text = ""
            email.Text = ""
            ntnno.Text = ""
            ' Defaults for a blank or new account. If a stored row is found, they are replaced by
            ' its values below.
            acctgroup.Text = "ASSETS"
            accttype.Text = "OTHERS"
            swdesign = 0


            ctrlcode.Text = ""
            ntnno.Text = ""
            srbno.Text = ""
            strno.Text = ""
            cnicno.Text = ""
            contpers.Text = ""
            townname.Text = ""
            ' With no stored row, the defaults stay. Both inner branches are empty, so a new
            ' account and an empty view look the same.
            If CurRec <= 0 Then
                If AddMode = VariantType.Null Then

                Else

                End If
            Else
                mQuery = "select * from glaccts where brancode=" & Val(brancode.Text) & " and acctcode='" & Replace(acctcode.Text, "'", "''") & "' "
                Dim dv As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
                If dv.Rows.Count >= 1 Then

                    ' Each flag column is treated as off when NULL or <= 0 and as on for any
                    ' positive value. isCancel and islocked are shown as visible labels, which
                    ' ButtRefr later reads to decide whether editing is allowed.
                    If IsDBNull(dv.Rows(0)("inactive")) Then
                        Inactive.Checked = False
                    Else
                        If dv.Rows(0)("inactive") <= 0 Then
                            Inactive.Checked = False
                        Else
                            Inactive.Checked = True
                        End If
                    End If
                    If IsDBNull(dv.Rows(0)("isCancel")) Then
                        isCancel.Visible = False
                    Else
                        If dv.Rows(0)("isCancel") <= 0 Then
                            isCancel.Visible = False
                        Else
                            isCancel.Visible = True
                        End If
                    End If
                    If IsDBNull(dv.Rows(0)("islocked")) Then
                        islocked.Visible = False
                    Else
                        If dv.Rows(0)("islocked") <= 0 Then
                            islocked.Visible = False
                        Else
                            islocked.Visible = True
                        End If
                    End If
                    ' IIf evaluates both branches, which is harmless here because the row exists.
                    ' A NULL column becomes "".
                    entruser.Text = IIf(IsDBNull(dv.Rows(0)("entruser")), "", dv.Rows(0)("entruser"))
                    entrdate.Text = IIf(IsDBNull(dv.Rows(0)("entrdate")), "", dv.Rows(0)("entrdate"))
                    updtuser.Text = IIf(IsDBNull(dv.Rows(0)("updtuser")), "", dv.Rows(0)("updtuser"))
                    updtdate.Text = IIf(IsDBNull(dv.Rows(0)("updtdate")), "", dv.Rows(0)("updtdate"))
                    cancuser.Text = IIf(IsDBNull(dv.Rows(0)("cancuser")), "", dv.Rows(0)("cancuser"))
                    cancdate.Text = IIf(IsDBNull(dv.Rows(0)("cancdate")), "", dv.Rows(0)("cancdate"))
                    inactuser.Text = IIf(IsDBNull(dv.Rows(0)("inactuser")), "", dv.Rows(0)("inactuser"))
                    inactdate.Text = IIf(IsDBNull(dv.Rows(0)("inactdate")), "", dv.Rows(0)("inactdate"))

                    acctdesc.Text = IIf(IsDBNull(dv.Rows(0)("acctdesc")), "", dv.Rows(0)("acctdesc"))
                    ' Remembers the code as it stood when the record was loaded.
                    oldCode = acctcode.Text

                    address.Text = IIf(IsDBNull(dv.Rows(0)("address")), "", dv.Rows(0)("address"))
                    telno.Text = IIf(IsDBNull(dv.Rows(0)("telno")), "", dv.Rows(0)("telno"))
                    mobile.Text = IIf(IsDBNull(dv.Rows(0)("mobile")), "", dv.Rows(0)("mobile"))
                    email.Text = IIf(IsDBNull(dv.Rows(0)("email")), "", dv.Rows(0)("email"))
                    ntnno.Text = IIf(IsDBNull(dv.Rows(0)("ntnno")), "", dv.Rows(0)("ntnno"))
                    acctgroup.Text = IIf(IsDBNull(dv.Rows(0)("acctgroup")), "", dv.Rows(0)("acctgroup"))
                    accttype.Text = IIf(IsDBNull(dv.Rows(0)("accttype")), "", dv.Rows(0)("accttype"))

                    ' For these columns a NULL leaves the value cleared above rather than
                    ' assigning DBNull to the text box.
                    If IsDBNull(dv.Rows(0)("ctrlcode")) Then
                    Else
                        ctrlcode.Text = dv.Rows(0)("ctrlcode")
                    End If
                    contpers.Text = IIf(IsDBNull(dv.Rows(0)("contpers")), "", dv.Rows(0)("contpers"))
                    If IsDBNull(dv.Rows(0)("ntnno")) Then
                    Else
                        ntnno.Text = dv.Rows(0)("ntnno")
                    End If
                    If IsDBNull(dv.Rows(0)("strno")) Then
                    Else
                        strno.Text = dv.Rows(0)("strno")
                    End If
                    If IsDBNull(dv.Rows(0)("srbno")) Then
                    Else
                        srbno.Text = dv.Rows(0)("srbno")
                    End If
                    If IsDBNull(dv.Rows(0)("cnicno")) Then
                    Else
                        cnicno.Text = dv.Rows(0)("cnicno")
                    End If
                    If IsDBNull(dv.Rows(0)("townname")) Then
                    Else
                        townname.Text = dv.Rows(0)("townname")
                    End If
                Else 'record does not exist in active tables

                End If
            End If


            ' Fills the control-head description from glcontrols for whatever ctrlcode now holds.
            ' An empty code is still queried, and ctrldesc stays blank if nothing matches. Unlike
            ' the lookups below, this query does not filter out cancelled controls.
            mQuery = "select * from glcontrols where ctrlcode='" & Replace(ctrlcode.Text, "'", "''") & "' "
            Dim dvx As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
            If dvx.Rows.Count >= 1 Then
                If IsDBNull(dvx.Rows(0)("ctrldesc")) Then
                Else
                    ctrldesc.Text = dvx.Rows(0)("ctrldesc")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets which controls are editable. Account fields open only in edit mode. The account code is
    ''' never typed in, because it is either loaded or generated on save. The control head
    ''' (ctrlcode) can be changed only while editing an account with no stored row, so an existing
    ''' account's head stays fixed. ButtRefr runs first, and it relies on RefrForm having already
    ''' set the isCancel and islocked labels.
    ''' </summary>
    Private Sub ActiForm()

        Call ButtRefr()
        acctcode.ReadOnly = True
        If AddMode >= 1 And CurRec <= 0 Then
            ctrlcode.ReadOnly = False
            h_ctrlcode.Enabled = True
            ctrlcode.BackColor = Color.White
        Else
            ctrlcode.ReadOnly = True
            h_ctrlcode.Enabled = False
            ctrlcode.BackColor = Color.WhiteSmoke
        End If
        ctrldesc.ReadOnly = True
        acctdesc.ReadOnly = AddMode < 1
        address.ReadOnly = AddMode < 1
        telno.ReadOnly = AddMode < 1
        mobile.ReadOnly = AddMode < 1
        email.ReadOnly = AddMode < 1
        ntnno.ReadOnly = AddMode < 1
        acctgroup.Enabled = AddMode >= 1
        accttype.Enabled = AddMode >= 1
        Inactive.Enabled = AddMode >= 1

        ntnno.ReadOnly = AddMode < 1
        strno.ReadOnly = AddMode < 1
        srbno.ReadOnly = AddMode < 1
        cnicno.ReadOnly = AddMode < 1
        contpers.ReadOnly = AddMode < 1
        townname.ReadOnly = AddMode < 1
        ' On entering edit mode, focus goes to the first editable field. Since acctcode was just
        ' made read-only, this is always acctdesc.
        If AddMode = VariantType.Null Then
            If acctcode.ReadOnly = False Then
                acctcode.Focus()
            Else
                acctdesc.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edit is allowed only in view mode, and only when the user has edit rights and the record
    ''' exists and is neither cancelled nor locked (judged by the label visibility RefrForm set).
    ''' Save and Revert are enabled only in edit mode.
    ''' </summary>
    Private Sub ButtRefr()
        cmdEdt.Enabled = False
        cmdSav.Enabled = False
        cmdRev.Enabled = False

        If AddMode = VariantType.Empty Then
            cmdEdt.Enabled = AlowEdt And CurRec > 0 And isCancel.Visible = False And islocked.Visible = False
            cmdSav.Enabled = False
            cmdRev.Enabled = False
        Else
            cmdSav.Enabled = True
            cmdRev.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Switches to edit mode without reloading. Fields keep their displayed values and are unlocked
    ''' by ActiForm.
    ''' </summary>
    Private Sub cmdEdt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdt.Click
        If AddMode = VariantType.Empty Then
            AddMode = VariantType.Null
        End If
        Call ActiForm()
    End Sub
    ''' <summary>
    ''' Save: generates a code if needed, validates, inserts a skeleton row when the code is new,
    ''' then writes all fields with a single UPDATE. New and existing accounts therefore share the
    ''' same update path.
    ''' </summary>
    Private Sub cmdsav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSav.Click
        ' A code is generated only when acctcode is blank or "**NEW**" and a control head is
        ' given. The highest existing acctcode under that head is taken, or head & "0000" if there
        ' is none; 1 is added and the result is padded back to the same length. For example, head
        ' "01" with no accounts gives "010000", then 10001, formatted as "010001". An existing
        ' maximum of "010007" gives "010008".
        If (Trim(acctcode.Text) = "**NEW**" Or Len(Trim(acctcode.Text)) <= 0) And Len(Trim(ctrlcode.Text)) > 0 Then
            Dim newCode As String = Trim(ctrlcode.Text) & "0000"

            mQuery = "select max(acctcode) as acctcode from glaccts where ctrlcode='" & Replace(Trim(ctrlcode.Text), "'", "''") & "' "
            Dim du As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
            If du.Rows.Count <= 0 Then
            Else
                If IsDBNull(du.Rows(0)("acctcode")) Then
                Else
                    newCode = Trim(du.Rows(0)("acctcode"))
                End If
            End If
            newCode = Format(Val(newCode) + 1, StrDup(Len(newCode), "0"))
            acctcode.Text = newCode
        End If
        ' sIsErrors is a shared counter. Each check runs only while no earlier check has failed,
        ' so the user sees at most one warning per save.
        sIsErrors = 0
        If sIsErrors <= 0 And Len(Trim(ctrlcode.Text)) <= 0 Then
            MsgBox("Head of Account Not properly entered!", , "WARNING")
            sIsErrors = sIsErrors + 1
        End If
        ' Val(...) = 0 also rejects codes such as "0000" or codes that do not start with a digit.
        If sIsErrors <= 0 And (Len(Trim(acctcode.Text)) <= 0 Or Val(acctcode.Text) = 0) Then
            MsgBox("Code Not properly entered!", , "WARNING")
            sIsErrors = sIsErrors + 1
        End If
        If sIsErrors <= 0 And Len(Trim(acctdesc.Text)) <= 0 Then
            MsgBox("Descripton Not properly entered!", , "WARNING")
            sIsErrors = sIsErrors + 1
        End If
        If sIsErrors <= 0 And Len(Trim(acctgroup.Text)) <= 0 Then
            MsgBox("Invalid A/c Group entered!", , "WARNING")
            sIsErrors = sIsErrors + 1
        End If
        If sIsErrors <= 0 And Len(Trim(accttype.Text)) <= 0 Then
            MsgBox("Invalid A/c Type entered!", , "WARNING")
            sIsErrors = sIsErrors + 1
        End If

        If sIsErrors > 0 Then
            acctdesc.Focus()
            Exit Sub
        End If
        If sIsErrors <= 0 Then
            If Trim(acctcode.Text) = "**NEW**" Or Len(Trim(acctcode.Text)) <= 0 Then
                Dim newCode As String = Trim(ctrlcode.Text) & "0000"

                mQuery = "select max(acctcode) as acctcode from glaccts where ctrlcode='" & Replace(Trim(ctrlcode.Text), "'", "''") & "' "
                Dim du As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
                If du.Rows.Count <= 0 Then
                Else
                    If IsDBNull(du.Rows(0)("acctcode")) Then
                    Else
                        newCode = Trim(du.Rows(0)("acctcode"))
                    End If
                End If
                newCode = Format(Val(newCode) + 1, StrDup(Len(newCode), "0"))
                acctcode.Text = newCode
            End If
            'check double entry
            'check if the description already exists with another code
            mQuery = "(iscancel is null or iscancel<=0) and brancode=" & Val(brancode.Text) & " "
            mQuery = mQuery & "and acctcode<>'" & Replace(Trim(acctcode.Text), "'", "''") & "' and acctdesc='" & Replace(Trim(acctdesc.Text), "'", "''") & "' "
            If check_tranexist(dsnCompType, dsnCompStr, "glaccts", mQuery) = True Then
                MsgBox("Account Description already exist with another Code, Please change the description!", , "WARNING")
                sIsErrors = sIsErrors + 1
            End If

            If sIsErrors > 0 Then
                acctdesc.Focus()
                Exit Sub
            End If

            ' Publishes the saved code through the global sFindAcctCode.
            sFindAcctCode = acctcode.Text
            ' Inserts a minimal row only when the branch/code pair does not exist yet, stamping
            ' the entering user and the local time as "yyyyMMdd HH:mm". If the insert fails, the
            ' save stops before the UPDATE.
            mQuery = "brancode=" & Val(brancode.Text) & " and acctcode='" & Replace(Trim(acctcode.Text), "'", "''") & "' "
            If check_tranexist(dsnCompType, dsnCompStr, "glaccts", mQuery) = True Then
            Else
                mQuery = "Insert Into glaccts(brancode,acctcode,iscancel,cancuser,cancdate,entruser,entrdate) "
                mQuery = mQuery & "Values(" & Val(brancode.Text) & ",'" & Replace(Trim(acctcode.Text), "'", "''") & "',"
                mQuery = mQuery & "0,'',null,'" & sUserId & "','" & Format(Now, "yyyyMMdd HH:mm") & "'"
                mQuery = mQuery & ")"
                sErrMessage = exec_sql(dsnCompType, dsnCompStr, mQuery)
                If Len(Trim(sErrMessage)) <= 0 Then
                    CurRec = VariantType.Null
                Else
                    MsgBox(sErrMessage)
                    Exit Sub
                End If
            End If
            Dim ctrldetl As Integer = 2

            mQuery = "Update glaccts Set "
            mQuery = mQuery & "acctdesc='" & Replace(acctdesc.Text, "'", "''") & "',"
            mQuery = mQuery & "ctrlcode='" & Replace(Trim(ctrlcode.Text), "'", "''") & "',"
            mQuery = mQuery & "address='" & Replace(address.Text, "'", "''") & "',"
            mQuery = mQuery & "telno='" & Replace(telno.Text, "'", "''") & "',"
            mQuery = mQuery & "mobile='" & Replace(mobile.Text, "'", "''") & "',"
            mQuery = mQuery & "email='" & Replace(email.Text, "'", "''") & "',"
            mQuery = mQuery & "acctgroup='" & Replace(Trim(acctgroup.Text), "'", "''") & "',"
            mQuery = mQuery & "accttype='" & Replace(Trim(accttype.Text), "'", "''") & "',"
            ' These fields have apostrophes removed and are trimmed, whereas the fields above keep
            ' apostrophes by doubling them.
            mQuery = mQuery & "contpers='" & Trim(Replace(contpers.Text, "'", "")) & "',"
            mQuery = mQuery & "ntnno='" & Trim(Replace(ntnno.Text, "'", "")) & "',"
            mQuery = mQuery & "strno='" & Trim(Replace(strno.Text, "'", "")) & "',"
            mQuery = mQuery & "srbno='" & Trim(Replace(srbno.Text, "'", "")) & "',"
            mQuery = mQuery & "cnicno='" & Trim(Replace(cnicno.Text, "'", "")) & "',"
            mQuery = mQuery & "townname='" & Trim(Replace(townname.Text, "'", "")) & "',"
            ' Every save clears any cancellation. The update time comes from the database's
            ' getdate(), not the local clock used for entrdate.
            mQuery = mQuery & "iscancel=0,cancuser=null,cancdate=null,"
            mQuery = mQuery & "updtuser='" & sUserId & "',updtdate=getdate(),"
            mQuery = mQuery & "inactive=" & IIf(Inactive.Checked, 1, 0) & ","

            ' The inactive user and date come from the text boxes that the Inactive handlers fill
            ' when the box is checked in edit mode. Unchecking writes NULLs.
            If Inactive.Checked Then
                mQuery = mQuery & "inactuser='" & inactuser.Text & "',inactdate='" & inactdate.Text & "',"
            Else
                mQuery = mQuery & "inactuser=null,inactdate=null,"
            End If
            mQuery = mQuery & "ctrldetl=" & ctrldetl & " "

            mQuery = mQuery & "Where brancode=" & Val(brancode.Text) & " and acctcode='" & Replace(acctcode.Text, "'", "''") & "' "
            sErrMessage = exec_sql(dsnCompType, dsnCompStr, mQuery)
            ' On failure, the form stays in edit mode with the input intact. On success, the form
            ' is closed and its state reset to view mode with the record marked as existing.
            If Len(Trim(sErrMessage)) > 0 Then
                sIsErrors = sIsErrors + 1
                MsgBox("Saving Failed ...... " & Trim(sErrMessage))
            Else
                Me.Close()
                swdesign = 0
                AddMode = VariantType.Empty
                CurRec = VariantType.Null
                Call ActiForm()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Revert closes the form without writing anything.
    ''' </summary>
    Private Sub cmdrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRev.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stamps the current user and time only in edit mode. When RefrForm sets the checkbox while
    ''' loading a record in view mode, the stored inactive user and date are not overwritten.
    ''' </summary>
    Private Sub Inactive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inactive.CheckedChanged
        If AddMode >= 1 Then
            If Inactive.Checked = True Then
                inactuser.Text = sUserId
                inactdate.Text = Now
            Else
                inactuser.Text = ""
                inactdate.Text = ""
            End If
        End If
    End Sub

    Private Sub cmdExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExt.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Performs the same stamping as Inactive_CheckedChanged and is attached to the same event.
    ''' </summary>
    Private Sub Inactive_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inactive.CheckedChanged
        If AddMode >= 1 Then
            If Inactive.Checked = True Then
                inactuser.Text = sUserId
                inactdate.Text = Now
            Else
                inactuser.Text = ""
                inactdate.Text = ""
            End If
        End If
    End Sub

    Private Sub parentacctdesc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the lookup for control heads through HelpShow, passing the field name, this form's
    ''' name, the current value and the branch. The returned value replaces ctrlcode. The
    ''' description is refreshed only when a non-cancelled control matches; otherwise the previous
    ''' ctrldesc text stays. The button is enabled only when ctrlcode is editable.
    ''' </summary>
    Private Sub h_ctrlcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles h_ctrlcode.Click
        If AddMode >= 1 Then
            ctrlcode.Text = HelpShow("ctrlcode", Me.Name, ctrlcode.Text, "ctrlcode", Val(brancode.Text))
            mQuery = "Select * from glcontrols where (iscancel is null or iscancel<=0) and ctrlcode='" & Replace(ctrlcode.Text, "'", "''") & "' "
            Dim dv As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
            If dv.Rows.Count >= 1 Then
                ctrldesc.Text = IIf(IsDBNull(dv.Rows(0)("ctrldesc")), "", dv.Rows(0)("ctrldesc"))
            End If
            ctrlcode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' F2 in the control-head box runs the same lookup as the h_ctrlcode button, only in edit mode.
    ''' </summary>
    Private Sub ctrlcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ctrlcode.KeyDown
        If AddMode >= 1 Then
            Select Case e.KeyCode
                Case Keys.F2
                    ctrlcode.Text = HelpShow("ctrlcode", Me.Name, ctrlcode.Text, "ctrlcode", Val(brancode.Text))
                    mQuery = "Select * from glcontrols where (iscancel is null or iscancel<=0) and ctrlcode='" & Replace(ctrlcode.Text, "'", "''") & "' "
                    Dim dv As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
                    If dv.Rows.Count >= 1 Then
                        ctrldesc.Text = IIf(IsDBNull(dv.Rows(0)("ctrldesc")), "", dv.Rows(0)("ctrldesc"))
                    End If
                    ctrlcode.Focus()
                Case Else


            End Select
        End If
    End Sub

    ''' <summary>
    ''' Validates a typed control head when leaving the field, and only when the field is editable.
    ''' A blank code just clears the description. An unknown or cancelled code shows a warning and
    ''' returns focus, so the user cannot leave with an invalid head.
    ''' </summary>
    Private Sub ctrlcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlcode.LostFocus
        If AddMode >= 1 And ctrlcode.ReadOnly = False And ctrlcode.Enabled = True Then
            ctrldesc.Text = ""
            If Not Len(Trim(ctrlcode.Text)) = 0 Then
                mQuery = "Select * from glcontrols where (iscancel is null or iscancel<=0) and ctrlcode='" & Replace(ctrlcode.Text, "'", "''") & "' "
                Dim dv As DataTable = getdata(dsnCompType, dsnCompStr, mQuery)
                If dv.Rows.Count >= 1 Then
                    ctrldesc.Text = IIf(IsDBNull(dv.Rows(0)("ctrldesc")), "", dv.Rows(0)("ctrldesc"))
                Else
                    MsgBox("Invalid Code, Please re-enter correct one!")
                    ctrlcode.Focus()
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

    End Sub
End Class
