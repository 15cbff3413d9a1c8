'Session globals, start and data functions that the forms share.
Module modGlobal
    ''' <summary>
    ''' StartForm fills these seven session values from the App.config keys of the same names, and
    ''' each call of StartForm overwrites them; the forms read them from here.
    ''' </summary>
    Public sMenudesc As String
    Public sCompName As String
    Public sUserId As String
    Public sRelDTTM As String
    Public sAccess As String
    Public dsnCompType As String
    Public dsnCompStr As String
    ''' <summary>
    ''' StartForm does not set these three, so they stay 0 or Nothing until other code assigns them.
    ''' </summary>
    Public sIsErrors As Integer
    Public sFindAcctCode As String
    Public sErrMessage As String

    Public Sub Main(ByVal args() As String)
        ' Application.Run keeps the message loop going until the form returned by StartForm
        ' closes, so the program ends with that form.
        Application.Run(StartForm(args))
    End Sub

    'sets the session from App.config and opens the account given as: branch [code], no code or **NEW** adds one
    Public Function StartForm(ByVal args() As String) As GLTreeDetlUpdt
        ' AppSettings.Item gives Nothing for a key that App.config lacks, so a missing key leaves
        ' its global as Nothing.
        With ConfigurationManager.AppSettings
            dsnCompType = .Item("dsnCompType")
            dsnCompStr = .Item("dsnCompStr")
            sCompName = .Item("sCompName")
            sUserId = .Item("sUserId")
            sAccess = .Item("sAccess")
            sMenudesc = .Item("sMenudesc")
            sRelDTTM = .Item("sRelDTTM")
        End With
        Dim frm As New GLTreeDetlUpdt
        ' Each text box is filled only when its argument is given. For example, {"9","91010001"}
        ' sets brancode to "9" and acctcode to "91010001", while an empty array leaves both text
        ' boxes as the form built them.
        If args.Length > 0 Then frm.brancode.Text = args(0)
        If args.Length > 1 Then frm.acctcode.Text = args(1)
        Return frm
    End Function

    'dsnCompType names the database kind; MySQL/MariaDB is the one served
    Public Function getdata(ByVal sType As String, ByVal sConn As String, ByVal sQuery As String) As DataTable
        Dim dt As New DataTable
        ' Fill opens and closes the connection itself. Errors are not caught here as they are in
        ' exec_sql, so a bad query or connection throws to the caller.
        Using da As New MySqlDataAdapter(sQuery, sConn)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    'returns "" on success, else the error's message
    Public Function exec_sql(ByVal sType As String, ByVal sConn As String, ByVal sQuery As String) As String
        Try
            ' Using disposes the command and the connection even when Open or ExecuteNonQuery
            ' throws, and Catch turns that failure into the returned message.
            Using cn As New MySqlConnection(sConn), cmd As New MySqlCommand(sQuery, cn)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Public Function check_tranexist(ByVal sType As String, ByVal sConn As String, ByVal sTable As String, ByVal sCond As String) As Boolean
        ' For example, sTable "glaccts" and sCond "brancode=9" give "select 1 from glaccts where
        ' brancode=9 limit 1". LIMIT is MySQL syntax, and sCond goes in as raw SQL text.
        Return getdata(sType, sConn, "select 1 from " & sTable & " where " & sCond & " limit 1").Rows.Count > 0
    End Function

    Public Function GetAcctGroup() As DataTable
        ' The five fixed groups are joined with the distinct saved ones, and UNION drops
        ' duplicates, so a saved 'ASSETS' appears once. The test acctgroup>'' leaves out NULL and
        ' empty values.
        Return getdata(dsnCompType, dsnCompStr, "select 'ASSETS' as acctgroup union select 'LIABILITIES' union select 'CAPITAL' union select 'INCOME' union select 'EXPENSES' union select acctgroup from glaccts where acctgroup>''")
    End Function

    Public Function GetAcctType() As DataTable
        ' Works like GetAcctGroup, with the fixed types first and the saved types added.
        Return getdata(dsnCompType, dsnCompStr, "select 'OTHERS' as accttype union select 'CASH' union select 'BANK' union select 'CUSTOMER' union select 'SUPPLIER' union select accttype from glaccts where accttype>''")
    End Function

    'lookup of the active heads of account ("ctrlcode", the one the forms ask for): a double-click or Enter
    'returns the picked row's sField, Esc or closing the list returns sValue as given
    Public Function HelpShow(ByVal sHelp As String, ByVal sForm As String, ByVal sValue As String, ByVal sField As String, ByVal nBranch As Integer) As String
        ' Cancelled heads, with iscancel above 0, are left out of the list.
        Dim dt As DataTable = getdata(dsnCompType, dsnCompStr, "select ctrlcode,ctrldesc from glcontrols where (iscancel is null or iscancel<=0) order by ctrlcode")
        Dim lst As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
        For Each col As DataColumn In dt.Columns
            ' Each column of the query (ctrlcode, ctrldesc) gets one list column, 200 pixels wide.
            lst.Columns.Add(col.ColumnName, 200)
        Next
        For Each row As DataRow In dt.Rows
            ' Items follow dt.Rows in order, so pick can map a selected index straight back to its
            ' DataTable row.
            lst.Items.Add(New ListViewItem(Array.ConvertAll(row.ItemArray, Function(v) v.ToString)))
        Next
        ' KeyPreview lets the form's KeyDown see Enter and Esc before the list does, and the Name
        ' "HelpShow" is how the tests find this window.
        Using frm As New Form With {.Name = "HelpShow", .Text = "Help : " & sHelp, .KeyPreview = True, .Size = New Size(460, 400), .StartPosition = FormStartPosition.CenterScreen}
            Dim pick = Sub()
                           If lst.SelectedIndices.Count > 0 Then
                               ' sField must name a column of the query; any other name makes the
                               ' row lookup throw.
                               sValue = dt.Rows(lst.SelectedIndices(0))(sField).ToString
                               frm.Close()
                           End If
                       End Sub
            AddHandler lst.DoubleClick, Sub() pick()
            AddHandler frm.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then pick()
                                        If e.KeyCode = Keys.Escape Then frm.Close()
                                    End Sub
            frm.Controls.Add(lst)
            ' ShowDialog blocks until pick or Esc closes the form, and Using then disposes it.
            frm.ShowDialog()
        End Using
        Return sValue
    End Function
End Module
