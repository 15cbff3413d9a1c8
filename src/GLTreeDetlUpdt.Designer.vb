<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GLTreeDetlUpdt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GLTreeDetlUpdt))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.cmdEdt = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSav = New System.Windows.Forms.ToolStripButton()
        Me.cmdRev = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdExt = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ctrldesc = New System.Windows.Forms.TextBox()
        Me.h_ctrlcode = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.townname = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.contpers = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cnicno = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.srbno = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.strno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ctrlcode = New System.Windows.Forms.TextBox()
        Me.acctcode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ntnno = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.mobile = New System.Windows.Forms.TextBox()
        Me.telno = New System.Windows.Forms.TextBox()
        Me.address = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.accttype = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.acctgroup = New System.Windows.Forms.ComboBox()
        Me.acctdesc = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.inactuser = New System.Windows.Forms.TextBox()
        Me.inactdate = New System.Windows.Forms.TextBox()
        Me.Inactive = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cancuser = New System.Windows.Forms.TextBox()
        Me.cancdate = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.updtuser = New System.Windows.Forms.TextBox()
        Me.updtdate = New System.Windows.Forms.TextBox()
        Me.entruser = New System.Windows.Forms.TextBox()
        Me.entrdate = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.brancode = New System.Windows.Forms.TextBox()
        Me.islocked = New System.Windows.Forms.Label()
        Me.isCancel = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ToolStrip.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "remov_16.gif")
        Me.ImageList1.Images.SetKeyName(1, "foldr_16.gif")
        Me.ImageList1.Images.SetKeyName(2, "Entry.ico")
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdEdt, Me.ToolStripSeparator1, Me.ToolStripSeparator4, Me.cmdSav, Me.cmdRev, Me.ToolStripSeparator2, Me.ToolStripSeparator3, Me.cmdExt})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(762, 48)
        Me.ToolStrip.TabIndex = 89
        Me.ToolStrip.TabStop = True
        Me.ToolStrip.Text = "ToolStrip"
        '
        'cmdEdt
        '
        Me.cmdEdt.Image = CType(resources.GetObject("cmdEdt.Image"), System.Drawing.Image)
        Me.cmdEdt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEdt.Name = "cmdEdt"
        Me.cmdEdt.Size = New System.Drawing.Size(46, 45)
        Me.cmdEdt.Text = "&Edit"
        Me.cmdEdt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 48)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 48)
        '
        'cmdSav
        '
        Me.cmdSav.Image = CType(resources.GetObject("cmdSav.Image"), System.Drawing.Image)
        Me.cmdSav.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdSav.Name = "cmdSav"
        Me.cmdSav.Size = New System.Drawing.Size(53, 45)
        Me.cmdSav.Tag = "F01-04"
        Me.cmdSav.Text = "&Save"
        Me.cmdSav.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdRev
        '
        Me.cmdRev.Image = CType(resources.GetObject("cmdRev.Image"), System.Drawing.Image)
        Me.cmdRev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRev.Name = "cmdRev"
        Me.cmdRev.Size = New System.Drawing.Size(60, 45)
        Me.cmdRev.Tag = "F01-06"
        Me.cmdRev.Text = "&Undo"
        Me.cmdRev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 48)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 48)
        '
        'cmdExt
        '
        Me.cmdExt.Image = CType(resources.GetObject("cmdExt.Image"), System.Drawing.Image)
        Me.cmdExt.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdExt.Name = "cmdExt"
        Me.cmdExt.Size = New System.Drawing.Size(59, 45)
        Me.cmdExt.Tag = "F01-03"
        Me.cmdExt.Text = "&Close"
        Me.cmdExt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 48)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(762, 870)
        Me.TabControl1.TabIndex = 163
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(754, 837)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Transaction"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(4, 57)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(746, 724)
        Me.TabControl2.TabIndex = 173
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Lavender
        Me.TabPage3.Controls.Add(Me.ctrldesc)
        Me.TabPage3.Controls.Add(Me.h_ctrlcode)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.townname)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.contpers)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.cnicno)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.srbno)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.strno)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.ctrlcode)
        Me.TabPage3.Controls.Add(Me.acctcode)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.ntnno)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.email)
        Me.TabPage3.Controls.Add(Me.mobile)
        Me.TabPage3.Controls.Add(Me.telno)
        Me.TabPage3.Controls.Add(Me.address)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.accttype)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.acctgroup)
        Me.TabPage3.Controls.Add(Me.acctdesc)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Size = New System.Drawing.Size(738, 691)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Header"
        '
        'ctrldesc
        '
        Me.ctrldesc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ctrldesc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ctrldesc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ctrldesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctrldesc.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrldesc.ForeColor = System.Drawing.Color.Black
        Me.ctrldesc.Location = New System.Drawing.Point(176, 62)
        Me.ctrldesc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ctrldesc.MaxLength = 0
        Me.ctrldesc.Name = "ctrldesc"
        Me.ctrldesc.ReadOnly = True
        Me.ctrldesc.Size = New System.Drawing.Size(527, 28)
        Me.ctrldesc.TabIndex = 376
        '
        'h_ctrlcode
        '
        Me.h_ctrlcode.BackColor = System.Drawing.Color.DarkGray
        Me.h_ctrlcode.Location = New System.Drawing.Point(360, 25)
        Me.h_ctrlcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.h_ctrlcode.Name = "h_ctrlcode"
        Me.h_ctrlcode.Size = New System.Drawing.Size(32, 34)
        Me.h_ctrlcode.TabIndex = 375
        Me.h_ctrlcode.TabStop = False
        Me.h_ctrlcode.Text = ">"
        Me.h_ctrlcode.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(62, 634)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(101, 20)
        Me.Label17.TabIndex = 374
        Me.Label17.Text = "Town Name :"
        '
        'townname
        '
        Me.townname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.townname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.townname.BackColor = System.Drawing.Color.White
        Me.townname.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.townname.ForeColor = System.Drawing.Color.Black
        Me.townname.Location = New System.Drawing.Point(177, 628)
        Me.townname.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.townname.MaxLength = 50
        Me.townname.Name = "townname"
        Me.townname.Size = New System.Drawing.Size(526, 28)
        Me.townname.TabIndex = 373
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(39, 235)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(127, 20)
        Me.Label16.TabIndex = 372
        Me.Label16.Text = "Contact Person :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contpers
        '
        Me.contpers.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.contpers.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.contpers.BackColor = System.Drawing.Color.White
        Me.contpers.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contpers.ForeColor = System.Drawing.Color.Black
        Me.contpers.Location = New System.Drawing.Point(177, 229)
        Me.contpers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.contpers.MaxLength = 50
        Me.contpers.Name = "contpers"
        Me.contpers.Size = New System.Drawing.Size(526, 28)
        Me.contpers.TabIndex = 371
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(111, 592)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 20)
        Me.Label4.TabIndex = 370
        Me.Label4.Text = "CNIC :"
        '
        'cnicno
        '
        Me.cnicno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cnicno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cnicno.BackColor = System.Drawing.Color.White
        Me.cnicno.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnicno.ForeColor = System.Drawing.Color.Black
        Me.cnicno.Location = New System.Drawing.Point(177, 586)
        Me.cnicno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cnicno.MaxLength = 50
        Me.cnicno.Name = "cnicno"
        Me.cnicno.Size = New System.Drawing.Size(526, 28)
        Me.cnicno.TabIndex = 369
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(116, 551)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 20)
        Me.Label14.TabIndex = 368
        Me.Label14.Text = "SRB :"
        '
        'srbno
        '
        Me.srbno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.srbno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.srbno.BackColor = System.Drawing.Color.White
        Me.srbno.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srbno.ForeColor = System.Drawing.Color.Black
        Me.srbno.Location = New System.Drawing.Point(177, 545)
        Me.srbno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.srbno.MaxLength = 50
        Me.srbno.Name = "srbno"
        Me.srbno.Size = New System.Drawing.Size(526, 28)
        Me.srbno.TabIndex = 367
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(116, 509)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 20)
        Me.Label15.TabIndex = 366
        Me.Label15.Text = "STR :"
        '
        'strno
        '
        Me.strno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.strno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.strno.BackColor = System.Drawing.Color.White
        Me.strno.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.strno.ForeColor = System.Drawing.Color.Black
        Me.strno.Location = New System.Drawing.Point(177, 503)
        Me.strno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.strno.MaxLength = 50
        Me.strno.Name = "strno"
        Me.strno.Size = New System.Drawing.Size(526, 28)
        Me.strno.TabIndex = 365
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(62, 29)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.TabIndex = 363
        Me.Label5.Text = "Select Parent"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(104, 106)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 20)
        Me.Label8.TabIndex = 342
        Me.Label8.Text = "A/c Id :"
        '
        'ctrlcode
        '
        Me.ctrlcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ctrlcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ctrlcode.BackColor = System.Drawing.Color.White
        Me.ctrlcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctrlcode.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlcode.ForeColor = System.Drawing.Color.Black
        Me.ctrlcode.Location = New System.Drawing.Point(177, 27)
        Me.ctrlcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ctrlcode.MaxLength = 50
        Me.ctrlcode.Name = "ctrlcode"
        Me.ctrlcode.Size = New System.Drawing.Size(185, 28)
        Me.ctrlcode.TabIndex = 361
        '
        'acctcode
        '
        Me.acctcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.acctcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.acctcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.acctcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.acctcode.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acctcode.ForeColor = System.Drawing.Color.Black
        Me.acctcode.Location = New System.Drawing.Point(177, 100)
        Me.acctcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.acctcode.MaxLength = 50
        Me.acctcode.Name = "acctcode"
        Me.acctcode.ReadOnly = True
        Me.acctcode.Size = New System.Drawing.Size(185, 28)
        Me.acctcode.TabIndex = 341
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(114, 468)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 20)
        Me.Label6.TabIndex = 352
        Me.Label6.Text = "NTN :"
        '
        'ntnno
        '
        Me.ntnno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ntnno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ntnno.BackColor = System.Drawing.Color.White
        Me.ntnno.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ntnno.ForeColor = System.Drawing.Color.Black
        Me.ntnno.Location = New System.Drawing.Point(177, 462)
        Me.ntnno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ntnno.MaxLength = 50
        Me.ntnno.Name = "ntnno"
        Me.ntnno.Size = New System.Drawing.Size(526, 28)
        Me.ntnno.TabIndex = 346
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(106, 429)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.TabIndex = 351
        Me.Label12.Text = "Email : "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(102, 394)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 20)
        Me.Label11.TabIndex = 350
        Me.Label11.Text = "Mobile :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(126, 351)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 20)
        Me.Label9.TabIndex = 348
        Me.Label9.Text = "Tel :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(92, 277)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 20)
        Me.Label7.TabIndex = 347
        Me.Label7.Text = "Address :"
        '
        'email
        '
        Me.email.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.email.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.email.BackColor = System.Drawing.Color.White
        Me.email.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email.ForeColor = System.Drawing.Color.Black
        Me.email.Location = New System.Drawing.Point(177, 423)
        Me.email.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.email.MaxLength = 50
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(526, 28)
        Me.email.TabIndex = 345
        '
        'mobile
        '
        Me.mobile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.mobile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.mobile.BackColor = System.Drawing.Color.White
        Me.mobile.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobile.ForeColor = System.Drawing.Color.Black
        Me.mobile.Location = New System.Drawing.Point(177, 386)
        Me.mobile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mobile.MaxLength = 50
        Me.mobile.Name = "mobile"
        Me.mobile.Size = New System.Drawing.Size(526, 28)
        Me.mobile.TabIndex = 344
        '
        'telno
        '
        Me.telno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.telno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.telno.BackColor = System.Drawing.Color.White
        Me.telno.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telno.ForeColor = System.Drawing.Color.Black
        Me.telno.Location = New System.Drawing.Point(177, 345)
        Me.telno.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.telno.MaxLength = 50
        Me.telno.Name = "telno"
        Me.telno.Size = New System.Drawing.Size(526, 28)
        Me.telno.TabIndex = 342
        '
        'address
        '
        Me.address.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.address.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.address.BackColor = System.Drawing.Color.White
        Me.address.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.address.ForeColor = System.Drawing.Color.Black
        Me.address.Location = New System.Drawing.Point(177, 271)
        Me.address.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.address.MaxLength = 200
        Me.address.Multiline = True
        Me.address.Name = "address"
        Me.address.Size = New System.Drawing.Size(526, 62)
        Me.address.TabIndex = 341
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(424, 188)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 20)
        Me.Label3.TabIndex = 337
        Me.Label3.Text = "A/c Type :"
        '
        'accttype
        '
        Me.accttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.accttype.FormattingEnabled = True
        Me.accttype.Location = New System.Drawing.Point(519, 182)
        Me.accttype.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.accttype.Name = "accttype"
        Me.accttype.Size = New System.Drawing.Size(184, 28)
        Me.accttype.TabIndex = 334
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 188)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 20)
        Me.Label1.TabIndex = 336
        Me.Label1.Text = "A/c Group :"
        '
        'acctgroup
        '
        Me.acctgroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.acctgroup.FormattingEnabled = True
        Me.acctgroup.Location = New System.Drawing.Point(177, 182)
        Me.acctgroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.acctgroup.Name = "acctgroup"
        Me.acctgroup.Size = New System.Drawing.Size(184, 28)
        Me.acctgroup.TabIndex = 333
        '
        'acctdesc
        '
        Me.acctdesc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.acctdesc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.acctdesc.BackColor = System.Drawing.Color.White
        Me.acctdesc.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acctdesc.ForeColor = System.Drawing.Color.Black
        Me.acctdesc.Location = New System.Drawing.Point(177, 140)
        Me.acctdesc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.acctdesc.MaxLength = 50
        Me.acctdesc.Name = "acctdesc"
        Me.acctdesc.Size = New System.Drawing.Size(526, 28)
        Me.acctdesc.TabIndex = 332
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(75, 146)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 20)
        Me.Label2.TabIndex = 335
        Me.Label2.Text = "A/c Name :"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Lavender
        Me.TabPage4.Controls.Add(Me.inactuser)
        Me.TabPage4.Controls.Add(Me.inactdate)
        Me.TabPage4.Controls.Add(Me.Inactive)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.cancuser)
        Me.TabPage4.Controls.Add(Me.cancdate)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.updtuser)
        Me.TabPage4.Controls.Add(Me.updtdate)
        Me.TabPage4.Controls.Add(Me.entruser)
        Me.TabPage4.Controls.Add(Me.entrdate)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Size = New System.Drawing.Size(738, 691)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Status"
        '
        'inactuser
        '
        Me.inactuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.inactuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.inactuser.BackColor = System.Drawing.Color.White
        Me.inactuser.Enabled = False
        Me.inactuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inactuser.ForeColor = System.Drawing.Color.Black
        Me.inactuser.Location = New System.Drawing.Point(222, 151)
        Me.inactuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.inactuser.MaxLength = 20
        Me.inactuser.Name = "inactuser"
        Me.inactuser.ReadOnly = True
        Me.inactuser.Size = New System.Drawing.Size(152, 28)
        Me.inactuser.TabIndex = 255
        Me.inactuser.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'inactdate
        '
        Me.inactdate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.inactdate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.inactdate.BackColor = System.Drawing.Color.White
        Me.inactdate.Enabled = False
        Me.inactdate.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inactdate.ForeColor = System.Drawing.Color.Black
        Me.inactdate.Location = New System.Drawing.Point(386, 151)
        Me.inactdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.inactdate.MaxLength = 20
        Me.inactdate.Name = "inactdate"
        Me.inactdate.ReadOnly = True
        Me.inactdate.Size = New System.Drawing.Size(202, 28)
        Me.inactdate.TabIndex = 254
        Me.inactdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Inactive
        '
        Me.Inactive.AutoSize = True
        Me.Inactive.Location = New System.Drawing.Point(117, 155)
        Me.Inactive.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Inactive.Name = "Inactive"
        Me.Inactive.Size = New System.Drawing.Size(90, 24)
        Me.Inactive.TabIndex = 253
        Me.Inactive.Text = "Inactive"
        Me.Inactive.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(34, 115)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(169, 20)
        Me.Label23.TabIndex = 177
        Me.Label23.Text = "Cancelled/Deleted By :"
        '
        'cancuser
        '
        Me.cancuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cancuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cancuser.BackColor = System.Drawing.Color.White
        Me.cancuser.Enabled = False
        Me.cancuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancuser.ForeColor = System.Drawing.Color.Black
        Me.cancuser.Location = New System.Drawing.Point(222, 109)
        Me.cancuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancuser.MaxLength = 20
        Me.cancuser.Name = "cancuser"
        Me.cancuser.ReadOnly = True
        Me.cancuser.Size = New System.Drawing.Size(152, 28)
        Me.cancuser.TabIndex = 176
        '
        'cancdate
        '
        Me.cancdate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cancdate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cancdate.BackColor = System.Drawing.Color.White
        Me.cancdate.Enabled = False
        Me.cancdate.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancdate.ForeColor = System.Drawing.Color.Black
        Me.cancdate.Location = New System.Drawing.Point(386, 109)
        Me.cancdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancdate.MaxLength = 20
        Me.cancdate.Name = "cancdate"
        Me.cancdate.ReadOnly = True
        Me.cancdate.Size = New System.Drawing.Size(202, 28)
        Me.cancdate.TabIndex = 175
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(26, 78)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(181, 20)
        Me.Label24.TabIndex = 174
        Me.Label24.Text = "Last Entered/Edited By :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(112, 42)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 20)
        Me.Label25.TabIndex = 173
        Me.Label25.Text = "Entered By :"
        '
        'updtuser
        '
        Me.updtuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.updtuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.updtuser.BackColor = System.Drawing.Color.White
        Me.updtuser.Enabled = False
        Me.updtuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updtuser.ForeColor = System.Drawing.Color.Black
        Me.updtuser.Location = New System.Drawing.Point(222, 72)
        Me.updtuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.updtuser.MaxLength = 20
        Me.updtuser.Name = "updtuser"
        Me.updtuser.ReadOnly = True
        Me.updtuser.Size = New System.Drawing.Size(152, 28)
        Me.updtuser.TabIndex = 172
        '
        'updtdate
        '
        Me.updtdate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.updtdate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.updtdate.BackColor = System.Drawing.Color.White
        Me.updtdate.Enabled = False
        Me.updtdate.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updtdate.ForeColor = System.Drawing.Color.Black
        Me.updtdate.Location = New System.Drawing.Point(386, 72)
        Me.updtdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.updtdate.MaxLength = 20
        Me.updtdate.Name = "updtdate"
        Me.updtdate.ReadOnly = True
        Me.updtdate.Size = New System.Drawing.Size(202, 28)
        Me.updtdate.TabIndex = 171
        '
        'entruser
        '
        Me.entruser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.entruser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.entruser.BackColor = System.Drawing.Color.White
        Me.entruser.Enabled = False
        Me.entruser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entruser.ForeColor = System.Drawing.Color.Black
        Me.entruser.Location = New System.Drawing.Point(222, 35)
        Me.entruser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.entruser.MaxLength = 20
        Me.entruser.Name = "entruser"
        Me.entruser.ReadOnly = True
        Me.entruser.Size = New System.Drawing.Size(152, 28)
        Me.entruser.TabIndex = 170
        '
        'entrdate
        '
        Me.entrdate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.entrdate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.entrdate.BackColor = System.Drawing.Color.White
        Me.entrdate.Enabled = False
        Me.entrdate.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrdate.ForeColor = System.Drawing.Color.Black
        Me.entrdate.Location = New System.Drawing.Point(386, 35)
        Me.entrdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.entrdate.MaxLength = 20
        Me.entrdate.Name = "entrdate"
        Me.entrdate.ReadOnly = True
        Me.entrdate.Size = New System.Drawing.Size(202, 28)
        Me.entrdate.TabIndex = 169
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lavender
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.brancode)
        Me.Panel2.Controls.Add(Me.islocked)
        Me.Panel2.Controls.Add(Me.isCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(746, 52)
        Me.Panel2.TabIndex = 172
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(109, 17)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 20)
        Me.Label10.TabIndex = 440
        Me.Label10.Text = "Branch"
        '
        'brancode
        '
        Me.brancode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.brancode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.brancode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.brancode.Location = New System.Drawing.Point(181, 14)
        Me.brancode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.brancode.MaxLength = 0
        Me.brancode.Name = "brancode"
        Me.brancode.ReadOnly = True
        Me.brancode.Size = New System.Drawing.Size(60, 26)
        Me.brancode.TabIndex = 439
        Me.brancode.TabStop = False
        '
        'islocked
        '
        Me.islocked.AutoSize = True
        Me.islocked.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.islocked.ForeColor = System.Drawing.Color.Red
        Me.islocked.Location = New System.Drawing.Point(428, 14)
        Me.islocked.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.islocked.Name = "islocked"
        Me.islocked.Size = New System.Drawing.Size(111, 20)
        Me.islocked.TabIndex = 242
        Me.islocked.Text = "* LOCKED *"
        Me.islocked.Visible = False
        '
        'isCancel
        '
        Me.isCancel.AutoSize = True
        Me.isCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.isCancel.ForeColor = System.Drawing.Color.Red
        Me.isCancel.Location = New System.Drawing.Point(562, 14)
        Me.isCancel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.isCancel.Name = "isCancel"
        Me.isCancel.Size = New System.Drawing.Size(146, 20)
        Me.isCancel.TabIndex = 241
        Me.isCancel.Text = "* CANCELLED *"
        Me.isCancel.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Lavender
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(4, 781)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(746, 51)
        Me.Panel4.TabIndex = 170
        '
        'GLTreeDetlUpdt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 918)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip)
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "GLTreeDetlUpdt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chart of Accounts"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdEdt As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSav As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdRev As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdExt As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents inactuser As System.Windows.Forms.TextBox
    Friend WithEvents inactdate As System.Windows.Forms.TextBox
    Friend WithEvents Inactive As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cancuser As System.Windows.Forms.TextBox
    Friend WithEvents cancdate As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents updtuser As System.Windows.Forms.TextBox
    Friend WithEvents updtdate As System.Windows.Forms.TextBox
    Friend WithEvents entruser As System.Windows.Forms.TextBox
    Friend WithEvents entrdate As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents islocked As System.Windows.Forms.Label
    Friend WithEvents isCancel As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ntnno As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents mobile As System.Windows.Forms.TextBox
    Friend WithEvents telno As System.Windows.Forms.TextBox
    Friend WithEvents address As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents accttype As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents acctgroup As System.Windows.Forms.ComboBox
    Friend WithEvents acctdesc As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents acctcode As System.Windows.Forms.TextBox
    Friend WithEvents ctrlcode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cnicno As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents srbno As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents strno As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents contpers As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents townname As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents brancode As System.Windows.Forms.TextBox
    Friend WithEvents ctrldesc As System.Windows.Forms.TextBox
    Friend WithEvents h_ctrlcode As System.Windows.Forms.Button

End Class
