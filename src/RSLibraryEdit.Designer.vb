<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSLibraryEdit
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

Public WithEvents Text9 As System.Windows.Forms.TextBox
Public WithEvents Text8 As System.Windows.Forms.TextBox
Public WithEvents Text6 As System.Windows.Forms.TextBox
Public WithEvents cboForUser As System.Windows.Forms.ComboBox
Public WithEvents cboReturn As System.Windows.Forms.ComboBox
Public WithEvents Text7 As System.Windows.Forms.TextBox
Public WithEvents Text5 As System.Windows.Forms.TextBox
Public WithEvents Text4 As System.Windows.Forms.TextBox
Public WithEvents Text3 As System.Windows.Forms.TextBox
Public WithEvents Text2 As System.Windows.Forms.TextBox
Public WithEvents Text1 As System.Windows.Forms.TextBox
Public WithEvents Command3 As System.Windows.Forms.Button
Public WithEvents Label11 As System.Windows.Forms.Label
Public WithEvents Label10 As System.Windows.Forms.Label
Public WithEvents Label9 As System.Windows.Forms.Label
Public WithEvents Label8 As System.Windows.Forms.Label
Public WithEvents lblLibTag As System.Windows.Forms.Label
Public WithEvents Label7 As System.Windows.Forms.Label
Public WithEvents Label6 As System.Windows.Forms.Label
Public WithEvents Label5 As System.Windows.Forms.Label
Public WithEvents Label4 As System.Windows.Forms.Label
Public WithEvents Label3 As System.Windows.Forms.Label
Public WithEvents Label2 As System.Windows.Forms.Label
Public WithEvents Label1 As System.Windows.Forms.Label
Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
Public WithEvents _mnuNew_0 As System.Windows.Forms.ToolStripMenuItem
Public WithEvents _mnuNew_1 As System.Windows.Forms.ToolStripMenuItem
Public WithEvents _mnuNew_2 As System.Windows.Forms.ToolStripSeparator
Public WithEvents _mnuNew_3 As System.Windows.Forms.ToolStripMenuItem
Public WithEvents _mnuNew_4 As System.Windows.Forms.ToolStripSeparator
Public WithEvents _mnuNew_5 As System.Windows.Forms.ToolStripMenuItem
Public WithEvents _mnuNew_6 As System.Windows.Forms.ToolStripMenuItem
Public WithEvents _mnuNew_7 As System.Windows.Forms.ToolStripSeparator
Public WithEvents _mnuNew_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Text9 = New System.Windows.Forms.TextBox()
        Me.Text8 = New System.Windows.Forms.TextBox()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.cboForUser = New System.Windows.Forms.ComboBox()
        Me.cboReturn = New System.Windows.Forms.ComboBox()
        Me.Text7 = New System.Windows.Forms.TextBox()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblLibTag = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuNew_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuNew_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuNew_2 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuNew_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuNew_4 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuNew_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuNew_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuNew_7 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuNew_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.MainMenu1.SuspendLayout()
        '
        'Text9
        '
        Me.Text9.AcceptsReturn = True
        Me.Text9.BackColor = System.Drawing.SystemColors.Window
        Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9.Location = New System.Drawing.Point(124, 48)
        Me.Text9.MaxLength = 0
        Me.Text9.Name = "Text9"
        Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9.Size = New System.Drawing.Size(361, 20)
        Me.Text9.TabIndex = 1
        '
        'Text8
        '
        Me.Text8.AcceptsReturn = True
        Me.Text8.AcceptsTab = True
        Me.Text8.BackColor = System.Drawing.SystemColors.Window
        Me.Text8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text8.Location = New System.Drawing.Point(124, 240)
        Me.Text8.MaxLength = 0
        Me.Text8.Multiline = True
        Me.Text8.Name = "Text8"
        Me.Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text8.Size = New System.Drawing.Size(361, 73)
        Me.Text8.TabIndex = 9
        '
        'Text6
        '
        Me.Text6.AcceptsReturn = True
        Me.Text6.BackColor = System.Drawing.SystemColors.Window
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6.Location = New System.Drawing.Point(124, 216)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(361, 20)
        Me.Text6.TabIndex = 8
        '
        'cboForUser
        '
        Me.cboForUser.BackColor = System.Drawing.SystemColors.Window
        Me.cboForUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboForUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboForUser.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboForUser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboForUser.Location = New System.Drawing.Point(124, 192)
        Me.cboForUser.Name = "cboForUser"
        Me.cboForUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboForUser.Size = New System.Drawing.Size(361, 22)
        Me.cboForUser.TabIndex = 7
        '
        'cboReturn
        '
        Me.cboReturn.BackColor = System.Drawing.SystemColors.Window
        Me.cboReturn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboReturn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReturn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReturn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboReturn.Location = New System.Drawing.Point(124, 144)
        Me.cboReturn.Name = "cboReturn"
        Me.cboReturn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboReturn.Size = New System.Drawing.Size(361, 22)
        Me.cboReturn.TabIndex = 5
        '
        'Text7
        '
        Me.Text7.AcceptsReturn = True
        Me.Text7.BackColor = System.Drawing.SystemColors.Window
        Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7.Location = New System.Drawing.Point(124, 168)
        Me.Text7.MaxLength = 0
        Me.Text7.Name = "Text7"
        Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7.Size = New System.Drawing.Size(361, 20)
        Me.Text7.TabIndex = 6
        Me.Text7.Text = "Sam Carter"
        '
        'Text5
        '
        Me.Text5.AcceptsReturn = True
        Me.Text5.AcceptsTab = True
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.Location = New System.Drawing.Point(12, 319)
        Me.Text5.MaxLength = 0
        Me.Text5.Multiline = True
        Me.Text5.Name = "Text5"
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text5.Size = New System.Drawing.Size(473, 219)
        Me.Text5.TabIndex = 10
        Me.Text5.WordWrap = False
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(124, 120)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(361, 20)
        Me.Text4.TabIndex = 4
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(124, 96)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(361, 20)
        Me.Text3.TabIndex = 3
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(124, 72)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(361, 20)
        Me.Text2.TabIndex = 2
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(124, 24)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(321, 20)
        Me.Text1.TabIndex = 0
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(491, 27)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(81, 25)
        Me.Command3.TabIndex = 11
        Me.Command3.Text = "Add"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(97, 17)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Display Name:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(97, 17)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Info Tip:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(97, 17)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Template:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(97, 17)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "For User:"
        '
        'lblLibTag
        '
        Me.lblLibTag.BackColor = System.Drawing.SystemColors.Control
        Me.lblLibTag.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLibTag.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLibTag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLibTag.Location = New System.Drawing.Point(452, 24)
        Me.lblLibTag.Name = "lblLibTag"
        Me.lblLibTag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLibTag.Size = New System.Drawing.Size(25, 17)
        Me.lblLibTag.TabIndex = 44
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(97, 17)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Author Name:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(97, 17)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Return Type:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 303)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(49, 17)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Code:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(97, 17)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Dependancies:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(113, 17)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Parameter Types:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(121, 17)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Parameters/Cond:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Method/S Name:"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(595, 24)
        Me.MainMenu1.TabIndex = 54
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuNew_0, Me._mnuNew_1, Me._mnuNew_2, Me._mnuNew_3, Me._mnuNew_4, Me._mnuNew_5, Me._mnuNew_6, Me._mnuNew_7, Me._mnuNew_8})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(55, 20)
        Me.mnuFile.Text = "Library"
        '
        '_mnuNew_0
        '
        Me._mnuNew_0.Name = "_mnuNew_0"
        Me._mnuNew_0.Size = New System.Drawing.Size(159, 22)
        Me._mnuNew_0.Text = "New Statement"
        '
        '_mnuNew_1
        '
        Me._mnuNew_1.Name = "_mnuNew_1"
        Me._mnuNew_1.Size = New System.Drawing.Size(159, 22)
        Me._mnuNew_1.Text = "New Method"
        '
        '_mnuNew_2
        '
        Me._mnuNew_2.Name = "_mnuNew_2"
        Me._mnuNew_2.Size = New System.Drawing.Size(156, 6)
        '
        '_mnuNew_3
        '
        Me._mnuNew_3.Name = "_mnuNew_3"
        Me._mnuNew_3.Size = New System.Drawing.Size(159, 22)
        Me._mnuNew_3.Text = "Update Selected"
        '
        '_mnuNew_4
        '
        Me._mnuNew_4.Name = "_mnuNew_4"
        Me._mnuNew_4.Size = New System.Drawing.Size(156, 6)
        '
        '_mnuNew_5
        '
        Me._mnuNew_5.Name = "_mnuNew_5"
        Me._mnuNew_5.Size = New System.Drawing.Size(159, 22)
        Me._mnuNew_5.Text = "Add to Library"
        '
        '_mnuNew_6
        '
        Me._mnuNew_6.Name = "_mnuNew_6"
        Me._mnuNew_6.Size = New System.Drawing.Size(159, 22)
        Me._mnuNew_6.Text = "Discard"
        '
        '_mnuNew_7
        '
        Me._mnuNew_7.Name = "_mnuNew_7"
        Me._mnuNew_7.Size = New System.Drawing.Size(156, 6)
        '
        '_mnuNew_8
        '
        Me._mnuNew_8.Name = "_mnuNew_8"
        Me._mnuNew_8.Size = New System.Drawing.Size(159, 22)
        Me._mnuNew_8.Text = "Close"
        '
        'UpdateButton
        '
        Me.UpdateButton.Location = New System.Drawing.Point(491, 58)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(81, 23)
        Me.UpdateButton.TabIndex = 55
        Me.UpdateButton.Text = "Update"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'RSLibraryEdit
        '
        Me.ClientSize = New System.Drawing.Size(595, 550)
        Me.Controls.Add(Me.Text9)
        Me.Controls.Add(Me.Text8)
        Me.Controls.Add(Me.Text6)
        Me.Controls.Add(Me.cboForUser)
        Me.Controls.Add(Me.cboReturn)
        Me.Controls.Add(Me.Text7)
        Me.Controls.Add(Me.Text5)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblLibTag)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.MainMenu1)
        Me.MainMenuStrip = Me.MainMenu1
        Me.Name = "RSLibraryEdit"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
    End Sub
#End Region
End Class
