Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.tlpMenu = New System.Windows.Forms.TableLayoutPanel
        Me.btnStackLight = New System.Windows.Forms.Button
        Me.btnSecurity = New System.Windows.Forms.Button
        Me.btnRFIDReader = New System.Windows.Forms.Button
        Me.btnGeneral = New System.Windows.Forms.Button
        Me.lblSubject = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.cbEnableAnt3 = New System.Windows.Forms.CheckBox
        Me.cbEnableAnt2 = New System.Windows.Forms.CheckBox
        Me.txtToAddress = New System.Windows.Forms.TextBox
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.cbEnableAnt4 = New System.Windows.Forms.CheckBox
        Me.btnSendTestEmail = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblHostIPAdrs = New System.Windows.Forms.Label
        Me.txtCoreEndpointName = New System.Windows.Forms.TextBox
        Me.tabRFIDReader = New System.Windows.Forms.TabPage
        Me.cbEnableAnt1 = New System.Windows.Forms.CheckBox
        Me.txtUserId4 = New System.Windows.Forms.TextBox
        Me.txtUserId3 = New System.Windows.Forms.TextBox
        Me.txtUserId2 = New System.Windows.Forms.TextBox
        Me.lblUserId = New System.Windows.Forms.Label
        Me.txtUserId1 = New System.Windows.Forms.TextBox
        Me.txtReaderIP = New System.Windows.Forms.TextBox
        Me.lblIPAddress = New System.Windows.Forms.Label
        Me.txtAnt4RxSensitivity = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblAntenna4 = New System.Windows.Forms.Label
        Me.txtAnt4RFIDPower = New System.Windows.Forms.TextBox
        Me.lblAnt4RG900PowerUoM = New System.Windows.Forms.Label
        Me.txtAnt3RxSensitivity = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblAntenna3 = New System.Windows.Forms.Label
        Me.txtAnt3RFIDPower = New System.Windows.Forms.TextBox
        Me.lblAnt3RG900PowerUoM = New System.Windows.Forms.Label
        Me.lblAntenna2 = New System.Windows.Forms.Label
        Me.txtAnt2RxSensitivity = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblSensitivityTitle = New System.Windows.Forms.Label
        Me.txtAnt2RFIDPower = New System.Windows.Forms.TextBox
        Me.lblAnt2RG900PowerUoM = New System.Windows.Forms.Label
        Me.lblAntenna1 = New System.Windows.Forms.Label
        Me.txtAnt1RxSensitivity = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblPowerTitle = New System.Windows.Forms.Label
        Me.txtAnt1RFIDPower = New System.Windows.Forms.TextBox
        Me.lblAnt1RG900PowerUoM = New System.Windows.Forms.Label
        Me.txtStationName = New System.Windows.Forms.TextBox
        Me.oskbOptions = New RenleTro.OnScreenKeyboardButton
        Me.tabEmailNotification = New System.Windows.Forms.TabPage
        Me.chkEnableEmailNotifications = New System.Windows.Forms.CheckBox
        Me.lblSMTPServerName = New System.Windows.Forms.Label
        Me.txtSMTPServerName = New System.Windows.Forms.TextBox
        Me.lblFromAdrs = New System.Windows.Forms.Label
        Me.txtFromAddress = New System.Windows.Forms.TextBox
        Me.lblToAddress = New System.Windows.Forms.Label
        Me.txtStackLightIP = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnDrone = New System.Windows.Forms.RadioButton
        Me.btnBeep = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkStackAudio = New System.Windows.Forms.CheckBox
        Me.chkStackLight = New System.Windows.Forms.CheckBox
        Me.txtAudioTmr = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbcPanels = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCOMPort = New System.Windows.Forms.TextBox
        Me.chkMsgToggle = New System.Windows.Forms.CheckBox
        Me.cbFontSize = New System.Windows.Forms.ComboBox
        Me.lblDGVFontSize = New System.Windows.Forms.Label
        Me.lblRescanResetTimer = New System.Windows.Forms.Label
        Me.txtRescanResetTimer = New System.Windows.Forms.TextBox
        Me.lblStationName = New System.Windows.Forms.Label
        Me.tabSecurity = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblCurrentPassword = New System.Windows.Forms.Label
        Me.btnSetNewPassword = New System.Windows.Forms.Button
        Me.txtNewPassword2 = New System.Windows.Forms.TextBox
        Me.lblNewPassword2 = New System.Windows.Forms.Label
        Me.txtNewPassword1 = New System.Windows.Forms.TextBox
        Me.lblNewPassword1 = New System.Windows.Forms.Label
        Me.txtCurrentPassword = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListUsrIDs = New System.Windows.Forms.ListBox
        Me.txtUsrID = New System.Windows.Forms.TextBox
        Me.lblUsrID = New System.Windows.Forms.Label
        Me.tabStackLight = New System.Windows.Forms.TabPage
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblOptionName = New System.Windows.Forms.Label
        Me.lblSeparator = New System.Windows.Forms.Label
        Me.cbEnableVerboseLogging = New System.Windows.Forms.CheckBox
        Me.btnAddUser = New System.Windows.Forms.Button
        Me.btnRemoveUsr = New System.Windows.Forms.Button
        Me.chkSupervisor = New System.Windows.Forms.CheckBox
        Me.btnSaveUsr = New System.Windows.Forms.Button
        Me.tlpMenu.SuspendLayout()
        Me.tabRFIDReader.SuspendLayout()
        Me.tabEmailNotification.SuspendLayout()
        Me.tbcPanels.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabSecurity.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabStackLight.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMenu
        '
        Me.tlpMenu.ColumnCount = 1
        Me.tlpMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMenu.Controls.Add(Me.btnStackLight, 0, 2)
        Me.tlpMenu.Controls.Add(Me.btnSecurity, 0, 3)
        Me.tlpMenu.Controls.Add(Me.btnRFIDReader, 0, 1)
        Me.tlpMenu.Controls.Add(Me.btnGeneral, 0, 0)
        Me.tlpMenu.Location = New System.Drawing.Point(9, 12)
        Me.tlpMenu.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpMenu.Name = "tlpMenu"
        Me.tlpMenu.RowCount = 6
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.87765!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.87763!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.87764!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.4557!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.45569!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.45569!))
        Me.tlpMenu.Size = New System.Drawing.Size(251, 369)
        Me.tlpMenu.TabIndex = 92
        '
        'btnStackLight
        '
        Me.btnStackLight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnStackLight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStackLight.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStackLight.Location = New System.Drawing.Point(4, 128)
        Me.btnStackLight.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStackLight.Name = "btnStackLight"
        Me.btnStackLight.Size = New System.Drawing.Size(243, 54)
        Me.btnStackLight.TabIndex = 4
        Me.btnStackLight.Text = "StackLight"
        Me.btnStackLight.UseVisualStyleBackColor = True
        '
        'btnSecurity
        '
        Me.btnSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSecurity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSecurity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSecurity.Location = New System.Drawing.Point(4, 190)
        Me.btnSecurity.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSecurity.Name = "btnSecurity"
        Me.btnSecurity.Size = New System.Drawing.Size(243, 52)
        Me.btnSecurity.TabIndex = 3
        Me.btnSecurity.Text = "Security"
        Me.btnSecurity.UseVisualStyleBackColor = True
        '
        'btnRFIDReader
        '
        Me.btnRFIDReader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRFIDReader.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRFIDReader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFIDReader.Location = New System.Drawing.Point(4, 66)
        Me.btnRFIDReader.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRFIDReader.Name = "btnRFIDReader"
        Me.btnRFIDReader.Size = New System.Drawing.Size(243, 54)
        Me.btnRFIDReader.TabIndex = 1
        Me.btnRFIDReader.Text = "RFID Reader"
        Me.btnRFIDReader.UseVisualStyleBackColor = True
        '
        'btnGeneral
        '
        Me.btnGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneral.Location = New System.Drawing.Point(4, 4)
        Me.btnGeneral.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGeneral.Name = "btnGeneral"
        Me.btnGeneral.Size = New System.Drawing.Size(243, 54)
        Me.btnGeneral.TabIndex = 0
        Me.btnGeneral.Text = "General"
        Me.btnGeneral.UseVisualStyleBackColor = True
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(37, 218)
        Me.lblSubject.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(59, 17)
        Me.lblSubject.TabIndex = 7
        Me.lblSubject.Text = "Subject:"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(54, 542)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(140, 20)
        Me.lblVersion.TabIndex = 100
        Me.lblVersion.Text = "Version: 01.00.00.0"
        '
        'cbEnableAnt3
        '
        Me.cbEnableAnt3.AutoSize = True
        Me.cbEnableAnt3.Location = New System.Drawing.Point(20, 326)
        Me.cbEnableAnt3.Margin = New System.Windows.Forms.Padding(4)
        Me.cbEnableAnt3.Name = "cbEnableAnt3"
        Me.cbEnableAnt3.Size = New System.Drawing.Size(82, 21)
        Me.cbEnableAnt3.TabIndex = 91
        Me.cbEnableAnt3.Text = "Enabled"
        Me.cbEnableAnt3.UseVisualStyleBackColor = True
        '
        'cbEnableAnt2
        '
        Me.cbEnableAnt2.AutoSize = True
        Me.cbEnableAnt2.Location = New System.Drawing.Point(20, 251)
        Me.cbEnableAnt2.Margin = New System.Windows.Forms.Padding(4)
        Me.cbEnableAnt2.Name = "cbEnableAnt2"
        Me.cbEnableAnt2.Size = New System.Drawing.Size(82, 21)
        Me.cbEnableAnt2.TabIndex = 90
        Me.cbEnableAnt2.Text = "Enabled"
        Me.cbEnableAnt2.UseVisualStyleBackColor = True
        '
        'txtToAddress
        '
        Me.txtToAddress.Location = New System.Drawing.Point(41, 186)
        Me.txtToAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtToAddress.Name = "txtToAddress"
        Me.txtToAddress.Size = New System.Drawing.Size(420, 22)
        Me.txtToAddress.TabIndex = 6
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(41, 240)
        Me.txtSubject.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(420, 22)
        Me.txtSubject.TabIndex = 8
        '
        'cbEnableAnt4
        '
        Me.cbEnableAnt4.AutoSize = True
        Me.cbEnableAnt4.Location = New System.Drawing.Point(20, 399)
        Me.cbEnableAnt4.Margin = New System.Windows.Forms.Padding(4)
        Me.cbEnableAnt4.Name = "cbEnableAnt4"
        Me.cbEnableAnt4.Size = New System.Drawing.Size(82, 21)
        Me.cbEnableAnt4.TabIndex = 92
        Me.cbEnableAnt4.Text = "Enabled"
        Me.cbEnableAnt4.UseVisualStyleBackColor = True
        '
        'btnSendTestEmail
        '
        Me.btnSendTestEmail.Location = New System.Drawing.Point(41, 283)
        Me.btnSendTestEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSendTestEmail.Name = "btnSendTestEmail"
        Me.btnSendTestEmail.Size = New System.Drawing.Size(143, 28)
        Me.btnSendTestEmail.TabIndex = 9
        Me.btnSendTestEmail.Text = "Send A Test Email"
        Me.btnSendTestEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSendTestEmail.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Tick.png")
        Me.ImageList1.Images.SetKeyName(1, "Cross2.png")
        '
        'lblHostIPAdrs
        '
        Me.lblHostIPAdrs.AutoSize = True
        Me.lblHostIPAdrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHostIPAdrs.Location = New System.Drawing.Point(72, 18)
        Me.lblHostIPAdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHostIPAdrs.Name = "lblHostIPAdrs"
        Me.lblHostIPAdrs.Size = New System.Drawing.Size(245, 29)
        Me.lblHostIPAdrs.TabIndex = 0
        Me.lblHostIPAdrs.Text = "Core Endpoint Name:"
        '
        'txtCoreEndpointName
        '
        Me.txtCoreEndpointName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCoreEndpointName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoreEndpointName.Location = New System.Drawing.Point(337, 15)
        Me.txtCoreEndpointName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCoreEndpointName.Name = "txtCoreEndpointName"
        Me.txtCoreEndpointName.Size = New System.Drawing.Size(343, 34)
        Me.txtCoreEndpointName.TabIndex = 0
        '
        'tabRFIDReader
        '
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt4)
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt3)
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt2)
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt1)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId4)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId3)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId2)
        Me.tabRFIDReader.Controls.Add(Me.lblUserId)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId1)
        Me.tabRFIDReader.Controls.Add(Me.txtReaderIP)
        Me.tabRFIDReader.Controls.Add(Me.lblIPAddress)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt4RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label16)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna4)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt4RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt4RG900PowerUoM)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt3RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label12)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna3)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt3RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt3RG900PowerUoM)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna2)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt2RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label8)
        Me.tabRFIDReader.Controls.Add(Me.lblSensitivityTitle)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt2RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt2RG900PowerUoM)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna1)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt1RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label6)
        Me.tabRFIDReader.Controls.Add(Me.lblPowerTitle)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt1RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt1RG900PowerUoM)
        Me.tabRFIDReader.Location = New System.Drawing.Point(4, 5)
        Me.tabRFIDReader.Margin = New System.Windows.Forms.Padding(4)
        Me.tabRFIDReader.Name = "tabRFIDReader"
        Me.tabRFIDReader.Padding = New System.Windows.Forms.Padding(4)
        Me.tabRFIDReader.Size = New System.Drawing.Size(755, 444)
        Me.tabRFIDReader.TabIndex = 4
        Me.tabRFIDReader.Text = "RFID Reader"
        Me.tabRFIDReader.UseVisualStyleBackColor = True
        '
        'cbEnableAnt1
        '
        Me.cbEnableAnt1.AutoSize = True
        Me.cbEnableAnt1.Location = New System.Drawing.Point(20, 176)
        Me.cbEnableAnt1.Margin = New System.Windows.Forms.Padding(4)
        Me.cbEnableAnt1.Name = "cbEnableAnt1"
        Me.cbEnableAnt1.Size = New System.Drawing.Size(82, 21)
        Me.cbEnableAnt1.TabIndex = 89
        Me.cbEnableAnt1.Text = "Enabled"
        Me.cbEnableAnt1.UseVisualStyleBackColor = True
        '
        'txtUserId4
        '
        Me.txtUserId4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId4.Location = New System.Drawing.Point(604, 361)
        Me.txtUserId4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUserId4.MaxLength = 3
        Me.txtUserId4.Name = "txtUserId4"
        Me.txtUserId4.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId4.TabIndex = 57
        '
        'txtUserId3
        '
        Me.txtUserId3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId3.Location = New System.Drawing.Point(604, 290)
        Me.txtUserId3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUserId3.MaxLength = 3
        Me.txtUserId3.Name = "txtUserId3"
        Me.txtUserId3.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId3.TabIndex = 56
        '
        'txtUserId2
        '
        Me.txtUserId2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId2.Location = New System.Drawing.Point(604, 215)
        Me.txtUserId2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUserId2.MaxLength = 3
        Me.txtUserId2.Name = "txtUserId2"
        Me.txtUserId2.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId2.TabIndex = 55
        '
        'lblUserId
        '
        Me.lblUserId.AutoSize = True
        Me.lblUserId.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserId.Location = New System.Drawing.Point(573, 85)
        Me.lblUserId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.Size = New System.Drawing.Size(139, 29)
        Me.lblUserId.TabIndex = 54
        Me.lblUserId.Text = "User Number:"
        '
        'txtUserId1
        '
        Me.txtUserId1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId1.Location = New System.Drawing.Point(604, 140)
        Me.txtUserId1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUserId1.MaxLength = 3
        Me.txtUserId1.Name = "txtUserId1"
        Me.txtUserId1.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId1.TabIndex = 53
        '
        'txtReaderIP
        '
        Me.txtReaderIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReaderIP.Location = New System.Drawing.Point(371, 31)
        Me.txtReaderIP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtReaderIP.Name = "txtReaderIP"
        Me.txtReaderIP.Size = New System.Drawing.Size(240, 34)
        Me.txtReaderIP.TabIndex = 52
        '
        'lblIPAddress
        '
        Me.lblIPAddress.AutoSize = True
        Me.lblIPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPAddress.Location = New System.Drawing.Point(132, 34)
        Me.lblIPAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(222, 29)
        Me.lblIPAddress.TabIndex = 51
        Me.lblIPAddress.Text = "RFID Reader IP Address:"
        '
        'txtAnt4RxSensitivity
        '
        Me.txtAnt4RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt4RxSensitivity.Location = New System.Drawing.Point(400, 361)
        Me.txtAnt4RxSensitivity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt4RxSensitivity.Name = "txtAnt4RxSensitivity"
        Me.txtAnt4RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt4RxSensitivity.TabIndex = 48
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(484, 367)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 29)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "Watt"
        '
        'lblAntenna4
        '
        Me.lblAntenna4.AutoSize = True
        Me.lblAntenna4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna4.Location = New System.Drawing.Point(15, 366)
        Me.lblAntenna4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna4.Name = "lblAntenna4"
        Me.lblAntenna4.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna4.TabIndex = 46
        Me.lblAntenna4.Text = "Antenna 4:"
        '
        'txtAnt4RFIDPower
        '
        Me.txtAnt4RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt4RFIDPower.Location = New System.Drawing.Point(187, 363)
        Me.txtAnt4RFIDPower.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt4RFIDPower.Name = "txtAnt4RFIDPower"
        Me.txtAnt4RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt4RFIDPower.TabIndex = 47
        '
        'lblAnt4RG900PowerUoM
        '
        Me.lblAnt4RG900PowerUoM.AutoSize = True
        Me.lblAnt4RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt4RG900PowerUoM.Location = New System.Drawing.Point(273, 367)
        Me.lblAnt4RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt4RG900PowerUoM.Name = "lblAnt4RG900PowerUoM"
        Me.lblAnt4RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt4RG900PowerUoM.TabIndex = 49
        Me.lblAnt4RG900PowerUoM.Text = "Watt"
        '
        'txtAnt3RxSensitivity
        '
        Me.txtAnt3RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt3RxSensitivity.Location = New System.Drawing.Point(400, 290)
        Me.txtAnt3RxSensitivity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt3RxSensitivity.Name = "txtAnt3RxSensitivity"
        Me.txtAnt3RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt3RxSensitivity.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(484, 294)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 29)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Watt"
        '
        'lblAntenna3
        '
        Me.lblAntenna3.AutoSize = True
        Me.lblAntenna3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna3.Location = New System.Drawing.Point(15, 293)
        Me.lblAntenna3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna3.Name = "lblAntenna3"
        Me.lblAntenna3.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna3.TabIndex = 41
        Me.lblAntenna3.Text = "Antenna 3:"
        '
        'txtAnt3RFIDPower
        '
        Me.txtAnt3RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt3RFIDPower.Location = New System.Drawing.Point(187, 290)
        Me.txtAnt3RFIDPower.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt3RFIDPower.Name = "txtAnt3RFIDPower"
        Me.txtAnt3RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt3RFIDPower.TabIndex = 42
        '
        'lblAnt3RG900PowerUoM
        '
        Me.lblAnt3RG900PowerUoM.AutoSize = True
        Me.lblAnt3RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt3RG900PowerUoM.Location = New System.Drawing.Point(273, 294)
        Me.lblAnt3RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt3RG900PowerUoM.Name = "lblAnt3RG900PowerUoM"
        Me.lblAnt3RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt3RG900PowerUoM.TabIndex = 44
        Me.lblAnt3RG900PowerUoM.Text = "Watt"
        '
        'lblAntenna2
        '
        Me.lblAntenna2.AutoSize = True
        Me.lblAntenna2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna2.Location = New System.Drawing.Point(15, 218)
        Me.lblAntenna2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna2.Name = "lblAntenna2"
        Me.lblAntenna2.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna2.TabIndex = 39
        Me.lblAntenna2.Text = "Antenna 2:"
        '
        'txtAnt2RxSensitivity
        '
        Me.txtAnt2RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt2RxSensitivity.Location = New System.Drawing.Point(400, 215)
        Me.txtAnt2RxSensitivity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt2RxSensitivity.Name = "txtAnt2RxSensitivity"
        Me.txtAnt2RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt2RxSensitivity.TabIndex = 37
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(484, 219)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 29)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Watt"
        '
        'lblSensitivityTitle
        '
        Me.lblSensitivityTitle.AutoSize = True
        Me.lblSensitivityTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSensitivityTitle.Location = New System.Drawing.Point(369, 85)
        Me.lblSensitivityTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSensitivityTitle.Name = "lblSensitivityTitle"
        Me.lblSensitivityTitle.Size = New System.Drawing.Size(131, 29)
        Me.lblSensitivityTitle.TabIndex = 35
        Me.lblSensitivityTitle.Text = "Sensitivity:"
        '
        'txtAnt2RFIDPower
        '
        Me.txtAnt2RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt2RFIDPower.Location = New System.Drawing.Point(187, 215)
        Me.txtAnt2RFIDPower.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt2RFIDPower.Name = "txtAnt2RFIDPower"
        Me.txtAnt2RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt2RFIDPower.TabIndex = 36
        '
        'lblAnt2RG900PowerUoM
        '
        Me.lblAnt2RG900PowerUoM.AutoSize = True
        Me.lblAnt2RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt2RG900PowerUoM.Location = New System.Drawing.Point(273, 219)
        Me.lblAnt2RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt2RG900PowerUoM.Name = "lblAnt2RG900PowerUoM"
        Me.lblAnt2RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt2RG900PowerUoM.TabIndex = 38
        Me.lblAnt2RG900PowerUoM.Text = "Watt"
        '
        'lblAntenna1
        '
        Me.lblAntenna1.AutoSize = True
        Me.lblAntenna1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna1.Location = New System.Drawing.Point(15, 143)
        Me.lblAntenna1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna1.Name = "lblAntenna1"
        Me.lblAntenna1.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna1.TabIndex = 33
        Me.lblAntenna1.Text = "Antenna 1:"
        '
        'txtAnt1RxSensitivity
        '
        Me.txtAnt1RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt1RxSensitivity.Location = New System.Drawing.Point(400, 140)
        Me.txtAnt1RxSensitivity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt1RxSensitivity.Name = "txtAnt1RxSensitivity"
        Me.txtAnt1RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt1RxSensitivity.TabIndex = 32
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(273, 144)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 29)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Watt"
        '
        'lblPowerTitle
        '
        Me.lblPowerTitle.AutoSize = True
        Me.lblPowerTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerTitle.Location = New System.Drawing.Point(181, 84)
        Me.lblPowerTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPowerTitle.Name = "lblPowerTitle"
        Me.lblPowerTitle.Size = New System.Drawing.Size(88, 29)
        Me.lblPowerTitle.TabIndex = 29
        Me.lblPowerTitle.Text = "Power:"
        '
        'txtAnt1RFIDPower
        '
        Me.txtAnt1RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt1RFIDPower.Location = New System.Drawing.Point(187, 140)
        Me.txtAnt1RFIDPower.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnt1RFIDPower.Name = "txtAnt1RFIDPower"
        Me.txtAnt1RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt1RFIDPower.TabIndex = 30
        '
        'lblAnt1RG900PowerUoM
        '
        Me.lblAnt1RG900PowerUoM.AutoSize = True
        Me.lblAnt1RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt1RG900PowerUoM.Location = New System.Drawing.Point(484, 144)
        Me.lblAnt1RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt1RG900PowerUoM.Name = "lblAnt1RG900PowerUoM"
        Me.lblAnt1RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt1RG900PowerUoM.TabIndex = 31
        Me.lblAnt1RG900PowerUoM.Text = "Watt"
        '
        'txtStationName
        '
        Me.txtStationName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStationName.Location = New System.Drawing.Point(337, 80)
        Me.txtStationName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStationName.MaxLength = 20
        Me.txtStationName.Name = "txtStationName"
        Me.txtStationName.Size = New System.Drawing.Size(343, 34)
        Me.txtStationName.TabIndex = 4
        '
        'oskbOptions
        '
        Me.oskbOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.oskbOptions.FocusControl = Me.oskbOptions
        Me.oskbOptions.Location = New System.Drawing.Point(643, 526)
        Me.oskbOptions.Margin = New System.Windows.Forms.Padding(5)
        Me.oskbOptions.Name = "oskbOptions"
        Me.oskbOptions.Size = New System.Drawing.Size(57, 50)
        Me.oskbOptions.TabIndex = 98
        Me.oskbOptions.TabStop = False
        '
        'tabEmailNotification
        '
        Me.tabEmailNotification.Controls.Add(Me.chkEnableEmailNotifications)
        Me.tabEmailNotification.Controls.Add(Me.lblSMTPServerName)
        Me.tabEmailNotification.Controls.Add(Me.txtSMTPServerName)
        Me.tabEmailNotification.Controls.Add(Me.lblFromAdrs)
        Me.tabEmailNotification.Controls.Add(Me.txtFromAddress)
        Me.tabEmailNotification.Controls.Add(Me.lblToAddress)
        Me.tabEmailNotification.Controls.Add(Me.txtToAddress)
        Me.tabEmailNotification.Controls.Add(Me.lblSubject)
        Me.tabEmailNotification.Controls.Add(Me.txtSubject)
        Me.tabEmailNotification.Controls.Add(Me.btnSendTestEmail)
        Me.tabEmailNotification.Location = New System.Drawing.Point(4, 5)
        Me.tabEmailNotification.Margin = New System.Windows.Forms.Padding(4)
        Me.tabEmailNotification.Name = "tabEmailNotification"
        Me.tabEmailNotification.Size = New System.Drawing.Size(755, 444)
        Me.tabEmailNotification.TabIndex = 6
        Me.tabEmailNotification.Text = "Email Notification"
        Me.tabEmailNotification.UseVisualStyleBackColor = True
        '
        'chkEnableEmailNotifications
        '
        Me.chkEnableEmailNotifications.AutoSize = True
        Me.chkEnableEmailNotifications.Location = New System.Drawing.Point(16, 22)
        Me.chkEnableEmailNotifications.Margin = New System.Windows.Forms.Padding(4)
        Me.chkEnableEmailNotifications.Name = "chkEnableEmailNotifications"
        Me.chkEnableEmailNotifications.Size = New System.Drawing.Size(198, 21)
        Me.chkEnableEmailNotifications.TabIndex = 0
        Me.chkEnableEmailNotifications.Text = "Enable Email Notifications"
        Me.chkEnableEmailNotifications.UseVisualStyleBackColor = True
        '
        'lblSMTPServerName
        '
        Me.lblSMTPServerName.AutoSize = True
        Me.lblSMTPServerName.Location = New System.Drawing.Point(37, 55)
        Me.lblSMTPServerName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSMTPServerName.Name = "lblSMTPServerName"
        Me.lblSMTPServerName.Size = New System.Drawing.Size(133, 17)
        Me.lblSMTPServerName.TabIndex = 1
        Me.lblSMTPServerName.Text = "SMTP Server Name:"
        '
        'txtSMTPServerName
        '
        Me.txtSMTPServerName.Location = New System.Drawing.Point(41, 78)
        Me.txtSMTPServerName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSMTPServerName.Name = "txtSMTPServerName"
        Me.txtSMTPServerName.Size = New System.Drawing.Size(420, 22)
        Me.txtSMTPServerName.TabIndex = 2
        '
        'lblFromAdrs
        '
        Me.lblFromAdrs.AutoSize = True
        Me.lblFromAdrs.Location = New System.Drawing.Point(37, 110)
        Me.lblFromAdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFromAdrs.Name = "lblFromAdrs"
        Me.lblFromAdrs.Size = New System.Drawing.Size(100, 17)
        Me.lblFromAdrs.TabIndex = 3
        Me.lblFromAdrs.Text = "From Address:"
        '
        'txtFromAddress
        '
        Me.txtFromAddress.Location = New System.Drawing.Point(41, 132)
        Me.txtFromAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFromAddress.Name = "txtFromAddress"
        Me.txtFromAddress.Size = New System.Drawing.Size(420, 22)
        Me.txtFromAddress.TabIndex = 4
        '
        'lblToAddress
        '
        Me.lblToAddress.AutoSize = True
        Me.lblToAddress.Location = New System.Drawing.Point(37, 164)
        Me.lblToAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblToAddress.Name = "lblToAddress"
        Me.lblToAddress.Size = New System.Drawing.Size(85, 17)
        Me.lblToAddress.TabIndex = 5
        Me.lblToAddress.Text = "To Address:"
        '
        'txtStackLightIP
        '
        Me.txtStackLightIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStackLightIP.Location = New System.Drawing.Point(395, 34)
        Me.txtStackLightIP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStackLightIP.Name = "txtStackLightIP"
        Me.txtStackLightIP.Size = New System.Drawing.Size(240, 34)
        Me.txtStackLightIP.TabIndex = 102
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(97, 37)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(259, 29)
        Me.Label11.TabIndex = 101
        Me.Label11.Text = "StackLight IP Address:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(373, 348)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(275, 17)
        Me.Label10.TabIndex = 100
        Me.Label10.Text = "Selected option will still play on StackLight"
        '
        'btnDrone
        '
        Me.btnDrone.AutoSize = True
        Me.btnDrone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDrone.Location = New System.Drawing.Point(411, 233)
        Me.btnDrone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDrone.Name = "btnDrone"
        Me.btnDrone.Size = New System.Drawing.Size(133, 29)
        Me.btnDrone.TabIndex = 99
        Me.btnDrone.TabStop = True
        Me.btnDrone.Text = "Drone Sound"
        Me.btnDrone.UseVisualStyleBackColor = True
        '
        'btnBeep
        '
        Me.btnBeep.AutoSize = True
        Me.btnBeep.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBeep.Location = New System.Drawing.Point(277, 233)
        Me.btnBeep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnBeep.Name = "btnBeep"
        Me.btnBeep.Size = New System.Drawing.Size(79, 29)
        Me.btnBeep.TabIndex = 98
        Me.btnBeep.TabStop = True
        Me.btnBeep.Text = "Beep"
        Me.btnBeep.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(75, 233)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 29)
        Me.Label9.TabIndex = 97
        Me.Label9.Text = "Stack Sound:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(149, 100)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(218, 29)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "Enable Stack Light"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(205, 164)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 29)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Enable Audio"
        '
        'chkStackAudio
        '
        Me.chkStackAudio.AutoSize = True
        Me.chkStackAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStackAudio.Location = New System.Drawing.Point(395, 166)
        Me.chkStackAudio.Margin = New System.Windows.Forms.Padding(4)
        Me.chkStackAudio.Name = "chkStackAudio"
        Me.chkStackAudio.Size = New System.Drawing.Size(106, 29)
        Me.chkStackAudio.TabIndex = 94
        Me.chkStackAudio.Text = "Enabled"
        Me.chkStackAudio.UseVisualStyleBackColor = True
        '
        'chkStackLight
        '
        Me.chkStackLight.AutoSize = True
        Me.chkStackLight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStackLight.Location = New System.Drawing.Point(395, 102)
        Me.chkStackLight.Margin = New System.Windows.Forms.Padding(4)
        Me.chkStackLight.Name = "chkStackLight"
        Me.chkStackLight.Size = New System.Drawing.Size(106, 29)
        Me.chkStackLight.TabIndex = 93
        Me.chkStackLight.Text = "Enabled"
        Me.chkStackLight.UseVisualStyleBackColor = True
        '
        'txtAudioTmr
        '
        Me.txtAudioTmr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAudioTmr.Location = New System.Drawing.Point(395, 299)
        Me.txtAudioTmr.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAudioTmr.Name = "txtAudioTmr"
        Me.txtAudioTmr.Size = New System.Drawing.Size(240, 34)
        Me.txtAudioTmr.TabIndex = 92
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(75, 302)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(294, 29)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Sound Cycle Timer (sec):"
        '
        'tbcPanels
        '
        Me.tbcPanels.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcPanels.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbcPanels.Controls.Add(Me.tabGeneral)
        Me.tbcPanels.Controls.Add(Me.tabRFIDReader)
        Me.tbcPanels.Controls.Add(Me.tabSecurity)
        Me.tbcPanels.Controls.Add(Me.tabStackLight)
        Me.tbcPanels.Controls.Add(Me.tabEmailNotification)
        Me.tbcPanels.ItemSize = New System.Drawing.Size(0, 1)
        Me.tbcPanels.Location = New System.Drawing.Point(263, 49)
        Me.tbcPanels.Margin = New System.Windows.Forms.Padding(4)
        Me.tbcPanels.Name = "tbcPanels"
        Me.tbcPanels.SelectedIndex = 0
        Me.tbcPanels.Size = New System.Drawing.Size(763, 453)
        Me.tbcPanels.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbcPanels.TabIndex = 97
        Me.tbcPanels.TabStop = False
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.Label3)
        Me.tabGeneral.Controls.Add(Me.txtCOMPort)
        Me.tabGeneral.Controls.Add(Me.chkMsgToggle)
        Me.tabGeneral.Controls.Add(Me.cbFontSize)
        Me.tabGeneral.Controls.Add(Me.lblDGVFontSize)
        Me.tabGeneral.Controls.Add(Me.lblRescanResetTimer)
        Me.tabGeneral.Controls.Add(Me.txtRescanResetTimer)
        Me.tabGeneral.Controls.Add(Me.lblStationName)
        Me.tabGeneral.Controls.Add(Me.txtStationName)
        Me.tabGeneral.Controls.Add(Me.lblHostIPAdrs)
        Me.tabGeneral.Controls.Add(Me.txtCoreEndpointName)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 5)
        Me.tabGeneral.Margin = New System.Windows.Forms.Padding(4)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(4)
        Me.tabGeneral.Size = New System.Drawing.Size(755, 444)
        Me.tabGeneral.TabIndex = 2
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(404, 341)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 60)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "COM Port For Propeller"
        '
        'txtCOMPort
        '
        Me.txtCOMPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCOMPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOMPort.Location = New System.Drawing.Point(553, 354)
        Me.txtCOMPort.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCOMPort.MaxLength = 20
        Me.txtCOMPort.Name = "txtCOMPort"
        Me.txtCOMPort.Size = New System.Drawing.Size(145, 34)
        Me.txtCOMPort.TabIndex = 111
        '
        'chkMsgToggle
        '
        Me.chkMsgToggle.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMsgToggle.Location = New System.Drawing.Point(77, 341)
        Me.chkMsgToggle.Name = "chkMsgToggle"
        Me.chkMsgToggle.Size = New System.Drawing.Size(177, 71)
        Me.chkMsgToggle.TabIndex = 103
        Me.chkMsgToggle.Text = "Show Message At Startup"
        Me.chkMsgToggle.UseVisualStyleBackColor = True
        '
        'cbFontSize
        '
        Me.cbFontSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFontSize.FormattingEnabled = True
        Me.cbFontSize.Items.AddRange(New Object() {"Normal", "Large", "Super XL"})
        Me.cbFontSize.Location = New System.Drawing.Point(376, 156)
        Me.cbFontSize.Margin = New System.Windows.Forms.Padding(4)
        Me.cbFontSize.Name = "cbFontSize"
        Me.cbFontSize.Size = New System.Drawing.Size(160, 37)
        Me.cbFontSize.TabIndex = 37
        '
        'lblDGVFontSize
        '
        Me.lblDGVFontSize.AutoSize = True
        Me.lblDGVFontSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDGVFontSize.Location = New System.Drawing.Point(119, 160)
        Me.lblDGVFontSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDGVFontSize.Name = "lblDGVFontSize"
        Me.lblDGVFontSize.Size = New System.Drawing.Size(237, 29)
        Me.lblDGVFontSize.TabIndex = 36
        Me.lblDGVFontSize.Text = "Choose Font Size:"
        '
        'lblRescanResetTimer
        '
        Me.lblRescanResetTimer.AutoSize = True
        Me.lblRescanResetTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRescanResetTimer.Location = New System.Drawing.Point(205, 242)
        Me.lblRescanResetTimer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRescanResetTimer.Name = "lblRescanResetTimer"
        Me.lblRescanResetTimer.Size = New System.Drawing.Size(371, 29)
        Me.lblRescanResetTimer.TabIndex = 32
        Me.lblRescanResetTimer.Text = "Seconds Until Scan Station Timer Reset :"
        '
        'txtRescanResetTimer
        '
        Me.txtRescanResetTimer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRescanResetTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRescanResetTimer.Location = New System.Drawing.Point(339, 281)
        Me.txtRescanResetTimer.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRescanResetTimer.Name = "txtRescanResetTimer"
        Me.txtRescanResetTimer.Size = New System.Drawing.Size(91, 34)
        Me.txtRescanResetTimer.TabIndex = 33
        Me.txtRescanResetTimer.Text = "300"
        '
        'lblStationName
        '
        Me.lblStationName.AutoSize = True
        Me.lblStationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStationName.Location = New System.Drawing.Point(160, 84)
        Me.lblStationName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStationName.Name = "lblStationName"
        Me.lblStationName.Size = New System.Drawing.Size(164, 29)
        Me.lblStationName.TabIndex = 3
        Me.lblStationName.Text = "Station Name:"
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.GroupBox1)
        Me.tabSecurity.Controls.Add(Me.GroupBox2)
        Me.tabSecurity.Location = New System.Drawing.Point(4, 5)
        Me.tabSecurity.Margin = New System.Windows.Forms.Padding(4)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Padding = New System.Windows.Forms.Padding(4)
        Me.tabSecurity.Size = New System.Drawing.Size(755, 444)
        Me.tabSecurity.TabIndex = 1
        Me.tabSecurity.Text = "Security"
        Me.tabSecurity.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCurrentPassword)
        Me.GroupBox1.Controls.Add(Me.btnSetNewPassword)
        Me.GroupBox1.Controls.Add(Me.txtNewPassword2)
        Me.GroupBox1.Controls.Add(Me.lblNewPassword2)
        Me.GroupBox1.Controls.Add(Me.txtNewPassword1)
        Me.GroupBox1.Controls.Add(Me.lblNewPassword1)
        Me.GroupBox1.Controls.Add(Me.txtCurrentPassword)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(743, 213)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Change Password"
        '
        'lblCurrentPassword
        '
        Me.lblCurrentPassword.AutoSize = True
        Me.lblCurrentPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentPassword.Location = New System.Drawing.Point(111, 34)
        Me.lblCurrentPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCurrentPassword.Name = "lblCurrentPassword"
        Me.lblCurrentPassword.Size = New System.Drawing.Size(174, 25)
        Me.lblCurrentPassword.TabIndex = 0
        Me.lblCurrentPassword.Text = "Current Password:"
        '
        'btnSetNewPassword
        '
        Me.btnSetNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetNewPassword.Location = New System.Drawing.Point(304, 159)
        Me.btnSetNewPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSetNewPassword.Name = "btnSetNewPassword"
        Me.btnSetNewPassword.Size = New System.Drawing.Size(261, 46)
        Me.btnSetNewPassword.TabIndex = 0
        Me.btnSetNewPassword.Text = "Set New Password"
        Me.btnSetNewPassword.UseVisualStyleBackColor = True
        '
        'txtNewPassword2
        '
        Me.txtNewPassword2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPassword2.Font = New System.Drawing.Font("Wingdings 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPassword2.Location = New System.Drawing.Point(304, 114)
        Me.txtNewPassword2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNewPassword2.Name = "txtNewPassword2"
        Me.txtNewPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNewPassword2.Size = New System.Drawing.Size(417, 35)
        Me.txtNewPassword2.TabIndex = 6
        '
        'lblNewPassword2
        '
        Me.lblNewPassword2.AutoSize = True
        Me.lblNewPassword2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPassword2.Location = New System.Drawing.Point(51, 121)
        Me.lblNewPassword2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNewPassword2.Name = "lblNewPassword2"
        Me.lblNewPassword2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewPassword2.Size = New System.Drawing.Size(228, 25)
        Me.lblNewPassword2.TabIndex = 4
        Me.lblNewPassword2.Text = "New Password (Again):"
        '
        'txtNewPassword1
        '
        Me.txtNewPassword1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPassword1.Font = New System.Drawing.Font("Wingdings 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPassword1.Location = New System.Drawing.Point(304, 70)
        Me.txtNewPassword1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNewPassword1.Name = "txtNewPassword1"
        Me.txtNewPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNewPassword1.Size = New System.Drawing.Size(417, 35)
        Me.txtNewPassword1.TabIndex = 5
        '
        'lblNewPassword1
        '
        Me.lblNewPassword1.AutoSize = True
        Me.lblNewPassword1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPassword1.Location = New System.Drawing.Point(140, 76)
        Me.lblNewPassword1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNewPassword1.Name = "lblNewPassword1"
        Me.lblNewPassword1.Size = New System.Drawing.Size(148, 25)
        Me.lblNewPassword1.TabIndex = 2
        Me.lblNewPassword1.Text = "New Password:"
        '
        'txtCurrentPassword
        '
        Me.txtCurrentPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurrentPassword.Font = New System.Drawing.Font("Wingdings 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentPassword.Location = New System.Drawing.Point(304, 28)
        Me.txtCurrentPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCurrentPassword.Name = "txtCurrentPassword"
        Me.txtCurrentPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtCurrentPassword.Size = New System.Drawing.Size(417, 35)
        Me.txtCurrentPassword.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnAddUser)
        Me.GroupBox2.Controls.Add(Me.btnRemoveUsr)
        Me.GroupBox2.Controls.Add(Me.chkSupervisor)
        Me.GroupBox2.Controls.Add(Me.btnSaveUsr)
        Me.GroupBox2.Controls.Add(Me.ListUsrIDs)
        Me.GroupBox2.Controls.Add(Me.txtUsrID)
        Me.GroupBox2.Controls.Add(Me.lblUsrID)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 224)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(743, 219)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Users"
        '
        'ListUsrIDs
        '
        Me.ListUsrIDs.FormattingEnabled = True
        Me.ListUsrIDs.HorizontalScrollbar = True
        Me.ListUsrIDs.ItemHeight = 29
        Me.ListUsrIDs.Location = New System.Drawing.Point(24, 41)
        Me.ListUsrIDs.Name = "ListUsrIDs"
        Me.ListUsrIDs.Size = New System.Drawing.Size(317, 149)
        Me.ListUsrIDs.TabIndex = 117
        '
        'txtUsrID
        '
        Me.txtUsrID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUsrID.Font = New System.Drawing.Font("Wingdings 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsrID.Location = New System.Drawing.Point(462, 29)
        Me.txtUsrID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUsrID.Name = "txtUsrID"
        Me.txtUsrID.Size = New System.Drawing.Size(257, 35)
        Me.txtUsrID.TabIndex = 112
        '
        'lblUsrID
        '
        Me.lblUsrID.AutoSize = True
        Me.lblUsrID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsrID.Location = New System.Drawing.Point(369, 33)
        Me.lblUsrID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUsrID.Name = "lblUsrID"
        Me.lblUsrID.Size = New System.Drawing.Size(83, 25)
        Me.lblUsrID.TabIndex = 114
        Me.lblUsrID.Text = "UserID:"
        '
        'tabStackLight
        '
        Me.tabStackLight.Controls.Add(Me.txtStackLightIP)
        Me.tabStackLight.Controls.Add(Me.Label11)
        Me.tabStackLight.Controls.Add(Me.Label10)
        Me.tabStackLight.Controls.Add(Me.btnDrone)
        Me.tabStackLight.Controls.Add(Me.btnBeep)
        Me.tabStackLight.Controls.Add(Me.Label9)
        Me.tabStackLight.Controls.Add(Me.Label7)
        Me.tabStackLight.Controls.Add(Me.Label2)
        Me.tabStackLight.Controls.Add(Me.chkStackAudio)
        Me.tabStackLight.Controls.Add(Me.chkStackLight)
        Me.tabStackLight.Controls.Add(Me.txtAudioTmr)
        Me.tabStackLight.Controls.Add(Me.Label1)
        Me.tabStackLight.Location = New System.Drawing.Point(4, 5)
        Me.tabStackLight.Margin = New System.Windows.Forms.Padding(4)
        Me.tabStackLight.Name = "tabStackLight"
        Me.tabStackLight.Size = New System.Drawing.Size(755, 444)
        Me.tabStackLight.TabIndex = 5
        Me.tabStackLight.Text = "StackLight"
        Me.tabStackLight.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(731, 526)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(132, 50)
        Me.btnOK.TabIndex = 93
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(892, 526)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(132, 50)
        Me.btnCancel.TabIndex = 95
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblOptionName
        '
        Me.lblOptionName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOptionName.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblOptionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionName.Location = New System.Drawing.Point(268, 12)
        Me.lblOptionName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOptionName.Name = "lblOptionName"
        Me.lblOptionName.Size = New System.Drawing.Size(757, 30)
        Me.lblOptionName.TabIndex = 94
        Me.lblOptionName.Text = "Don't Change This Stuff!"
        '
        'lblSeparator
        '
        Me.lblSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSeparator.Location = New System.Drawing.Point(268, 505)
        Me.lblSeparator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.Size = New System.Drawing.Size(756, 2)
        Me.lblSeparator.TabIndex = 96
        '
        'cbEnableVerboseLogging
        '
        Me.cbEnableVerboseLogging.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbEnableVerboseLogging.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbEnableVerboseLogging.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbEnableVerboseLogging.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnableVerboseLogging.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbEnableVerboseLogging.ImageIndex = 1
        Me.cbEnableVerboseLogging.ImageList = Me.ImageList1
        Me.cbEnableVerboseLogging.Location = New System.Drawing.Point(263, 519)
        Me.cbEnableVerboseLogging.Margin = New System.Windows.Forms.Padding(4)
        Me.cbEnableVerboseLogging.Name = "cbEnableVerboseLogging"
        Me.cbEnableVerboseLogging.Size = New System.Drawing.Size(360, 60)
        Me.cbEnableVerboseLogging.TabIndex = 99
        Me.cbEnableVerboseLogging.Text = "Enable Verbose Logging"
        Me.cbEnableVerboseLogging.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbEnableVerboseLogging.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbEnableVerboseLogging.UseVisualStyleBackColor = True
        '
        'btnAddUser
        '
        Me.btnAddUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddUser.Location = New System.Drawing.Point(362, 76)
        Me.btnAddUser.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(178, 46)
        Me.btnAddUser.TabIndex = 121
        Me.btnAddUser.Text = "Add"
        Me.btnAddUser.UseVisualStyleBackColor = True
        '
        'btnRemoveUsr
        '
        Me.btnRemoveUsr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveUsr.Location = New System.Drawing.Point(362, 144)
        Me.btnRemoveUsr.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemoveUsr.Name = "btnRemoveUsr"
        Me.btnRemoveUsr.Size = New System.Drawing.Size(178, 46)
        Me.btnRemoveUsr.TabIndex = 120
        Me.btnRemoveUsr.Text = "Remove"
        Me.btnRemoveUsr.UseVisualStyleBackColor = True
        '
        'chkSupervisor
        '
        Me.chkSupervisor.AutoSize = True
        Me.chkSupervisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSupervisor.Location = New System.Drawing.Point(579, 87)
        Me.chkSupervisor.Margin = New System.Windows.Forms.Padding(4)
        Me.chkSupervisor.Name = "chkSupervisor"
        Me.chkSupervisor.Size = New System.Drawing.Size(128, 29)
        Me.chkSupervisor.TabIndex = 119
        Me.chkSupervisor.Text = "Supervisor"
        Me.chkSupervisor.UseVisualStyleBackColor = True
        '
        'btnSaveUsr
        '
        Me.btnSaveUsr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveUsr.Location = New System.Drawing.Point(560, 144)
        Me.btnSaveUsr.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaveUsr.Name = "btnSaveUsr"
        Me.btnSaveUsr.Size = New System.Drawing.Size(175, 46)
        Me.btnSaveUsr.TabIndex = 118
        Me.btnSaveUsr.Text = "Save"
        Me.btnSaveUsr.UseVisualStyleBackColor = True
        '
        'FrmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1035, 593)
        Me.Controls.Add(Me.tlpMenu)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.cbEnableVerboseLogging)
        Me.Controls.Add(Me.oskbOptions)
        Me.Controls.Add(Me.tbcPanels)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblOptionName)
        Me.Controls.Add(Me.lblSeparator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FrmOptions"
        Me.Text = "Station Configuration"
        Me.tlpMenu.ResumeLayout(False)
        Me.tabRFIDReader.ResumeLayout(False)
        Me.tabRFIDReader.PerformLayout()
        Me.tabEmailNotification.ResumeLayout(False)
        Me.tabEmailNotification.PerformLayout()
        Me.tbcPanels.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.tabSecurity.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabStackLight.ResumeLayout(False)
        Me.tabStackLight.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
