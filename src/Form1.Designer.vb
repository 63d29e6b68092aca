Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents lblGISearch As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoGreat As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rdoEqual As System.Windows.Forms.RadioButton
    Friend WithEvents Type As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents rdoLess As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents updGI As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlIndex As System.Windows.Forms.Panel
    Friend WithEvents pnlLoad As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlLoad100 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents GI As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents txtGLgr As System.Windows.Forms.TextBox
    Friend WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtGLoz As System.Windows.Forms.TextBox
    Friend WithEvents txtGL As System.Windows.Forms.TextBox
    Friend WithEvents txtGI As System.Windows.Forms.TextBox
    Friend WithEvents tbargm As System.Windows.Forms.TrackBar
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents tbarOz As System.Windows.Forms.TrackBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents updServing As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGL2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlLoad2 As System.Windows.Forms.Panel
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents txtSubType As System.Windows.Forms.TextBox
    Friend WithEvents txtSubSubType As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblGL1002 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pnlLoad1002 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents lblGI2 As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents pnlIndex2 As System.Windows.Forms.Panel
    Friend WithEvents Number As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtUnits As System.Windows.Forms.Label
    Friend WithEvents rdoOunces As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGrams As System.Windows.Forms.RadioButton
    Friend WithEvents lblGL As System.Windows.Forms.Label
    Friend WithEvents lblGI As System.Windows.Forms.Label
    Friend WithEvents lblGL100 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlIndex2 = New System.Windows.Forms.Panel
        Me.lblGI2 = New System.Windows.Forms.Label
        Me.pnlIndex = New System.Windows.Forms.Panel
        Me.lblGI = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pnlLoad2 = New System.Windows.Forms.Panel
        Me.lblGL2 = New System.Windows.Forms.Label
        Me.pnlLoad = New System.Windows.Forms.Panel
        Me.lblGL = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.pnlLoad1002 = New System.Windows.Forms.Panel
        Me.lblGL1002 = New System.Windows.Forms.Label
        Me.pnlLoad100 = New System.Windows.Forms.Panel
        Me.lblGL100 = New System.Windows.Forms.Label
        Me.Type = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rdoGrams = New System.Windows.Forms.RadioButton
        Me.rdoOunces = New System.Windows.Forms.RadioButton
        Me.txtUnits = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtSubSubType = New System.Windows.Forms.TextBox
        Me.txtSubType = New System.Windows.Forms.TextBox
        Me.txtType = New System.Windows.Forms.TextBox
        Me.updServing = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbarOz = New System.Windows.Forms.TrackBar
        Me.tbargm = New System.Windows.Forms.TrackBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtGLgr = New System.Windows.Forms.TextBox
        Me.txtGLoz = New System.Windows.Forms.TextBox
        Me.txtGL = New System.Windows.Forms.TextBox
        Me.txtGI = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.Number = New System.Windows.Forms.ColumnHeader
        Me.GI = New System.Windows.Forms.ColumnHeader
        Me.Description = New System.Windows.Forms.ColumnHeader
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.updGI = New System.Windows.Forms.NumericUpDown
        Me.lblGISearch = New System.Windows.Forms.Label
        Me.rdoLess = New System.Windows.Forms.RadioButton
        Me.rdoEqual = New System.Windows.Forms.RadioButton
        Me.rdoGreat = New System.Windows.Forms.RadioButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.GroupBox1.SuspendLayout()
        Me.pnlIndex2.SuspendLayout()
        Me.pnlIndex.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlLoad2.SuspendLayout()
        Me.pnlLoad.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlLoad1002.SuspendLayout()
        Me.pnlLoad100.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.updServing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbarOz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbargm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updGI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(88, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Tag = "All foods Sorted.Food Type"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(88, 32)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlIndex2, Me.pnlIndex})
        Me.GroupBox1.Location = New System.Drawing.Point(432, 360)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 48)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Glycemic Index"
        '
        'pnlIndex2
        '
        Me.pnlIndex2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.pnlIndex2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGI2})
        Me.pnlIndex2.Location = New System.Drawing.Point(184, 24)
        Me.pnlIndex2.Name = "pnlIndex2"
        Me.pnlIndex2.Size = New System.Drawing.Size(180, 16)
        Me.pnlIndex2.TabIndex = 1
        '
        'lblGI2
        '
        Me.lblGI2.AutoSize = True
        Me.lblGI2.Location = New System.Drawing.Point(8, 0)
        Me.lblGI2.Name = "lblGI2"
        Me.lblGI2.Size = New System.Drawing.Size(0, 13)
        Me.lblGI2.TabIndex = 0
        '
        'pnlIndex
        '
        Me.pnlIndex.BackColor = System.Drawing.Color.Gray
        Me.pnlIndex.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGI})
        Me.pnlIndex.Location = New System.Drawing.Point(8, 24)
        Me.pnlIndex.Name = "pnlIndex"
        Me.pnlIndex.Size = New System.Drawing.Size(180, 16)
        Me.pnlIndex.TabIndex = 0
        '
        'lblGI
        '
        Me.lblGI.AutoSize = True
        Me.lblGI.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lblGI.Location = New System.Drawing.Point(8, 0)
        Me.lblGI.Name = "lblGI"
        Me.lblGI.Size = New System.Drawing.Size(10, 13)
        Me.lblGI.TabIndex = 0
        Me.lblGI.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlLoad2, Me.pnlLoad})
        Me.GroupBox2.Location = New System.Drawing.Point(432, 472)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 48)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Glycemic Load Per Serving"
        '
        'pnlLoad2
        '
        Me.pnlLoad2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.pnlLoad2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGL2})
        Me.pnlLoad2.Location = New System.Drawing.Point(184, 24)
        Me.pnlLoad2.Name = "pnlLoad2"
        Me.pnlLoad2.Size = New System.Drawing.Size(180, 16)
        Me.pnlLoad2.TabIndex = 1
        '
        'lblGL2
        '
        Me.lblGL2.AutoSize = True
        Me.lblGL2.Location = New System.Drawing.Point(8, 0)
        Me.lblGL2.Name = "lblGL2"
        Me.lblGL2.Size = New System.Drawing.Size(0, 13)
        Me.lblGL2.TabIndex = 1
        '
        'pnlLoad
        '
        Me.pnlLoad.BackColor = System.Drawing.Color.Gray
        Me.pnlLoad.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGL})
        Me.pnlLoad.Location = New System.Drawing.Point(8, 24)
        Me.pnlLoad.Name = "pnlLoad"
        Me.pnlLoad.Size = New System.Drawing.Size(180, 16)
        Me.pnlLoad.TabIndex = 0
        '
        'lblGL
        '
        Me.lblGL.AutoSize = True
        Me.lblGL.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lblGL.Location = New System.Drawing.Point(8, 0)
        Me.lblGL.Name = "lblGL"
        Me.lblGL.Size = New System.Drawing.Size(10, 13)
        Me.lblGL.TabIndex = 1
        Me.lblGL.Text = "0"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlLoad1002, Me.pnlLoad100})
        Me.GroupBox3.Location = New System.Drawing.Point(432, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(376, 48)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Glycemic Load Per 100g Serving"
        '
        'pnlLoad1002
        '
        Me.pnlLoad1002.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.pnlLoad1002.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGL1002})
        Me.pnlLoad1002.Location = New System.Drawing.Point(184, 24)
        Me.pnlLoad1002.Name = "pnlLoad1002"
        Me.pnlLoad1002.Size = New System.Drawing.Size(180, 16)
        Me.pnlLoad1002.TabIndex = 1
        '
        'lblGL1002
        '
        Me.lblGL1002.AutoSize = True
        Me.lblGL1002.Location = New System.Drawing.Point(8, 0)
        Me.lblGL1002.Name = "lblGL1002"
        Me.lblGL1002.Size = New System.Drawing.Size(0, 13)
        Me.lblGL1002.TabIndex = 1
        '
        'pnlLoad100
        '
        Me.pnlLoad100.BackColor = System.Drawing.Color.Gray
        Me.pnlLoad100.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGL100})
        Me.pnlLoad100.Location = New System.Drawing.Point(8, 24)
        Me.pnlLoad100.Name = "pnlLoad100"
        Me.pnlLoad100.Size = New System.Drawing.Size(180, 16)
        Me.pnlLoad100.TabIndex = 0
        '
        'lblGL100
        '
        Me.lblGL100.AutoSize = True
        Me.lblGL100.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lblGL100.Location = New System.Drawing.Point(8, 0)
        Me.lblGL100.Name = "lblGL100"
        Me.lblGL100.Size = New System.Drawing.Size(10, 13)
        Me.lblGL100.TabIndex = 1
        Me.lblGL100.Text = "0"
        '
        'Type
        '
        Me.Type.Location = New System.Drawing.Point(8, 8)
        Me.Type.Name = "Type"
        Me.Type.Size = New System.Drawing.Size(80, 16)
        Me.Type.TabIndex = 13
        Me.Type.Text = "Type"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Sub Type"
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(88, 56)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox3.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Sub Sub Type"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(384, 8)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(168, 20)
        Me.txtSearch.TabIndex = 18
        Me.txtSearch.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(280, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 24)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Search String"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(712, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 32)
        Me.btnSearch.TabIndex = 20
        Me.btnSearch.Text = "Search"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoGrams, Me.rdoOunces, Me.txtUnits, Me.Label18, Me.Label17, Me.Label16, Me.Label15, Me.txtSubSubType, Me.txtSubType, Me.txtType, Me.updServing, Me.Label11, Me.tbarOz, Me.tbargm, Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.txtGLgr, Me.txtGLoz, Me.txtGL, Me.txtGI, Me.Label12, Me.Label13, Me.Label14})
        Me.GroupBox4.Location = New System.Drawing.Point(440, 88)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(368, 256)
        Me.GroupBox4.TabIndex = 21
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Results"
        '
        'rdoGrams
        '
        Me.rdoGrams.Checked = True
        Me.rdoGrams.Location = New System.Drawing.Point(8, 200)
        Me.rdoGrams.Name = "rdoGrams"
        Me.rdoGrams.Size = New System.Drawing.Size(61, 48)
        Me.rdoGrams.TabIndex = 34
        Me.rdoGrams.TabStop = True
        Me.rdoGrams.Text = "Grams or mL"
        '
        'rdoOunces
        '
        Me.rdoOunces.Location = New System.Drawing.Point(8, 144)
        Me.rdoOunces.Name = "rdoOunces"
        Me.rdoOunces.Size = New System.Drawing.Size(64, 24)
        Me.rdoOunces.TabIndex = 33
        Me.rdoOunces.Text = "Ounces"
        '
        'txtUnits
        '
        Me.txtUnits.Location = New System.Drawing.Point(144, 96)
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Size = New System.Drawing.Size(72, 24)
        Me.txtUnits.TabIndex = 32
        Me.txtUnits.Text = "Ounces"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(328, 192)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 13)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "908"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(80, 192)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(328, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 13)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "32"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(80, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "0"
        '
        'txtSubSubType
        '
        Me.txtSubSubType.Location = New System.Drawing.Point(88, 64)
        Me.txtSubSubType.Name = "txtSubSubType"
        Me.txtSubSubType.Size = New System.Drawing.Size(152, 20)
        Me.txtSubSubType.TabIndex = 27
        Me.txtSubSubType.Text = ""
        '
        'txtSubType
        '
        Me.txtSubType.Location = New System.Drawing.Point(88, 40)
        Me.txtSubType.Name = "txtSubType"
        Me.txtSubType.Size = New System.Drawing.Size(152, 20)
        Me.txtSubType.TabIndex = 26
        Me.txtSubType.Text = ""
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(88, 16)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(152, 20)
        Me.txtType.TabIndex = 25
        Me.txtType.Text = ""
        '
        'updServing
        '
        Me.updServing.Location = New System.Drawing.Point(88, 96)
        Me.updServing.Maximum = New Decimal(New Integer() {908, 0, 0, 0})
        Me.updServing.Name = "updServing"
        Me.updServing.Size = New System.Drawing.Size(56, 20)
        Me.updServing.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 24)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Serving Size"
        '
        'tbarOz
        '
        Me.tbarOz.Enabled = False
        Me.tbarOz.Location = New System.Drawing.Point(72, 136)
        Me.tbarOz.Maximum = 32
        Me.tbarOz.Name = "tbarOz"
        Me.tbarOz.Size = New System.Drawing.Size(280, 42)
        Me.tbarOz.TabIndex = 9
        Me.tbarOz.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tbargm
        '
        Me.tbargm.AutoSize = False
        Me.tbargm.Location = New System.Drawing.Point(72, 208)
        Me.tbargm.Maximum = 908
        Me.tbargm.Name = "tbargm"
        Me.tbargm.Size = New System.Drawing.Size(280, 42)
        Me.tbargm.TabIndex = 8
        Me.tbargm.TickFrequency = 10
        Me.tbargm.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(272, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "GL"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(248, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "GL(oz)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(248, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "GL(gm)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(272, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "GI"
        '
        'txtGLgr
        '
        Me.txtGLgr.Enabled = False
        Me.txtGLgr.Location = New System.Drawing.Point(296, 88)
        Me.txtGLgr.Name = "txtGLgr"
        Me.txtGLgr.Size = New System.Drawing.Size(56, 20)
        Me.txtGLgr.TabIndex = 3
        Me.txtGLgr.Text = ""
        '
        'txtGLoz
        '
        Me.txtGLoz.Enabled = False
        Me.txtGLoz.Location = New System.Drawing.Point(296, 64)
        Me.txtGLoz.Name = "txtGLoz"
        Me.txtGLoz.Size = New System.Drawing.Size(56, 20)
        Me.txtGLoz.TabIndex = 2
        Me.txtGLoz.Text = ""
        '
        'txtGL
        '
        Me.txtGL.Enabled = False
        Me.txtGL.Location = New System.Drawing.Point(296, 40)
        Me.txtGL.Name = "txtGL"
        Me.txtGL.Size = New System.Drawing.Size(56, 20)
        Me.txtGL.TabIndex = 1
        Me.txtGL.Text = ""
        '
        'txtGI
        '
        Me.txtGI.Enabled = False
        Me.txtGI.Location = New System.Drawing.Point(296, 16)
        Me.txtGI.Name = "txtGI"
        Me.txtGI.Size = New System.Drawing.Size(56, 20)
        Me.txtGI.TabIndex = 0
        Me.txtGI.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Sub Sub Type"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Sub Type"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Type"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=C:/Glyco" & _
            ".mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";J" & _
            "et OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engine Type=5;J" & _
            "et OLEDB:Database Locking Mode=0;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Gl" & _
            "obal Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create Sys" & _
            "tem Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale " & _
            "on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=Fal" & _
            "se"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5})
        Me.MenuItem2.Text = "&Help"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "&About"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Number, Me.GI, Me.Description})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(8, 88)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(408, 432)
        Me.ListView1.TabIndex = 22
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Number
        '
        Me.Number.Text = "Number"
        Me.Number.Width = 0
        '
        'GI
        '
        Me.GI.Text = "GI"
        Me.GI.Width = 25
        '
        'Description
        '
        Me.Description.Text = "Description"
        Me.Description.Width = 404
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(576, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(88, 16)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "Advanced"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(256, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2, 80)
        Me.Panel1.TabIndex = 24
        '
        'updGI
        '
        Me.updGI.Location = New System.Drawing.Point(576, 40)
        Me.updGI.Name = "updGI"
        Me.updGI.Size = New System.Drawing.Size(56, 20)
        Me.updGI.TabIndex = 25
        '
        'lblGISearch
        '
        Me.lblGISearch.AutoSize = True
        Me.lblGISearch.Location = New System.Drawing.Point(328, 48)
        Me.lblGISearch.Name = "lblGISearch"
        Me.lblGISearch.Size = New System.Drawing.Size(82, 13)
        Me.lblGISearch.TabIndex = 26
        Me.lblGISearch.Text = "Glycemic Index"
        '
        'rdoLess
        '
        Me.rdoLess.Location = New System.Drawing.Point(424, 40)
        Me.rdoLess.Name = "rdoLess"
        Me.rdoLess.Size = New System.Drawing.Size(32, 24)
        Me.rdoLess.TabIndex = 27
        Me.rdoLess.Text = "<"
        '
        'rdoEqual
        '
        Me.rdoEqual.Checked = True
        Me.rdoEqual.Location = New System.Drawing.Point(480, 40)
        Me.rdoEqual.Name = "rdoEqual"
        Me.rdoEqual.Size = New System.Drawing.Size(32, 24)
        Me.rdoEqual.TabIndex = 28
        Me.rdoEqual.TabStop = True
        Me.rdoEqual.Text = "="
        '
        'rdoGreat
        '
        Me.rdoGreat.Location = New System.Drawing.Point(528, 40)
        Me.rdoGreat.Name = "rdoGreat"
        Me.rdoGreat.Size = New System.Drawing.Size(32, 24)
        Me.rdoGreat.TabIndex = 29
        Me.rdoGreat.Text = ">"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "&Buy Full Version"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(816, 533)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoGreat, Me.rdoEqual, Me.rdoLess, Me.lblGISearch, Me.updGI, Me.Panel1, Me.CheckBox1, Me.ListView1, Me.GroupBox4, Me.btnSearch, Me.Label9, Me.txtSearch, Me.Label7, Me.ComboBox3, Me.Label6, Me.Type, Me.GroupBox2, Me.GroupBox1, Me.ComboBox2, Me.ComboBox1, Me.GroupBox3})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Glycemic Load"
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlIndex2.ResumeLayout(False)
        Me.pnlIndex.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pnlLoad2.ResumeLayout(False)
        Me.pnlLoad.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.pnlLoad1002.ResumeLayout(False)
        Me.pnlLoad100.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.updServing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbarOz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbargm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updGI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
