Option Strict Off
Option Explicit On
Partial Public Class frmVIAmain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmVIAmain))
		Me.tmrReadCommPort = New System.Windows.Forms.Timer(components)
		Me.TabControl1 = New System.Windows.Forms.TabControl
		Me.TabPage2 = New System.Windows.Forms.TabPage
		Me.lblUnitType = New System.Windows.Forms.Label
		Me.btnClearArch = New System.Windows.Forms.Button
		Me.btnDrawArchives = New System.Windows.Forms.Button
		Me.btnDrawS = New System.Windows.Forms.Button
		Me.btnAll = New System.Windows.Forms.Button
		Me.TabPage4 = New System.Windows.Forms.TabPage
		Me.lblMemory2 = New System.Windows.Forms.Label
		Me.btnM24 = New System.Windows.Forms.Button
		Me.btnM23 = New System.Windows.Forms.Button
		Me.btnM22 = New System.Windows.Forms.Button
		Me.btnM21 = New System.Windows.Forms.Button
		Me.btnM20 = New System.Windows.Forms.Button
		Me.btnM19 = New System.Windows.Forms.Button
		Me.btnM18 = New System.Windows.Forms.Button
		Me.btnM17 = New System.Windows.Forms.Button
		Me.lblMemory1 = New System.Windows.Forms.Label
		Me.lblCommandConfirm = New System.Windows.Forms.Label
		Me.txtStatus = New System.Windows.Forms.TextBox
		Me.btnClear = New System.Windows.Forms.Button
		Me.btmM16 = New System.Windows.Forms.Button
		Me.btmM15 = New System.Windows.Forms.Button
		Me.btmM14 = New System.Windows.Forms.Button
		Me.btmM13 = New System.Windows.Forms.Button
		Me.btmM12 = New System.Windows.Forms.Button
		Me.btmM11 = New System.Windows.Forms.Button
		Me.btmM10 = New System.Windows.Forms.Button
		Me.btmM9 = New System.Windows.Forms.Button
		Me.btmM8 = New System.Windows.Forms.Button
		Me.btmM7 = New System.Windows.Forms.Button
		Me.btmM6 = New System.Windows.Forms.Button
		Me.btmM5 = New System.Windows.Forms.Button
		Me.btmM4 = New System.Windows.Forms.Button
		Me.btmM3 = New System.Windows.Forms.Button
		Me.btmM2 = New System.Windows.Forms.Button
		Me.btnM1 = New System.Windows.Forms.Button
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.btnZzero = New System.Windows.Forms.Button
		Me.txtZzero = New System.Windows.Forms.TextBox
		Me.lblZzero = New System.Windows.Forms.Label
		Me.cmbGain = New System.Windows.Forms.ComboBox
		Me.lblGain = New System.Windows.Forms.Label
		Me.btnWidth = New System.Windows.Forms.Button
		Me.txtW = New System.Windows.Forms.TextBox
		Me.txtFc = New System.Windows.Forms.TextBox
		Me.lblWidth = New System.Windows.Forms.Label
		Me.btnFc = New System.Windows.Forms.Button
		Me.lblFc = New System.Windows.Forms.Label
		Me.TabPage3 = New System.Windows.Forms.TabPage
		Me.cmbBaudRate = New System.Windows.Forms.ComboBox
		Me.lblBaudRate = New System.Windows.Forms.Label
		Me.lblComPort = New System.Windows.Forms.Label
		Me.cmbComPort = New System.Windows.Forms.ComboBox
		Me.btnPoll = New System.Windows.Forms.Button
		Me.lblWInfo = New System.Windows.Forms.Label
		Me.txtWidth = New System.Windows.Forms.TextBox
		Me.lblFcInfo = New System.Windows.Forms.Label
		Me.txtFcInfo = New System.Windows.Forms.TextBox
		Me.SaveDlgAll = New System.Windows.Forms.SaveFileDialog
		Me.lblModeInfo = New System.Windows.Forms.Label
		Me.txtUnitType = New System.Windows.Forms.TextBox
		Me.txtZzeroInfo = New System.Windows.Forms.TextBox
		Me.lblZzeroInfo = New System.Windows.Forms.Label
		Me.txtNumberofPointsInfo = New System.Windows.Forms.TextBox
		Me.lblNumberOfPointsInfo = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.mnuMainFile = New System.Windows.Forms.MenuItem
		Me.mnuExit = New System.Windows.Forms.MenuItem
		Me.mnuPlot = New System.Windows.Forms.MenuItem
		Me.mnuNewPlot = New System.Windows.Forms.MenuItem
		Me.mnuExistPlot = New System.Windows.Forms.MenuItem
		Me.mnuArchivedPlots = New System.Windows.Forms.MenuItem
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.mnuHelpandSupport = New System.Windows.Forms.MenuItem
		Me.mnuAbout = New System.Windows.Forms.MenuItem
		Me.OpenFileDialogArchives = New System.Windows.Forms.OpenFileDialog
		Me.TabControl1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.TabPage4.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		Me.SuspendLayout()
		'
		'tmrReadCommPort
		'
		Me.tmrReadCommPort.Interval = 75
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Controls.Add(Me.TabPage4)
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage3)
		Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabControl1.Location = New System.Drawing.Point(9, 9)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(551, 359)
		Me.TabControl1.TabIndex = 14
		'
		'TabPage2
		'
		Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.TabPage2.Controls.Add(Me.lblUnitType)
		Me.TabPage2.Controls.Add(Me.btnClearArch)
		Me.TabPage2.Controls.Add(Me.btnDrawArchives)
		Me.TabPage2.Controls.Add(Me.btnDrawS)
		Me.TabPage2.Controls.Add(Me.btnAll)
		Me.TabPage2.Location = New System.Drawing.Point(4, 25)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(543, 330)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Get and Display Data Plots"
		'
		'lblUnitType
		'
		Me.lblUnitType.BackColor = System.Drawing.SystemColors.Control
		Me.lblUnitType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblUnitType.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUnitType.Location = New System.Drawing.Point(24, 288)
		Me.lblUnitType.Name = "lblUnitType"
		Me.lblUnitType.Size = New System.Drawing.Size(496, 28)
		Me.lblUnitType.TabIndex = 23
		Me.lblUnitType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnClearArch
		'
		Me.btnClearArch.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnClearArch.Location = New System.Drawing.Point(152, 208)
		Me.btnClearArch.Name = "btnClearArch"
		Me.btnClearArch.Size = New System.Drawing.Size(176, 24)
		Me.btnClearArch.TabIndex = 7
		Me.btnClearArch.Text = "Clear Chart Window Settings"
		'
		'btnDrawArchives
		'
		Me.btnDrawArchives.Location = New System.Drawing.Point(160, 120)
		Me.btnDrawArchives.Name = "btnDrawArchives"
		Me.btnDrawArchives.Size = New System.Drawing.Size(160, 24)
		Me.btnDrawArchives.TabIndex = 2
		Me.btnDrawArchives.Text = "Work with Archived Plots"
		'
		'btnDrawS
		'
		Me.btnDrawS.Enabled = False
		Me.btnDrawS.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDrawS.Location = New System.Drawing.Point(160, 72)
		Me.btnDrawS.Name = "btnDrawS"
		Me.btnDrawS.Size = New System.Drawing.Size(144, 24)
		Me.btnDrawS.TabIndex = 1
		Me.btnDrawS.Text = "Show New Plot"
		'
		'btnAll
		'
		Me.btnAll.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAll.Location = New System.Drawing.Point(160, 24)
		Me.btnAll.Name = "btnAll"
		Me.btnAll.Size = New System.Drawing.Size(144, 24)
		Me.btnAll.TabIndex = 0
		Me.btnAll.Text = "Get New Plot"
		'
		'TabPage4
		'
		Me.TabPage4.Controls.Add(Me.lblMemory2)
		Me.TabPage4.Controls.Add(Me.btnM24)
		Me.TabPage4.Controls.Add(Me.btnM23)
		Me.TabPage4.Controls.Add(Me.btnM22)
		Me.TabPage4.Controls.Add(Me.btnM21)
		Me.TabPage4.Controls.Add(Me.btnM20)
		Me.TabPage4.Controls.Add(Me.btnM19)
		Me.TabPage4.Controls.Add(Me.btnM18)
		Me.TabPage4.Controls.Add(Me.btnM17)
		Me.TabPage4.Controls.Add(Me.lblMemory1)
		Me.TabPage4.Controls.Add(Me.lblCommandConfirm)
		Me.TabPage4.Controls.Add(Me.txtStatus)
		Me.TabPage4.Controls.Add(Me.btnClear)
		Me.TabPage4.Controls.Add(Me.btmM16)
		Me.TabPage4.Controls.Add(Me.btmM15)
		Me.TabPage4.Controls.Add(Me.btmM14)
		Me.TabPage4.Controls.Add(Me.btmM13)
		Me.TabPage4.Controls.Add(Me.btmM12)
		Me.TabPage4.Controls.Add(Me.btmM11)
		Me.TabPage4.Controls.Add(Me.btmM10)
		Me.TabPage4.Controls.Add(Me.btmM9)
		Me.TabPage4.Controls.Add(Me.btmM8)
		Me.TabPage4.Controls.Add(Me.btmM7)
		Me.TabPage4.Controls.Add(Me.btmM6)
		Me.TabPage4.Controls.Add(Me.btmM5)
		Me.TabPage4.Controls.Add(Me.btmM4)
		Me.TabPage4.Controls.Add(Me.btmM3)
		Me.TabPage4.Controls.Add(Me.btmM2)
		Me.TabPage4.Controls.Add(Me.btnM1)
		Me.TabPage4.Location = New System.Drawing.Point(4, 25)
		Me.TabPage4.Name = "TabPage4"
		Me.TabPage4.Size = New System.Drawing.Size(543, 330)
		Me.TabPage4.TabIndex = 3
		Me.TabPage4.Text = "Memory Utilities"
		'
		'lblMemory2
		'
		Me.lblMemory2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblMemory2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMemory2.Location = New System.Drawing.Point(136, 8)
		Me.lblMemory2.Name = "lblMemory2"
		Me.lblMemory2.Size = New System.Drawing.Size(104, 40)
		Me.lblMemory2.TabIndex = 38
		Me.lblMemory2.Text = "Unit Setup/Point Retrieval"
		Me.lblMemory2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnM24
		'
		Me.btnM24.Location = New System.Drawing.Point(192, 152)
		Me.btnM24.Name = "btnM24"
		Me.btnM24.Size = New System.Drawing.Size(40, 24)
		Me.btnM24.TabIndex = 33
		Me.btnM24.Text = "M24"
		'
		'btnM23
		'
		Me.btnM23.Location = New System.Drawing.Point(192, 120)
		Me.btnM23.Name = "btnM23"
		Me.btnM23.Size = New System.Drawing.Size(40, 24)
		Me.btnM23.TabIndex = 32
		Me.btnM23.Text = "M23"
		'
		'btnM22
		'
		Me.btnM22.Location = New System.Drawing.Point(192, 88)
		Me.btnM22.Name = "btnM22"
		Me.btnM22.Size = New System.Drawing.Size(40, 24)
		Me.btnM22.TabIndex = 31
		Me.btnM22.Text = "M22"
		'
		'btnM21
		'
		Me.btnM21.Location = New System.Drawing.Point(192, 56)
		Me.btnM21.Name = "btnM21"
		Me.btnM21.Size = New System.Drawing.Size(40, 24)
		Me.btnM21.TabIndex = 30
		Me.btnM21.Text = "M21"
		'
		'btnM20
		'
		Me.btnM20.Location = New System.Drawing.Point(144, 152)
		Me.btnM20.Name = "btnM20"
		Me.btnM20.Size = New System.Drawing.Size(40, 24)
		Me.btnM20.TabIndex = 25
		Me.btnM20.Text = "M20"
		'
		'btnM19
		'
		Me.btnM19.Location = New System.Drawing.Point(144, 120)
		Me.btnM19.Name = "btnM19"
		Me.btnM19.Size = New System.Drawing.Size(40, 24)
		Me.btnM19.TabIndex = 24
		Me.btnM19.Text = "M19"
		'
		'btnM18
		'
		Me.btnM18.Location = New System.Drawing.Point(144, 88)
		Me.btnM18.Name = "btnM18"
		Me.btnM18.Size = New System.Drawing.Size(40, 24)
		Me.btnM18.TabIndex = 23
		Me.btnM18.Text = "M18"
		'
		'btnM17
		'
		Me.btnM17.Location = New System.Drawing.Point(144, 56)
		Me.btnM17.Name = "btnM17"
		Me.btnM17.Size = New System.Drawing.Size(40, 24)
		Me.btnM17.TabIndex = 22
		Me.btnM17.Text = "M17"
		'
		'lblMemory1
		'
		Me.lblMemory1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblMemory1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMemory1.Location = New System.Drawing.Point(8, 8)
		Me.lblMemory1.Name = "lblMemory1"
		Me.lblMemory1.Size = New System.Drawing.Size(104, 40)
		Me.lblMemory1.TabIndex = 21
		Me.lblMemory1.Text = "Unit Setup Retrieval"
		Me.lblMemory1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCommandConfirm
		'
		Me.lblCommandConfirm.BackColor = System.Drawing.SystemColors.Control
		Me.lblCommandConfirm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCommandConfirm.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCommandConfirm.Location = New System.Drawing.Point(328, 8)
		Me.lblCommandConfirm.Name = "lblCommandConfirm"
		Me.lblCommandConfirm.Size = New System.Drawing.Size(140, 32)
		Me.lblCommandConfirm.TabIndex = 18
		Me.lblCommandConfirm.Text = "Command  Confirmation Console"
		Me.lblCommandConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblCommandConfirm.Visible = False
		'
		'txtStatus
		'
		Me.txtStatus.AccessibleDescription = "TextBox to display information and status."
		Me.txtStatus.AccessibleName = "Status TextBox"
		Me.txtStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStatus.Location = New System.Drawing.Point(264, 48)
		Me.txtStatus.Multiline = True
		Me.txtStatus.Name = "txtStatus"
		Me.txtStatus.ReadOnly = True
		Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txtStatus.Size = New System.Drawing.Size(272, 240)
		Me.txtStatus.TabIndex = 20
		Me.txtStatus.Text = ""
		Me.txtStatus.Visible = False
		'
		'btnClear
		'
		Me.btnClear.AccessibleDescription = "Button to clear the status text box."
		Me.btnClear.AccessibleName = "Clear Button"
		Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnClear.Location = New System.Drawing.Point(360, 296)
		Me.btnClear.Name = "btnClear"
		Me.btnClear.Size = New System.Drawing.Size(75, 28)
		Me.btnClear.TabIndex = 19
		Me.btnClear.Text = "&Clear"
		Me.btnClear.Visible = False
		'
		'btmM16
		'
		Me.btmM16.Location = New System.Drawing.Point(64, 280)
		Me.btmM16.Name = "btmM16"
		Me.btmM16.Size = New System.Drawing.Size(40, 24)
		Me.btmM16.TabIndex = 15
		Me.btmM16.Text = "M16"
		'
		'btmM15
		'
		Me.btmM15.Location = New System.Drawing.Point(64, 248)
		Me.btmM15.Name = "btmM15"
		Me.btmM15.Size = New System.Drawing.Size(40, 24)
		Me.btmM15.TabIndex = 14
		Me.btmM15.Text = "M15"
		'
		'btmM14
		'
		Me.btmM14.Location = New System.Drawing.Point(64, 216)
		Me.btmM14.Name = "btmM14"
		Me.btmM14.Size = New System.Drawing.Size(40, 24)
		Me.btmM14.TabIndex = 13
		Me.btmM14.Text = "M14"
		'
		'btmM13
		'
		Me.btmM13.Location = New System.Drawing.Point(64, 184)
		Me.btmM13.Name = "btmM13"
		Me.btmM13.Size = New System.Drawing.Size(40, 24)
		Me.btmM13.TabIndex = 12
		Me.btmM13.Text = "M13"
		'
		'btmM12
		'
		Me.btmM12.Location = New System.Drawing.Point(64, 152)
		Me.btmM12.Name = "btmM12"
		Me.btmM12.Size = New System.Drawing.Size(40, 24)
		Me.btmM12.TabIndex = 11
		Me.btmM12.Text = "M12"
		'
		'btmM11
		'
		Me.btmM11.Location = New System.Drawing.Point(64, 120)
		Me.btmM11.Name = "btmM11"
		Me.btmM11.Size = New System.Drawing.Size(40, 24)
		Me.btmM11.TabIndex = 10
		Me.btmM11.Text = "M11"
		'
		'btmM10
		'
		Me.btmM10.Location = New System.Drawing.Point(64, 88)
		Me.btmM10.Name = "btmM10"
		Me.btmM10.Size = New System.Drawing.Size(40, 24)
		Me.btmM10.TabIndex = 9
		Me.btmM10.Text = "M10"
		'
		'btmM9
		'
		Me.btmM9.Location = New System.Drawing.Point(64, 56)
		Me.btmM9.Name = "btmM9"
		Me.btmM9.Size = New System.Drawing.Size(40, 24)
		Me.btmM9.TabIndex = 8
		Me.btmM9.Text = "M09"
		'
		'btmM8
		'
		Me.btmM8.Location = New System.Drawing.Point(16, 280)
		Me.btmM8.Name = "btmM8"
		Me.btmM8.Size = New System.Drawing.Size(40, 24)
		Me.btmM8.TabIndex = 7
		Me.btmM8.Text = "M08"
		'
		'btmM7
		'
		Me.btmM7.Location = New System.Drawing.Point(16, 248)
		Me.btmM7.Name = "btmM7"
		Me.btmM7.Size = New System.Drawing.Size(40, 24)
		Me.btmM7.TabIndex = 6
		Me.btmM7.Text = "M07"
		'
		'btmM6
		'
		Me.btmM6.Location = New System.Drawing.Point(16, 216)
		Me.btmM6.Name = "btmM6"
		Me.btmM6.Size = New System.Drawing.Size(40, 24)
		Me.btmM6.TabIndex = 5
		Me.btmM6.Text = "M06"
		'
		'btmM5
		'
		Me.btmM5.Location = New System.Drawing.Point(16, 184)
		Me.btmM5.Name = "btmM5"
		Me.btmM5.Size = New System.Drawing.Size(40, 24)
		Me.btmM5.TabIndex = 4
		Me.btmM5.Text = "M05"
		'
		'btmM4
		'
		Me.btmM4.Location = New System.Drawing.Point(16, 152)
		Me.btmM4.Name = "btmM4"
		Me.btmM4.Size = New System.Drawing.Size(40, 24)
		Me.btmM4.TabIndex = 3
		Me.btmM4.Text = "M04"
		'
		'btmM3
		'
		Me.btmM3.Location = New System.Drawing.Point(16, 120)
		Me.btmM3.Name = "btmM3"
		Me.btmM3.Size = New System.Drawing.Size(40, 24)
		Me.btmM3.TabIndex = 2
		Me.btmM3.Text = "M03"
		'
		'btmM2
		'
		Me.btmM2.Location = New System.Drawing.Point(16, 88)
		Me.btmM2.Name = "btmM2"
		Me.btmM2.Size = New System.Drawing.Size(40, 24)
		Me.btmM2.TabIndex = 1
		Me.btmM2.Text = "M02"
		'
		'btnM1
		'
		Me.btnM1.Location = New System.Drawing.Point(16, 56)
		Me.btnM1.Name = "btnM1"
		Me.btnM1.Size = New System.Drawing.Size(40, 24)
		Me.btnM1.TabIndex = 0
		Me.btnM1.Text = "M01"
		'
		'TabPage1
		'
		Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.TabPage1.Controls.Add(Me.btnZzero)
		Me.TabPage1.Controls.Add(Me.txtZzero)
		Me.TabPage1.Controls.Add(Me.lblZzero)
		Me.TabPage1.Controls.Add(Me.cmbGain)
		Me.TabPage1.Controls.Add(Me.lblGain)
		Me.TabPage1.Controls.Add(Me.btnWidth)
		Me.TabPage1.Controls.Add(Me.txtW)
		Me.TabPage1.Controls.Add(Me.txtFc)
		Me.TabPage1.Controls.Add(Me.lblWidth)
		Me.TabPage1.Controls.Add(Me.btnFc)
		Me.TabPage1.Controls.Add(Me.lblFc)
		Me.TabPage1.Location = New System.Drawing.Point(4, 25)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(543, 330)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Set Fc & Width"
		'
		'btnZzero
		'
		Me.btnZzero.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnZzero.Location = New System.Drawing.Point(256, 184)
		Me.btnZzero.Name = "btnZzero"
		Me.btnZzero.Size = New System.Drawing.Size(75, 24)
		Me.btnZzero.TabIndex = 30
		Me.btnZzero.Text = "Send  Zo"
		'
		'txtZzero
		'
		Me.txtZzero.AccessibleDescription = "TextBox to enter user command."
		Me.txtZzero.AccessibleName = "User Command TextBox"
		Me.txtZzero.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtZzero.Location = New System.Drawing.Point(240, 152)
		Me.txtZzero.Name = "txtZzero"
		Me.txtZzero.Size = New System.Drawing.Size(104, 21)
		Me.txtZzero.TabIndex = 29
		Me.txtZzero.Text = ""
		'
		'lblZzero
		'
		Me.lblZzero.BackColor = System.Drawing.SystemColors.Control
		Me.lblZzero.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblZzero.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblZzero.Location = New System.Drawing.Point(8, 152)
		Me.lblZzero.Name = "lblZzero"
		Me.lblZzero.Size = New System.Drawing.Size(224, 28)
		Me.lblZzero.TabIndex = 31
		Me.lblZzero.Text = "Enter Zo"
		Me.lblZzero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmbGain
		'
		Me.cmbGain.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cmbGain.Items.AddRange(New Object() {"BRAVO", "BRAVO II"})
		Me.cmbGain.Location = New System.Drawing.Point(40, 248)
		Me.cmbGain.Name = "cmbGain"
		Me.cmbGain.Size = New System.Drawing.Size(64, 24)
		Me.cmbGain.TabIndex = 28
		Me.cmbGain.Visible = False
		'
		'lblGain
		'
		Me.lblGain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblGain.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGain.Location = New System.Drawing.Point(8, 216)
		Me.lblGain.Name = "lblGain"
		Me.lblGain.Size = New System.Drawing.Size(120, 24)
		Me.lblGain.TabIndex = 27
		Me.lblGain.Text = "Select Unit Type"
		Me.lblGain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblGain.Visible = False
		'
		'btnWidth
		'
		Me.btnWidth.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnWidth.Location = New System.Drawing.Point(256, 112)
		Me.btnWidth.Name = "btnWidth"
		Me.btnWidth.Size = New System.Drawing.Size(75, 24)
		Me.btnWidth.TabIndex = 4
		Me.btnWidth.Text = "Send W"
		'
		'txtW
		'
		Me.txtW.AccessibleDescription = "TextBox to enter user command."
		Me.txtW.AccessibleName = "User Command TextBox"
		Me.txtW.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtW.Location = New System.Drawing.Point(240, 80)
		Me.txtW.Name = "txtW"
		Me.txtW.Size = New System.Drawing.Size(104, 21)
		Me.txtW.TabIndex = 3
		Me.txtW.Text = ""
		'
		'txtFc
		'
		Me.txtFc.AccessibleDescription = "TextBox to enter user command."
		Me.txtFc.AccessibleName = "User Command TextBox"
		Me.txtFc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFc.Location = New System.Drawing.Point(240, 8)
		Me.txtFc.Name = "txtFc"
		Me.txtFc.Size = New System.Drawing.Size(104, 21)
		Me.txtFc.TabIndex = 1
		Me.txtFc.Text = ""
		'
		'lblWidth
		'
		Me.lblWidth.BackColor = System.Drawing.SystemColors.Control
		Me.lblWidth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblWidth.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWidth.Location = New System.Drawing.Point(8, 80)
		Me.lblWidth.Name = "lblWidth"
		Me.lblWidth.Size = New System.Drawing.Size(224, 28)
		Me.lblWidth.TabIndex = 22
		Me.lblWidth.Text = "Pick a Sweep Width in KHz"
		Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnFc
		'
		Me.btnFc.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnFc.Location = New System.Drawing.Point(256, 40)
		Me.btnFc.Name = "btnFc"
		Me.btnFc.Size = New System.Drawing.Size(75, 24)
		Me.btnFc.TabIndex = 2
		Me.btnFc.Text = "Send Fc"
		'
		'lblFc
		'
		Me.lblFc.BackColor = System.Drawing.SystemColors.Control
		Me.lblFc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblFc.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFc.Location = New System.Drawing.Point(9, 9)
		Me.lblFc.Name = "lblFc"
		Me.lblFc.Size = New System.Drawing.Size(225, 28)
		Me.lblFc.TabIndex = 9
		Me.lblFc.Text = "Enter Center Frequency (Fc in KHz)"
		Me.lblFc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TabPage3
		'
		Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.TabPage3.Controls.Add(Me.cmbBaudRate)
		Me.TabPage3.Controls.Add(Me.lblBaudRate)
		Me.TabPage3.Controls.Add(Me.lblComPort)
		Me.TabPage3.Controls.Add(Me.cmbComPort)
		Me.TabPage3.Controls.Add(Me.btnPoll)
		Me.TabPage3.Location = New System.Drawing.Point(4, 25)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(543, 330)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "COM Port Utilities"
		'
		'cmbBaudRate
		'
		Me.cmbBaudRate.Items.AddRange(New Object() {"4800", "9600", "19200", "28800", "57600"})
		Me.cmbBaudRate.Location = New System.Drawing.Point(186, 56)
		Me.cmbBaudRate.Name = "cmbBaudRate"
		Me.cmbBaudRate.Size = New System.Drawing.Size(121, 24)
		Me.cmbBaudRate.TabIndex = 3
		Me.cmbBaudRate.Text = "57600"
		'
		'lblBaudRate
		'
		Me.lblBaudRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblBaudRate.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBaudRate.Location = New System.Drawing.Point(168, 16)
		Me.lblBaudRate.Name = "lblBaudRate"
		Me.lblBaudRate.Size = New System.Drawing.Size(144, 32)
		Me.lblBaudRate.TabIndex = 2
		Me.lblBaudRate.Text = "Pick a BaudRate          (Default 57600)"
		Me.lblBaudRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblComPort
		'
		Me.lblComPort.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblComPort.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblComPort.Location = New System.Drawing.Point(16, 16)
		Me.lblComPort.Name = "lblComPort"
		Me.lblComPort.Size = New System.Drawing.Size(144, 32)
		Me.lblComPort.TabIndex = 1
		Me.lblComPort.Text = "Pick a COM port          (Default COM 1)"
		Me.lblComPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmbComPort
		'
		Me.cmbComPort.Items.AddRange(New Object() {"COM 1", "COM 2", "COM 3", "COM 4", "COM 5", "COM 6", "COM 7", "COM 8"})
		Me.cmbComPort.Location = New System.Drawing.Point(24, 56)
		Me.cmbComPort.Name = "cmbComPort"
		Me.cmbComPort.Size = New System.Drawing.Size(121, 24)
		Me.cmbComPort.TabIndex = 0
		Me.cmbComPort.Text = "COM1"
		'
		'btnPoll
		'
		Me.btnPoll.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnPoll.Location = New System.Drawing.Point(232, 288)
		Me.btnPoll.Name = "btnPoll"
		Me.btnPoll.Size = New System.Drawing.Size(88, 24)
		Me.btnPoll.TabIndex = 29
		Me.btnPoll.Text = "Poll Unit"
		'
		'lblWInfo
		'
		Me.lblWInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblWInfo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWInfo.Location = New System.Drawing.Point(568, 72)
		Me.lblWInfo.Name = "lblWInfo"
		Me.lblWInfo.Size = New System.Drawing.Size(120, 24)
		Me.lblWInfo.TabIndex = 26
		Me.lblWInfo.Text = "Active Width (Hz)"
		Me.lblWInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtWidth
		'
		Me.txtWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtWidth.Location = New System.Drawing.Point(568, 96)
		Me.txtWidth.Name = "txtWidth"
		Me.txtWidth.ReadOnly = True
		Me.txtWidth.Size = New System.Drawing.Size(120, 20)
		Me.txtWidth.TabIndex = 25
		Me.txtWidth.Text = ""
		'
		'lblFcInfo
		'
		Me.lblFcInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblFcInfo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFcInfo.Location = New System.Drawing.Point(576, 8)
		Me.lblFcInfo.Name = "lblFcInfo"
		Me.lblFcInfo.Size = New System.Drawing.Size(104, 24)
		Me.lblFcInfo.TabIndex = 27
		Me.lblFcInfo.Text = "Active Fc (Hz)"
		Me.lblFcInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtFcInfo
		'
		Me.txtFcInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFcInfo.Location = New System.Drawing.Point(568, 32)
		Me.txtFcInfo.Name = "txtFcInfo"
		Me.txtFcInfo.ReadOnly = True
		Me.txtFcInfo.Size = New System.Drawing.Size(120, 20)
		Me.txtFcInfo.TabIndex = 28
		Me.txtFcInfo.Text = ""
		'
		'SaveDlgAll
		'
		Me.SaveDlgAll.DefaultExt = "*.xls"
		Me.SaveDlgAll.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
		'
		'lblModeInfo
		'
		Me.lblModeInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblModeInfo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblModeInfo.Location = New System.Drawing.Point(568, 136)
		Me.lblModeInfo.Name = "lblModeInfo"
		Me.lblModeInfo.Size = New System.Drawing.Size(120, 24)
		Me.lblModeInfo.TabIndex = 30
		Me.lblModeInfo.Text = "Unit Type"
		Me.lblModeInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtUnitType
		'
		Me.txtUnitType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtUnitType.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.txtUnitType.Location = New System.Drawing.Point(568, 160)
		Me.txtUnitType.Name = "txtUnitType"
		Me.txtUnitType.ReadOnly = True
		Me.txtUnitType.Size = New System.Drawing.Size(120, 20)
		Me.txtUnitType.TabIndex = 31
		Me.txtUnitType.Text = ""
		'
		'txtZzeroInfo
		'
		Me.txtZzeroInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtZzeroInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtZzeroInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.txtZzeroInfo.Location = New System.Drawing.Point(568, 224)
		Me.txtZzeroInfo.Name = "txtZzeroInfo"
		Me.txtZzeroInfo.ReadOnly = True
		Me.txtZzeroInfo.Size = New System.Drawing.Size(120, 21)
		Me.txtZzeroInfo.TabIndex = 33
		Me.txtZzeroInfo.Text = ""
		Me.txtZzeroInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblZzeroInfo
		'
		Me.lblZzeroInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblZzeroInfo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblZzeroInfo.Location = New System.Drawing.Point(568, 200)
		Me.lblZzeroInfo.Name = "lblZzeroInfo"
		Me.lblZzeroInfo.Size = New System.Drawing.Size(120, 24)
		Me.lblZzeroInfo.TabIndex = 32
		Me.lblZzeroInfo.Text = "Zo"
		Me.lblZzeroInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtNumberofPointsInfo
		'
		Me.txtNumberofPointsInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtNumberofPointsInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNumberofPointsInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.txtNumberofPointsInfo.Location = New System.Drawing.Point(568, 288)
		Me.txtNumberofPointsInfo.Name = "txtNumberofPointsInfo"
		Me.txtNumberofPointsInfo.ReadOnly = True
		Me.txtNumberofPointsInfo.Size = New System.Drawing.Size(120, 21)
		Me.txtNumberofPointsInfo.TabIndex = 35
		Me.txtNumberofPointsInfo.Text = ""
		Me.txtNumberofPointsInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblNumberOfPointsInfo
		'
		Me.lblNumberOfPointsInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNumberOfPointsInfo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNumberOfPointsInfo.Location = New System.Drawing.Point(568, 264)
		Me.lblNumberOfPointsInfo.Name = "lblNumberOfPointsInfo"
		Me.lblNumberOfPointsInfo.Size = New System.Drawing.Size(120, 24)
		Me.lblNumberOfPointsInfo.TabIndex = 34
		Me.lblNumberOfPointsInfo.Text = "Sweep Points"
		Me.lblNumberOfPointsInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMainFile, Me.mnuPlot, Me.mnuHelp})
		'
		'mnuMainFile
		'
		Me.mnuMainFile.Index = 0
		Me.mnuMainFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExit})
		Me.mnuMainFile.Text = "File"
		'
		'mnuExit
		'
		Me.mnuExit.Index = 0
		Me.mnuExit.Text = "Exit"
		'
		'mnuPlot
		'
		Me.mnuPlot.Index = 1
		Me.mnuPlot.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewPlot, Me.mnuExistPlot, Me.mnuArchivedPlots})
		Me.mnuPlot.Text = "Plot"
		'
		'mnuNewPlot
		'
		Me.mnuNewPlot.Index = 0
		Me.mnuNewPlot.Text = "Get New Plot"
		'
		'mnuExistPlot
		'
		Me.mnuExistPlot.Index = 1
		Me.mnuExistPlot.Text = "Show New Plot"
		'
		'mnuArchivedPlots
		'
		Me.mnuArchivedPlots.Index = 2
		Me.mnuArchivedPlots.Text = "Work with Archived Plots"
		'
		'mnuHelp
		'
		Me.mnuHelp.Index = 2
		Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpandSupport, Me.mnuAbout})
		Me.mnuHelp.Text = "Help"
		'
		'mnuHelpandSupport
		'
		Me.mnuHelpandSupport.Index = 0
		Me.mnuHelpandSupport.Text = "Help and Support Center"
		'
		'mnuAbout
		'
		Me.mnuAbout.Index = 1
		Me.mnuAbout.Text = "About Bravo PC Vission"
		'
		'OpenFileDialogArchives
		'
		Me.OpenFileDialogArchives.Filter = "Archived Files (*.garmerex)|*.garmerex"
		Me.OpenFileDialogArchives.Title = "Open Archived File"
		'
		'frmVIAmain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(692, 406)
		Me.Controls.Add(Me.txtNumberofPointsInfo)
		Me.Controls.Add(Me.lblNumberOfPointsInfo)
		Me.Controls.Add(Me.txtZzeroInfo)
		Me.Controls.Add(Me.lblZzeroInfo)
		Me.Controls.Add(Me.txtUnitType)
		Me.Controls.Add(Me.lblModeInfo)
		Me.Controls.Add(Me.txtFcInfo)
		Me.Controls.Add(Me.lblFcInfo)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.lblWInfo)
		Me.Controls.Add(Me.txtWidth)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximumSize = New System.Drawing.Size(700, 450)
		Me.Menu = Me.MainMenu1
		Me.MinimumSize = New System.Drawing.Size(700, 440)
		Me.Name = "frmVIAmain"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "BRAVO PC Vision                                                 GARMEREX Technolo" & _
		"gy "
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage4.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
