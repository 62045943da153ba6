Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(24, 53)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 13)
        Me.Label73.TabIndex = 82
        Me.Label73.Text = "Subnet mask:"
        '
        'ipdDefg
        '
        Me.ipdDefg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdDefg.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdDefg.IsReadOnly = False
        Me.ipdDefg.Location = New System.Drawing.Point(153, 74)
        Me.ipdDefg.Name = "ipdDefg"
        Me.ipdDefg.Size = New System.Drawing.Size(111, 21)
        Me.ipdDefg.TabIndex = 85
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.Color.Blue
        Me.Label78.Location = New System.Drawing.Point(24, 78)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(87, 13)
        Me.Label78.TabIndex = 84
        Me.Label78.Text = "Default gateway:"
        '
        'ipdNet
        '
        Me.ipdNet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdNet.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdNet.IsReadOnly = False
        Me.ipdNet.Location = New System.Drawing.Point(153, 49)
        Me.ipdNet.Name = "ipdNet"
        Me.ipdNet.Size = New System.Drawing.Size(111, 21)
        Me.ipdNet.TabIndex = 83
        '
        'ipdIP
        '
        Me.ipdIP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdIP.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdIP.IsReadOnly = False
        Me.ipdIP.Location = New System.Drawing.Point(152, 24)
        Me.ipdIP.Name = "ipdIP"
        Me.ipdIP.Size = New System.Drawing.Size(111, 21)
        Me.ipdIP.TabIndex = 81
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Blue
        Me.Label82.Location = New System.Drawing.Point(69, 16)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(89, 13)
        Me.Label82.TabIndex = 66
        Me.Label82.Text = "Local Host Name"
        Me.Label82.Visible = False
        '
        'txtLocalHostName
        '
        Me.txtLocalHostName.Location = New System.Drawing.Point(175, 12)
        Me.txtLocalHostName.MaxLength = 16
        Me.txtLocalHostName.Name = "txtLocalHostName"
        Me.txtLocalHostName.Size = New System.Drawing.Size(146, 20)
        Me.txtLocalHostName.TabIndex = 67
        Me.txtLocalHostName.Visible = False
        '
        'tbpServDevCfg
        '
        Me.tbpServDevCfg.BackColor = System.Drawing.Color.Gainsboro
        Me.tbpServDevCfg.Controls.Add(Me.GroupBox2)
        Me.tbpServDevCfg.Controls.Add(Me.GroupBox1)
        Me.tbpServDevCfg.Location = New System.Drawing.Point(4, 22)
        Me.tbpServDevCfg.Name = "tbpServDevCfg"
        Me.tbpServDevCfg.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpServDevCfg.Size = New System.Drawing.Size(706, 350)
        Me.tbpServDevCfg.TabIndex = 0
        Me.tbpServDevCfg.Text = "Server && Device"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox2.Controls.Add(Me.chkAutoName)
        Me.GroupBox2.Controls.Add(Me.txtTableName)
        Me.GroupBox2.Controls.Add(Me.Label102)
        Me.GroupBox2.Controls.Add(Me.txtGroupKey)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtGroupName)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtDevName)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(101, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 178)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Device Config"
        '
        'chkAutoName
        '
        Me.chkAutoName.AutoSize = True
        Me.chkAutoName.Location = New System.Drawing.Point(36, 114)
        Me.chkAutoName.Name = "chkAutoName"
        Me.chkAutoName.Size = New System.Drawing.Size(179, 17)
        Me.chkAutoName.TabIndex = 8
        Me.chkAutoName.Text = "Create table name automatically."
        Me.chkAutoName.UseVisualStyleBackColor = True
        '
        'txtTableName
        '
        Me.txtTableName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTableName.Location = New System.Drawing.Point(117, 136)
        Me.txtTableName.MaxLength = 16
        Me.txtTableName.Name = "txtTableName"
        Me.txtTableName.Size = New System.Drawing.Size(250, 20)
        Me.txtTableName.TabIndex = 7
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label102.ForeColor = System.Drawing.Color.Blue
        Me.Label102.Location = New System.Drawing.Point(33, 140)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(65, 13)
        Me.Label102.TabIndex = 6
        Me.Label102.Text = "Table Name"
        '
        'txtGroupKey
        '
        Me.txtGroupKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtGroupKey.Location = New System.Drawing.Point(117, 85)
        Me.txtGroupKey.MaxLength = 16
        Me.txtGroupKey.Name = "txtGroupKey"
        Me.txtGroupKey.Size = New System.Drawing.Size(250, 20)
        Me.txtGroupKey.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(33, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Group Key"
        '
        'txtGroupName
        '
        Me.txtGroupName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtGroupName.Location = New System.Drawing.Point(117, 59)
        Me.txtGroupName.MaxLength = 32
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(250, 20)
        Me.txtGroupName.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(33, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Group Name"
        '
        'txtDevName
        '
        Me.txtDevName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDevName.Location = New System.Drawing.Point(117, 33)
        Me.txtDevName.MaxLength = 32
        Me.txtDevName.Name = "txtDevName"
        Me.txtDevName.Size = New System.Drawing.Size(250, 20)
        Me.txtDevName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(33, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Device Name"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox1.Controls.Add(Me.txtRemoteHostName)
        Me.GroupBox1.Controls.Add(Me.nudRemPort)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtDatabasePath)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(101, 211)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 96)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Server Config"
        '
        'txtRemoteHostName
        '
        Me.txtRemoteHostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtRemoteHostName.Location = New System.Drawing.Point(117, 34)
        Me.txtRemoteHostName.MaxLength = 32
        Me.txtRemoteHostName.Name = "txtRemoteHostName"
        Me.txtRemoteHostName.Size = New System.Drawing.Size(250, 20)
        Me.txtRemoteHostName.TabIndex = 1
        '
        'nudRemPort
        '
        Me.nudRemPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.nudRemPort.Location = New System.Drawing.Point(413, 34)
        Me.nudRemPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRemPort.Name = "nudRemPort"
        Me.nudRemPort.Size = New System.Drawing.Size(63, 20)
        Me.nudRemPort.TabIndex = 7
        Me.nudRemPort.Value = New Decimal(New Integer() {59999, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(33, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "HOST Name"
        '
        'txtDatabasePath
        '
        Me.txtDatabasePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDatabasePath.Location = New System.Drawing.Point(117, 59)
        Me.txtDatabasePath.MaxLength = 64
        Me.txtDatabasePath.Name = "txtDatabasePath"
        Me.txtDatabasePath.Size = New System.Drawing.Size(250, 20)
        Me.txtDatabasePath.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(33, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Path"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(375, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Port"
        '
        'tbpInput
        '
        Me.tbpInput.BackColor = System.Drawing.Color.Gainsboro
        Me.tbpInput.Controls.Add(Me.pnlBaseInput)
        Me.tbpInput.Location = New System.Drawing.Point(4, 22)
        Me.tbpInput.Name = "tbpInput"
        Me.tbpInput.Size = New System.Drawing.Size(706, 350)
        Me.tbpInput.TabIndex = 13
        Me.tbpInput.Text = "Input"
        '
        'pnlBaseInput
        '
        Me.pnlBaseInput.Controls.Add(Me.pnlInput)
        Me.pnlBaseInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBaseInput.Location = New System.Drawing.Point(0, 0)
        Me.pnlBaseInput.Name = "pnlBaseInput"
        Me.pnlBaseInput.Size = New System.Drawing.Size(706, 350)
        Me.pnlBaseInput.TabIndex = 104
        '
        'pnlInput
        '
        Me.pnlInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlInput.Controls.Add(Me.chkEnbAi2)
        Me.pnlInput.Controls.Add(Me.chkEnbDi2)
        Me.pnlInput.Controls.Add(Me.chkEnbDi1)
        Me.pnlInput.Controls.Add(Me.gpbInputDi1)
        Me.pnlInput.Controls.Add(Me.chkEnbAi4)
        Me.pnlInput.Controls.Add(Me.chkEnbAi3)
        Me.pnlInput.Controls.Add(Me.gpbInputAi4)
        Me.pnlInput.Controls.Add(Me.gpbInputAi3)
        Me.pnlInput.Controls.Add(Me.gpbInputDi2)
        Me.pnlInput.Controls.Add(Me.chkEnbAi1)
        Me.pnlInput.Controls.Add(Me.gpbInputAi2)
        Me.pnlInput.Controls.Add(Me.gpbInputAi1)
        Me.pnlInput.Location = New System.Drawing.Point(0, 0)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(706, 317)
        Me.pnlInput.TabIndex = 0
        '
        'chkEnbAi2
        '
        Me.chkEnbAi2.AutoSize = True
        Me.chkEnbAi2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chkEnbAi2.Location = New System.Drawing.Point(376, 10)
        Me.chkEnbAi2.Name = "chkEnbAi2"
        Me.chkEnbAi2.Size = New System.Drawing.Size(75, 17)
        Me.chkEnbAi2.TabIndex = 115
        Me.chkEnbAi2.Text = "Enable A2"
        Me.chkEnbAi2.UseVisualStyleBackColor = False
        '
        'chkEnbDi2
        '
        Me.chkEnbDi2.AutoSize = True
        Me.chkEnbDi2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chkEnbDi2.Location = New System.Drawing.Point(376, 198)
        Me.chkEnbDi2.Name = "chkEnbDi2"
        Me.chkEnbDi2.Size = New System.Drawing.Size(82, 17)
        Me.chkEnbDi2.TabIndex = 113
        Me.chkEnbDi2.Text = "Enable CT2"
        Me.chkEnbDi2.UseVisualStyleBackColor = False
        '
        'chkEnbDi1
        '
        Me.chkEnbDi1.AutoSize = True
        Me.chkEnbDi1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chkEnbDi1.Location = New System.Drawing.Point(24, 198)
        Me.chkEnbDi1.Name = "chkEnbDi1"
        Me.chkEnbDi1.Size = New System.Drawing.Size(82, 17)
        Me.chkEnbDi1.TabIndex = 111
        Me.chkEnbDi1.Text = "Enable CT1"
        Me.chkEnbDi1.UseVisualStyleBackColor = False
        '
        'gpbInputDi1
        '
        Me.gpbInputDi1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbInputDi1.Controls.Add(Me.txtNameDi1)
        Me.gpbInputDi1.Controls.Add(Me.Label34)
        Me.gpbInputDi1.Controls.Add(Me.pnlOnCtDi1)
        Me.gpbInputDi1.Controls.Add(Me.Label139)
        Me.gpbInputDi1.Controls.Add(Me.txtOffLabelDi1)
        Me.gpbInputDi1.Controls.Add(Me.Label141)
        Me.gpbInputDi1.Controls.Add(Me.txtOnLabelDi1)
        Me.gpbInputDi1.Controls.Add(Me.radStatusDi1)
        Me.gpbInputDi1.Controls.Add(Me.radCounterDi1)
        Me.gpbInputDi1.Controls.Add(Me.Label28)
        Me.gpbInputDi1.Enabled = False
        Me.gpbInputDi1.Location = New System.Drawing.Point(4, 198)
        Me.gpbInputDi1.Name = "gpbInputDi1"
        Me.gpbInputDi1.Size = New System.Drawing.Size(346, 88)
        Me.gpbInputDi1.TabIndex = 112
        Me.gpbInputDi1.TabStop = False
        '
        'txtNameDi1
        '
        Me.txtNameDi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNameDi1.Location = New System.Drawing.Point(69, 39)
        Me.txtNameDi1.MaxLength = 16
        Me.txtNameDi1.Name = "txtNameDi1"
        Me.txtNameDi1.Size = New System.Drawing.Size(103, 20)
        Me.txtNameDi1.TabIndex = 2
        Me.txtNameDi1.Text = "OOOOOOOOOOOO"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(10, 42)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 13)
        Me.Label34.TabIndex = 247
        Me.Label34.Text = "Name"
        '
        'pnlOnCtDi1
        '
        Me.pnlOnCtDi1.Controls.Add(Me.Label99)
        Me.pnlOnCtDi1.Controls.Add(Me.txtUnitDi1)
        Me.pnlOnCtDi1.Controls.Add(Me.Label146)
        Me.pnlOnCtDi1.Controls.Add(Me.txtMultiDi1)
        Me.pnlOnCtDi1.Controls.Add(Me.Label96)
        Me.pnlOnCtDi1.Controls.Add(Me.nudPointDi1)
        Me.pnlOnCtDi1.Location = New System.Drawing.Point(3, 35)
        Me.pnlOnCtDi1.Name = "pnlOnCtDi1"
        Me.pnlOnCtDi1.Size = New System.Drawing.Size(337, 48)
        Me.pnlOnCtDi1.TabIndex = 258
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Blue
        Me.Label99.Location = New System.Drawing.Point(172, 7)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(26, 13)
        Me.Label99.TabIndex = 263
        Me.Label99.Text = "Unit"
        '
        'txtUnitDi1
        '
        Me.txtUnitDi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitDi1.Location = New System.Drawing.Point(231, 4)
        Me.txtUnitDi1.MaxLength = 12
        Me.txtUnitDi1.Name = "txtUnitDi1"
        Me.txtUnitDi1.Size = New System.Drawing.Size(103, 20)
        Me.txtUnitDi1.TabIndex = 262
        Me.txtUnitDi1.Text = "OOOOOOOOOOOO"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.ForeColor = System.Drawing.Color.Blue
        Me.Label146.Location = New System.Drawing.Point(7, 29)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(48, 13)
        Me.Label146.TabIndex = 261
        Me.Label146.Text = "Multiplier"
        '
        'txtMultiDi1
        '
        Me.txtMultiDi1.Location = New System.Drawing.Point(66, 26)
        Me.txtMultiDi1.Name = "txtMultiDi1"
        Me.txtMultiDi1.Size = New System.Drawing.Size(103, 20)
        Me.txtMultiDi1.TabIndex = 260
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Blue
        Me.Label96.Location = New System.Drawing.Point(172, 29)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(31, 13)
        Me.Label96.TabIndex = 259
        Me.Label96.Text = "Point"
        '
        'nudPointDi1
        '
        Me.nudPointDi1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudPointDi1.Location = New System.Drawing.Point(231, 27)
        Me.nudPointDi1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPointDi1.Name = "nudPointDi1"
        Me.nudPointDi1.Size = New System.Drawing.Size(30, 20)
        Me.nudPointDi1.TabIndex = 258
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.ForeColor = System.Drawing.Color.Blue
        Me.Label139.Location = New System.Drawing.Point(175, 66)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(50, 13)
        Me.Label139.TabIndex = 251
        Me.Label139.Text = "Off Label"
        '
        'txtOffLabelDi1
        '
        Me.txtOffLabelDi1.Location = New System.Drawing.Point(234, 62)
        Me.txtOffLabelDi1.MaxLength = 12
        Me.txtOffLabelDi1.Name = "txtOffLabelDi1"
        Me.txtOffLabelDi1.Size = New System.Drawing.Size(103, 20)
        Me.txtOffLabelDi1.TabIndex = 249
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.ForeColor = System.Drawing.Color.Blue
        Me.Label141.Location = New System.Drawing.Point(10, 65)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(50, 13)
        Me.Label141.TabIndex = 250
        Me.Label141.Text = "On Label"
        '
        'txtOnLabelDi1
        '
        Me.txtOnLabelDi1.Location = New System.Drawing.Point(69, 62)
        Me.txtOnLabelDi1.MaxLength = 12
        Me.txtOnLabelDi1.Name = "txtOnLabelDi1"
        Me.txtOnLabelDi1.Size = New System.Drawing.Size(103, 20)
        Me.txtOnLabelDi1.TabIndex = 248
        '
        'radStatusDi1
        '
        Me.radStatusDi1.AutoSize = True
        Me.radStatusDi1.Location = New System.Drawing.Point(137, 17)
        Me.radStatusDi1.Name = "radStatusDi1"
        Me.radStatusDi1.Size = New System.Drawing.Size(55, 17)
        Me.radStatusDi1.TabIndex = 1
        Me.radStatusDi1.Text = "Status"
        Me.radStatusDi1.UseVisualStyleBackColor = True
        '
        'radCounterDi1
        '
        Me.radCounterDi1.AutoSize = True
        Me.radCounterDi1.Checked = True
        Me.radCounterDi1.Location = New System.Drawing.Point(69, 17)
        Me.radCounterDi1.Name = "radCounterDi1"
        Me.radCounterDi1.Size = New System.Drawing.Size(62, 17)
        Me.radCounterDi1.TabIndex = 0
        Me.radCounterDi1.TabStop = True
        Me.radCounterDi1.Text = "Counter"
        Me.radCounterDi1.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(10, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 13)
        Me.Label28.TabIndex = 246
        Me.Label28.Text = "Type"
        '
        'chkEnbAi4
        '
        Me.chkEnbAi4.AutoSize = True
        Me.chkEnbAi4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chkEnbAi4.Location = New System.Drawing.Point(376, 104)
        Me.chkEnbAi4.Name = "chkEnbAi4"
        Me.chkEnbAi4.Size = New System.Drawing.Size(75, 17)
        Me.chkEnbAi4.TabIndex = 109
        Me.chkEnbAi4.Text = "Enable A4"
        Me.chkEnbAi4.UseVisualStyleBackColor = False
        '
        'chkEnbAi3
        '
        Me.chkEnbAi3.AutoSize = True
        Me.chkEnbAi3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chkEnbAi3.Location = New System.Drawing.Point(24, 104)
        Me.chkEnbAi3.Name = "chkEnbAi3"
        Me.chkEnbAi3.Size = New System.Drawing.Size(75, 17)
        Me.chkEnbAi3.TabIndex = 107
        Me.chkEnbAi3.Text = "Enable A3"
        Me.chkEnbAi3.UseVisualStyleBackColor = False
        '
        'gpbInputAi4
        '
        Me.gpbInputAi4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbInputAi4.Controls.Add(Me.Label87)
        Me.gpbInputAi4.Controls.Add(Me.nudPointAi4)
        Me.gpbInputAi4.Controls.Add(Me.Label94)
        Me.gpbInputAi4.Controls.Add(Me.txtUnitAi4)
        Me.gpbInputAi4.Controls.Add(Me.Label36)
        Me.gpbInputAi4.Controls.Add(Me.txtMinScalAi4)
        Me.gpbInputAi4.Controls.Add(Me.Label93)
        Me.gpbInputAi4.Controls.Add(Me.txtMaxScalAi4)
        Me.gpbInputAi4.Controls.Add(Me.Label40)
        Me.gpbInputAi4.Controls.Add(Me.lblTypeAi4)
        Me.gpbInputAi4.Controls.Add(Me.Label45)
        Me.gpbInputAi4.Controls.Add(Me.txtNameAi4)
        Me.gpbInputAi4.Enabled = False
        Me.gpbInputAi4.Location = New System.Drawing.Point(356, 104)
        Me.gpbInputAi4.Name = "gpbInputAi4"
        Me.gpbInputAi4.Size = New System.Drawing.Size(346, 88)
        Me.gpbInputAi4.TabIndex = 110
        Me.gpbInputAi4.TabStop = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Blue
        Me.Label87.Location = New System.Drawing.Point(175, 19)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(31, 13)
        Me.Label87.TabIndex = 269
        Me.Label87.Text = "Point"
        '
        'nudPointAi4
        '
        Me.nudPointAi4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudPointAi4.Location = New System.Drawing.Point(234, 17)
        Me.nudPointAi4.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPointAi4.Name = "nudPointAi4"
        Me.nudPointAi4.Size = New System.Drawing.Size(30, 20)
        Me.nudPointAi4.TabIndex = 268
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.Color.Blue
        Me.Label94.Location = New System.Drawing.Point(175, 42)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(26, 13)
        Me.Label94.TabIndex = 267
        Me.Label94.Text = "Unit"
        '
        'txtUnitAi4
        '
        Me.txtUnitAi4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitAi4.Location = New System.Drawing.Point(234, 39)
        Me.txtUnitAi4.MaxLength = 12
        Me.txtUnitAi4.Name = "txtUnitAi4"
        Me.txtUnitAi4.Size = New System.Drawing.Size(103, 20)
        Me.txtUnitAi4.TabIndex = 266
        Me.txtUnitAi4.Text = "OOOOOOOOOOOO"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(175, 65)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(54, 13)
        Me.Label36.TabIndex = 265
        Me.Label36.Text = "Min Scale"
        '
        'txtMinScalAi4
        '
        Me.txtMinScalAi4.Location = New System.Drawing.Point(234, 61)
        Me.txtMinScalAi4.Name = "txtMinScalAi4"
        Me.txtMinScalAi4.Size = New System.Drawing.Size(103, 20)
        Me.txtMinScalAi4.TabIndex = 3
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.Blue
        Me.Label93.Location = New System.Drawing.Point(10, 65)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(57, 13)
        Me.Label93.TabIndex = 263
        Me.Label93.Text = "Max Scale"
        '
        'txtMaxScalAi4
        '
        Me.txtMaxScalAi4.Location = New System.Drawing.Point(69, 61)
        Me.txtMaxScalAi4.Name = "txtMaxScalAi4"
        Me.txtMaxScalAi4.Size = New System.Drawing.Size(103, 20)
        Me.txtMaxScalAi4.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(10, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(31, 13)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Type"
        '
        'lblTypeAi4
        '
        Me.lblTypeAi4.AutoSize = True
        Me.lblTypeAi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeAi4.Location = New System.Drawing.Point(69, 19)
        Me.lblTypeAi4.Name = "lblTypeAi4"
        Me.lblTypeAi4.Size = New System.Drawing.Size(40, 13)
        Me.lblTypeAi4.TabIndex = 0
        Me.lblTypeAi4.Text = "Analog"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.Location = New System.Drawing.Point(10, 42)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 13)
        Me.Label45.TabIndex = 247
        Me.Label45.Text = "Name"
        '
        'txtNameAi4
        '
        Me.txtNameAi4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNameAi4.Location = New System.Drawing.Point(69, 38)
        Me.txtNameAi4.MaxLength = 16
        Me.txtNameAi4.Name = "txtNameAi4"
        Me.txtNameAi4.Size = New System.Drawing.Size(103, 20)
        Me.txtNameAi4.TabIndex = 1
        Me.txtNameAi4.Text = "OOOOOOOOOOOO"
        '
        'gpbInputAi3
        '
        Me.gpbInputAi3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbInputAi3.Controls.Add(Me.Label83)
        Me.gpbInputAi3.Controls.Add(Me.nudPointAi3)
        Me.gpbInputAi3.Controls.Add(Me.Label84)
        Me.gpbInputAi3.Controls.Add(Me.txtUnitAi3)
        Me.gpbInputAi3.Controls.Add(Me.Label47)
        Me.gpbInputAi3.Controls.Add(Me.txtMinScalAi3)
        Me.gpbInputAi3.Controls.Add(Me.Label48)
        Me.gpbInputAi3.Controls.Add(Me.txtMaxScalAi3)
        Me.gpbInputAi3.Controls.Add(Me.Label49)
        Me.gpbInputAi3.Controls.Add(Me.lblTypeAi3)
        Me.gpbInputAi3.Controls.Add(Me.Label50)
        Me.gpbInputAi3.Controls.Add(Me.txtNameAi3)
        Me.gpbInputAi3.Enabled = False
        Me.gpbInputAi3.Location = New System.Drawing.Point(4, 104)
        Me.gpbInputAi3.Name = "gpbInputAi3"
        Me.gpbInputAi3.Size = New System.Drawing.Size(346, 88)
        Me.gpbInputAi3.TabIndex = 108
        Me.gpbInputAi3.TabStop = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.Blue
        Me.Label83.Location = New System.Drawing.Point(175, 19)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(31, 13)
        Me.Label83.TabIndex = 226
        Me.Label83.Text = "Point"
        '
        'nudPointAi3
        '
        Me.nudPointAi3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudPointAi3.Location = New System.Drawing.Point(234, 17)
        Me.nudPointAi3.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPointAi3.Name = "nudPointAi3"
        Me.nudPointAi3.Size = New System.Drawing.Size(30, 20)
        Me.nudPointAi3.TabIndex = 225
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.Blue
        Me.Label84.Location = New System.Drawing.Point(175, 42)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(26, 13)
        Me.Label84.TabIndex = 224
        Me.Label84.Text = "Unit"
        '
        'txtUnitAi3
        '
        Me.txtUnitAi3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitAi3.Location = New System.Drawing.Point(234, 39)
        Me.txtUnitAi3.MaxLength = 12
        Me.txtUnitAi3.Name = "txtUnitAi3"
        Me.txtUnitAi3.Size = New System.Drawing.Size(103, 20)
        Me.txtUnitAi3.TabIndex = 223
        Me.txtUnitAi3.Text = "OOOOOOOOOOOO"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(175, 66)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "Min Scale"
        '
        'txtMinScalAi3
        '
        Me.txtMinScalAi3.Location = New System.Drawing.Point(234, 62)
        Me.txtMinScalAi3.Name = "txtMinScalAi3"
        Me.txtMinScalAi3.Size = New System.Drawing.Size(103, 20)
        Me.txtMinScalAi3.TabIndex = 3
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.Location = New System.Drawing.Point(10, 65)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(57, 13)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "Max Scale"
        '
        'txtMaxScalAi3
        '
        Me.txtMaxScalAi3.Location = New System.Drawing.Point(69, 62)
        Me.txtMaxScalAi3.Name = "txtMaxScalAi3"
        Me.txtMaxScalAi3.Size = New System.Drawing.Size(103, 20)
        Me.txtMaxScalAi3.TabIndex = 2
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.Location = New System.Drawing.Point(10, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Type"
        '
        'lblTypeAi3
        '
        Me.lblTypeAi3.AutoSize = True
        Me.lblTypeAi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeAi3.Location = New System.Drawing.Point(69, 19)
        Me.lblTypeAi3.Name = "lblTypeAi3"
        Me.lblTypeAi3.Size = New System.Drawing.Size(40, 13)
        Me.lblTypeAi3.TabIndex = 0
        Me.lblTypeAi3.Text = "Analog"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(10, 42)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(35, 13)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "Name"
        '
        'txtNameAi3
        '
        Me.txtNameAi3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNameAi3.Location = New System.Drawing.Point(69, 38)
        Me.txtNameAi3.MaxLength = 16
        Me.txtNameAi3.Name = "txtNameAi3"
        Me.txtNameAi3.Size = New System.Drawing.Size(103, 20)
        Me.txtNameAi3.TabIndex = 1
        Me.txtNameAi3.Text = "OOOOOOOOOOOO"
        '
        'gpbInputDi2
        '
        Me.gpbInputDi2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbInputDi2.Controls.Add(Me.Label52)
        Me.gpbInputDi2.Controls.Add(Me.txtNameDi2)
        Me.gpbInputDi2.Controls.Add(Me.pnlOnCtDi2)
        Me.gpbInputDi2.Controls.Add(Me.Label144)
        Me.gpbInputDi2.Controls.Add(Me.txtOffLabelDi2)
        Me.gpbInputDi2.Controls.Add(Me.Label145)
        Me.gpbInputDi2.Controls.Add(Me.txtOnLabelDi2)
        Me.gpbInputDi2.Controls.Add(Me.radStatusDi2)
        Me.gpbInputDi2.Controls.Add(Me.radCounterDi2)
        Me.gpbInputDi2.Controls.Add(Me.Label51)
        Me.gpbInputDi2.Enabled = False
        Me.gpbInputDi2.Location = New System.Drawing.Point(356, 198)
        Me.gpbInputDi2.Name = "gpbInputDi2"
        Me.gpbInputDi2.Size = New System.Drawing.Size(346, 88)
        Me.gpbInputDi2.TabIndex = 114
        Me.gpbInputDi2.TabStop = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.Location = New System.Drawing.Point(10, 42)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(35, 13)
        Me.Label52.TabIndex = 247
        Me.Label52.Text = "Name"
        '
        'txtNameDi2
        '
        Me.txtNameDi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNameDi2.Location = New System.Drawing.Point(69, 38)
        Me.txtNameDi2.MaxLength = 16
        Me.txtNameDi2.Name = "txtNameDi2"
        Me.txtNameDi2.Size = New System.Drawing.Size(103, 20)
        Me.txtNameDi2.TabIndex = 2
        Me.txtNameDi2.Text = "OOOOOOOOOOOO"
        '
        'pnlOnCtDi2
        '
        Me.pnlOnCtDi2.Controls.Add(Me.Label142)
        Me.pnlOnCtDi2.Controls.Add(Me.txtUnitDi2)
        Me.pnlOnCtDi2.Controls.Add(Me.Label143)
        Me.pnlOnCtDi2.Controls.Add(Me.txtMultiDi2)
        Me.pnlOnCtDi2.Controls.Add(Me.Label147)
        Me.pnlOnCtDi2.Controls.Add(Me.nudPointDi2)
        Me.pnlOnCtDi2.Location = New System.Drawing.Point(3, 35)
        Me.pnlOnCtDi2.Name = "pnlOnCtDi2"
        Me.pnlOnCtDi2.Size = New System.Drawing.Size(337, 48)
        Me.pnlOnCtDi2.TabIndex = 260
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.Color.Blue
        Me.Label142.Location = New System.Drawing.Point(172, 7)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(26, 13)
        Me.Label142.TabIndex = 263
        Me.Label142.Text = "Unit"
        '
        'txtUnitDi2
        '
        Me.txtUnitDi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitDi2.Location = New System.Drawing.Point(231, 4)
        Me.txtUnitDi2.MaxLength = 12
        Me.txtUnitDi2.Name = "txtUnitDi2"
        Me.txtUnitDi2.Size = New System.Drawing.Size(103, 20)
        Me.txtUnitDi2.TabIndex = 262
        Me.txtUnitDi2.Text = "OOOOOOOOOOOO"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.Color.Blue
        Me.Label143.Location = New System.Drawing.Point(7, 29)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(48, 13)
        Me.Label143.TabIndex = 261
        Me.Label143.Text = "Multiplier"
        '
        'txtMultiDi2
        '
        Me.txtMultiDi2.Location = New System.Drawing.Point(66, 26)
        Me.txtMultiDi2.Name = "txtMultiDi2"
        Me.txtMultiDi2.Size = New System.Drawing.Size(103, 20)
        Me.txtMultiDi2.TabIndex = 260
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.Color.Blue
        Me.Label147.Location = New System.Drawing.Point(172, 29)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(31, 13)
        Me.Label147.TabIndex = 259
        Me.Label147.Text = "Point"
        '
        'nudPointDi2
        '
        Me.nudPointDi2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudPointDi2.Location = New System.Drawing.Point(231, 27)
        Me.nudPointDi2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPointDi2.Name = "nudPointDi2"
        Me.nudPointDi2.Size = New System.Drawing.Size(30, 20)
        Me.nudPointDi2.TabIndex = 258
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.Color.Blue
        Me.Label144.Location = New System.Drawing.Point(175, 66)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(50, 13)
        Me.Label144.TabIndex = 259
        Me.Label144.Text = "Off Label"
        '
        'txtOffLabelDi2
        '
        Me.txtOffLabelDi2.Location = New System.Drawing.Point(234, 62)
        Me.txtOffLabelDi2.MaxLength = 12
        Me.txtOffLabelDi2.Name = "txtOffLabelDi2"
        Me.txtOffLabelDi2.Size = New System.Drawing.Size(103, 20)
        Me.txtOffLabelDi2.TabIndex = 257
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.ForeColor = System.Drawing.Color.Blue
        Me.Label145.Location = New System.Drawing.Point(10, 65)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(50, 13)
        Me.Label145.TabIndex = 258
        Me.Label145.Text = "On Label"
        '
        'txtOnLabelDi2
        '
        Me.txtOnLabelDi2.Location = New System.Drawing.Point(69, 62)
        Me.txtOnLabelDi2.MaxLength = 12
        Me.txtOnLabelDi2.Name = "txtOnLabelDi2"
        Me.txtOnLabelDi2.Size = New System.Drawing.Size(103, 20)
        Me.txtOnLabelDi2.TabIndex = 256
        '
        'radStatusDi2
        '
        Me.radStatusDi2.AutoSize = True
        Me.radStatusDi2.Location = New System.Drawing.Point(137, 17)
        Me.radStatusDi2.Name = "radStatusDi2"
        Me.radStatusDi2.Size = New System.Drawing.Size(55, 17)
        Me.radStatusDi2.TabIndex = 1
        Me.radStatusDi2.Text = "Status"
        Me.radStatusDi2.UseVisualStyleBackColor = True
        '
        'radCounterDi2
        '
        Me.radCounterDi2.AutoSize = True
        Me.radCounterDi2.Checked = True
        Me.radCounterDi2.Location = New System.Drawing.Point(69, 17)
        Me.radCounterDi2.Name = "radCounterDi2"
        Me.radCounterDi2.Size = New System.Drawing.Size(62, 17)
        Me.radCounterDi2.TabIndex = 0
        Me.radCounterDi2.TabStop = True
        Me.radCounterDi2.Text = "Counter"
        Me.radCounterDi2.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Blue
        Me.Label51.Location = New System.Drawing.Point(10, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(31, 13)
        Me.Label51.TabIndex = 246
        Me.Label51.Text = "Type"
        '
        'chkEnbAi1
        '
        Me.chkEnbAi1.AutoSize = True
        Me.chkEnbAi1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chkEnbAi1.Location = New System.Drawing.Point(24, 10)
        Me.chkEnbAi1.Name = "chkEnbAi1"
        Me.chkEnbAi1.Size = New System.Drawing.Size(75, 17)
        Me.chkEnbAi1.TabIndex = 104
        Me.chkEnbAi1.Text = "Enable A1"
        Me.chkEnbAi1.UseVisualStyleBackColor = False
        '
        'gpbInputAi2
        '
        Me.gpbInputAi2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbInputAi2.Controls.Add(Me.Label66)
        Me.gpbInputAi2.Controls.Add(Me.nudPointAi2)
        Me.gpbInputAi2.Controls.Add(Me.Label69)
        Me.gpbInputAi2.Controls.Add(Me.txtUnitAi2)
        Me.gpbInputAi2.Controls.Add(Me.Label53)
        Me.gpbInputAi2.Controls.Add(Me.txtMinScalAi2)
        Me.gpbInputAi2.Controls.Add(Me.Label54)
        Me.gpbInputAi2.Controls.Add(Me.txtMaxScalAi2)
        Me.gpbInputAi2.Controls.Add(Me.Label55)
        Me.gpbInputAi2.Controls.Add(Me.lblTypeAi2)
        Me.gpbInputAi2.Controls.Add(Me.Label56)
        Me.gpbInputAi2.Controls.Add(Me.txtNameAi2)
        Me.gpbInputAi2.Enabled = False
        Me.gpbInputAi2.Location = New System.Drawing.Point(356, 10)
        Me.gpbInputAi2.Name = "gpbInputAi2"
        Me.gpbInputAi2.Size = New System.Drawing.Size(346, 88)
        Me.gpbInputAi2.TabIndex = 106
        Me.gpbInputAi2.TabStop = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(175, 19)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(31, 13)
        Me.Label66.TabIndex = 226
        Me.Label66.Text = "Point"
        '
        'nudPointAi2
        '
        Me.nudPointAi2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudPointAi2.Location = New System.Drawing.Point(234, 17)
        Me.nudPointAi2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPointAi2.Name = "nudPointAi2"
        Me.nudPointAi2.Size = New System.Drawing.Size(30, 20)
        Me.nudPointAi2.TabIndex = 225
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Blue
        Me.Label69.Location = New System.Drawing.Point(175, 42)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(26, 13)
        Me.Label69.TabIndex = 224
        Me.Label69.Text = "Unit"
        '
        'txtUnitAi2
        '
        Me.txtUnitAi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitAi2.Location = New System.Drawing.Point(234, 39)
        Me.txtUnitAi2.MaxLength = 12
        Me.txtUnitAi2.Name = "txtUnitAi2"
        Me.txtUnitAi2.Size = New System.Drawing.Size(103, 20)
        Me.txtUnitAi2.TabIndex = 223
        Me.txtUnitAi2.Text = "OOOOOOOOOOOO"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.Location = New System.Drawing.Point(175, 65)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(54, 13)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "Min Scale"
        '
        'txtMinScalAi2
        '
        Me.txtMinScalAi2.Location = New System.Drawing.Point(234, 62)
        Me.txtMinScalAi2.Name = "txtMinScalAi2"
        Me.txtMinScalAi2.Size = New System.Drawing.Size(103, 20)
        Me.txtMinScalAi2.TabIndex = 3
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.Location = New System.Drawing.Point(10, 65)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(57, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Max Scale"
        '
        'txtMaxScalAi2
        '
        Me.txtMaxScalAi2.Location = New System.Drawing.Point(69, 62)
        Me.txtMaxScalAi2.Name = "txtMaxScalAi2"
        Me.txtMaxScalAi2.Size = New System.Drawing.Size(103, 20)
        Me.txtMaxScalAi2.TabIndex = 2
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.Location = New System.Drawing.Point(10, 19)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(31, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Type"
        '
        'lblTypeAi2
        '
        Me.lblTypeAi2.AutoSize = True
        Me.lblTypeAi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeAi2.Location = New System.Drawing.Point(66, 19)
        Me.lblTypeAi2.Name = "lblTypeAi2"
        Me.lblTypeAi2.Size = New System.Drawing.Size(40, 13)
        Me.lblTypeAi2.TabIndex = 0
        Me.lblTypeAi2.Text = "Analog"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Blue
        Me.Label56.Location = New System.Drawing.Point(10, 42)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(35, 13)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "Name"
        '
        'txtNameAi2
        '
        Me.txtNameAi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNameAi2.Location = New System.Drawing.Point(69, 39)
        Me.txtNameAi2.MaxLength = 16
        Me.txtNameAi2.Name = "txtNameAi2"
        Me.txtNameAi2.Size = New System.Drawing.Size(103, 20)
        Me.txtNameAi2.TabIndex = 1
        Me.txtNameAi2.Text = "OOOOOOOOOOOO"
    End Sub
End Class
