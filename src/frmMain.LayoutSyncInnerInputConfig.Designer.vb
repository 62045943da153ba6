Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'pnlCreate
        '
        Me.pnlCreate.Location = New System.Drawing.Point(42, 238)
        Me.pnlCreate.Name = "pnlCreate"
        Me.pnlCreate.Size = New System.Drawing.Size(326, 105)
        Me.pnlCreate.TabIndex = 15
        '
        'lblTabName
        '
        Me.lblTabName.AutoSize = True
        Me.lblTabName.Location = New System.Drawing.Point(128, 78)
        Me.lblTabName.Name = "lblTabName"
        Me.lblTabName.Size = New System.Drawing.Size(107, 13)
        Me.lblTabName.TabIndex = 4
        Me.lblTabName.Text = "wsv_log_CL28_0000"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(33, 78)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(89, 13)
        Me.Label103.TabIndex = 3
        Me.Label103.Text = "Log Table Name:"
        '
        'chkBackup
        '
        Me.chkBackup.AutoSize = True
        Me.chkBackup.Location = New System.Drawing.Point(33, 30)
        Me.chkBackup.Name = "chkBackup"
        Me.chkBackup.Size = New System.Drawing.Size(254, 17)
        Me.chkBackup.TabIndex = 2
        Me.chkBackup.Text = "Backup old log table, If old log table has existed."
        Me.chkBackup.UseVisualStyleBackColor = True
        '
        'radUseOld
        '
        Me.radUseOld.AutoSize = True
        Me.radUseOld.Location = New System.Drawing.Point(16, 53)
        Me.radUseOld.Name = "radUseOld"
        Me.radUseOld.Size = New System.Drawing.Size(123, 17)
        Me.radUseOld.TabIndex = 1
        Me.radUseOld.TabStop = True
        Me.radUseOld.Text = "Use existed log table"
        Me.radUseOld.UseVisualStyleBackColor = True
        '
        'radNewTab
        '
        Me.radNewTab.AutoSize = True
        Me.radNewTab.Checked = True
        Me.radNewTab.Location = New System.Drawing.Point(16, 6)
        Me.radNewTab.Name = "radNewTab"
        Me.radNewTab.Size = New System.Drawing.Size(122, 17)
        Me.radNewTab.TabIndex = 0
        Me.radNewTab.TabStop = True
        Me.radNewTab.Text = "Create new log table"
        Me.radNewTab.UseVisualStyleBackColor = True
        '
        'chkRemain
        '
        Me.chkRemain.AutoSize = True
        Me.chkRemain.Location = New System.Drawing.Point(58, 245)
        Me.chkRemain.Name = "chkRemain"
        Me.chkRemain.Size = New System.Drawing.Size(117, 17)
        Me.chkRemain.TabIndex = 17
        Me.chkRemain.Text = "Remain unsed tags"
        Me.chkRemain.UseVisualStyleBackColor = True
        '
        'cmbSynData
        '
        Me.cmbSynData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSynData.FormattingEnabled = True
        Me.cmbSynData.Items.AddRange(New Object() {"Create New Device", "Edit Existed Device", "Upload data"})
        Me.cmbSynData.Location = New System.Drawing.Point(42, 211)
        Me.cmbSynData.Name = "cmbSynData"
        Me.cmbSynData.Size = New System.Drawing.Size(215, 21)
        Me.cmbSynData.TabIndex = 16
        '
        'txtSTest
        '
        Me.txtSTest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSTest.Location = New System.Drawing.Point(207, 8)
        Me.txtSTest.Multiline = True
        Me.txtSTest.Name = "txtSTest"
        Me.txtSTest.ReadOnly = True
        Me.txtSTest.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSTest.Size = New System.Drawing.Size(476, 197)
        Me.txtSTest.TabIndex = 5
        Me.txtSTest.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel10.Controls.Add(Me.picStUp)
        Me.Panel10.Controls.Add(Me.picStServ)
        Me.Panel10.Controls.Add(Me.picStNetwork)
        Me.Panel10.Controls.Add(Me.lblStUp)
        Me.Panel10.Controls.Add(Me.lblStServ)
        Me.Panel10.Controls.Add(Me.lblStNetwork)
        Me.Panel10.Location = New System.Drawing.Point(42, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(159, 200)
        Me.Panel10.TabIndex = 4
        '
        'picStUp
        '
        Me.picStUp.Location = New System.Drawing.Point(7, 76)
        Me.picStUp.Name = "picStUp"
        Me.picStUp.Size = New System.Drawing.Size(28, 28)
        Me.picStUp.TabIndex = 5
        Me.picStUp.TabStop = False
        '
        'picStServ
        '
        Me.picStServ.Location = New System.Drawing.Point(7, 45)
        Me.picStServ.Name = "picStServ"
        Me.picStServ.Size = New System.Drawing.Size(28, 28)
        Me.picStServ.TabIndex = 4
        Me.picStServ.TabStop = False
        '
        'picStNetwork
        '
        Me.picStNetwork.Location = New System.Drawing.Point(7, 14)
        Me.picStNetwork.Name = "picStNetwork"
        Me.picStNetwork.Size = New System.Drawing.Size(28, 28)
        Me.picStNetwork.TabIndex = 3
        Me.picStNetwork.TabStop = False
        '
        'lblStUp
        '
        Me.lblStUp.AutoSize = True
        Me.lblStUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStUp.Location = New System.Drawing.Point(41, 83)
        Me.lblStUp.Name = "lblStUp"
        Me.lblStUp.Size = New System.Drawing.Size(98, 16)
        Me.lblStUp.TabIndex = 2
        Me.lblStUp.Text = "Test Database"
        '
        'lblStServ
        '
        Me.lblStServ.AutoSize = True
        Me.lblStServ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStServ.Location = New System.Drawing.Point(41, 51)
        Me.lblStServ.Name = "lblStServ"
        Me.lblStServ.Size = New System.Drawing.Size(100, 16)
        Me.lblStServ.TabIndex = 1
        Me.lblStServ.Text = "Connect Server"
        '
        'lblStNetwork
        '
        Me.lblStNetwork.AutoSize = True
        Me.lblStNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStNetwork.Location = New System.Drawing.Point(41, 19)
        Me.lblStNetwork.Name = "lblStNetwork"
        Me.lblStNetwork.Size = New System.Drawing.Size(109, 16)
        Me.lblStNetwork.TabIndex = 0
        Me.lblStNetwork.Text = "Connect Network"
        '
        'tbpInnerCfg
        '
        Me.tbpInnerCfg.Controls.Add(Me.pnlInner)
        Me.tbpInnerCfg.Location = New System.Drawing.Point(4, 22)
        Me.tbpInnerCfg.Name = "tbpInnerCfg"
        Me.tbpInnerCfg.Size = New System.Drawing.Size(706, 350)
        Me.tbpInnerCfg.TabIndex = 2
        Me.tbpInnerCfg.Text = "Inner"
        Me.tbpInnerCfg.UseVisualStyleBackColor = True
        '
        'pnlInner
        '
        Me.pnlInner.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlInner.Controls.Add(Me.GroupBox3)
        Me.pnlInner.Controls.Add(Me.pnlSetSerial)
        Me.pnlInner.Controls.Add(Me.Panel1)
        Me.pnlInner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInner.Enabled = False
        Me.pnlInner.Location = New System.Drawing.Point(0, 0)
        Me.pnlInner.Name = "pnlInner"
        Me.pnlInner.Size = New System.Drawing.Size(706, 350)
        Me.pnlInner.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel21)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.Label140)
        Me.GroupBox3.Controls.Add(Me.cmbSyncMode)
        Me.GroupBox3.Location = New System.Drawing.Point(34, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(581, 265)
        Me.GroupBox3.TabIndex = 259
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Synchronize Time"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel21.Controls.Add(Me.Label100)
        Me.Panel21.Controls.Add(Me.dtpSrDtSync)
        Me.Panel21.Controls.Add(Me.Label130)
        Me.Panel21.Controls.Add(Me.Label68)
        Me.Panel21.Controls.Add(Me.dtpSrTmSync)
        Me.Panel21.Controls.Add(Me.pnlDtSync)
        Me.Panel21.Controls.Add(Me.Panel23)
        Me.Panel21.Controls.Add(Me.nudRepSync)
        Me.Panel21.Controls.Add(Me.Label86)
        Me.Panel21.Location = New System.Drawing.Point(14, 48)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(552, 149)
        Me.Panel21.TabIndex = 262
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(476, 65)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(70, 16)
        Me.Label100.TabIndex = 270
        Me.Label100.Text = "HH:mm:ss"
        '
        'dtpSrDtSync
        '
        Me.dtpSrDtSync.CustomFormat = "dd/MM/yyyy"
        Me.dtpSrDtSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrDtSync.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrDtSync.Location = New System.Drawing.Point(133, 60)
        Me.dtpSrDtSync.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSrDtSync.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSrDtSync.Name = "dtpSrDtSync"
        Me.dtpSrDtSync.Size = New System.Drawing.Size(163, 22)
        Me.dtpSrDtSync.TabIndex = 261
        Me.dtpSrDtSync.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Blue
        Me.Label130.Location = New System.Drawing.Point(14, 63)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(67, 16)
        Me.Label130.TabIndex = 259
        Me.Label130.Text = "Start Date"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Blue
        Me.Label68.Location = New System.Drawing.Point(302, 63)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(69, 16)
        Me.Label68.TabIndex = 260
        Me.Label68.Text = "Start Time"
        '
        'dtpSrTmSync
        '
        Me.dtpSrTmSync.CustomFormat = "HH:mm:ss"
        Me.dtpSrTmSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrTmSync.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrTmSync.Location = New System.Drawing.Point(384, 60)
        Me.dtpSrTmSync.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSrTmSync.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSrTmSync.Name = "dtpSrTmSync"
        Me.dtpSrTmSync.ShowUpDown = True
        Me.dtpSrTmSync.Size = New System.Drawing.Size(88, 22)
        Me.dtpSrTmSync.TabIndex = 258
        Me.dtpSrTmSync.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'pnlDtSync
        '
        Me.pnlDtSync.Controls.Add(Me.Label101)
        Me.pnlDtSync.Controls.Add(Me.dtpSpTmSync)
        Me.pnlDtSync.Controls.Add(Me.Label80)
        Me.pnlDtSync.Controls.Add(Me.Label81)
        Me.pnlDtSync.Controls.Add(Me.dtpSpDtSync)
        Me.pnlDtSync.Location = New System.Drawing.Point(3, 90)
        Me.pnlDtSync.Name = "pnlDtSync"
        Me.pnlDtSync.Size = New System.Drawing.Size(549, 41)
        Me.pnlDtSync.TabIndex = 256
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(473, 15)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(70, 16)
        Me.Label101.TabIndex = 270
        Me.Label101.Text = "HH:mm:ss"
        '
        'dtpSpTmSync
        '
        Me.dtpSpTmSync.CustomFormat = "HH:mm:ss"
        Me.dtpSpTmSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpTmSync.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpTmSync.Location = New System.Drawing.Point(381, 10)
        Me.dtpSpTmSync.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSpTmSync.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSpTmSync.Name = "dtpSpTmSync"
        Me.dtpSpTmSync.ShowUpDown = True
        Me.dtpSpTmSync.Size = New System.Drawing.Size(88, 22)
        Me.dtpSpTmSync.TabIndex = 230
        Me.dtpSpTmSync.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Blue
        Me.Label80.Location = New System.Drawing.Point(11, 13)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(68, 16)
        Me.Label80.TabIndex = 227
        Me.Label80.Text = "Stop Date"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Blue
        Me.Label81.Location = New System.Drawing.Point(299, 13)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(70, 16)
        Me.Label81.TabIndex = 228
        Me.Label81.Text = "Stop Time"
        '
        'dtpSpDtSync
        '
        Me.dtpSpDtSync.CustomFormat = "dd/MM/yyyy"
        Me.dtpSpDtSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpDtSync.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpDtSync.Location = New System.Drawing.Point(130, 10)
        Me.dtpSpDtSync.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSpDtSync.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSpDtSync.Name = "dtpSpDtSync"
        Me.dtpSpDtSync.Size = New System.Drawing.Size(163, 22)
        Me.dtpSpDtSync.TabIndex = 229
        Me.dtpSpDtSync.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Label85)
        Me.Panel23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel23.Location = New System.Drawing.Point(217, 23)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(51, 25)
        Me.Panel23.TabIndex = 255
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(3, 5)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(33, 16)
        Me.Label85.TabIndex = 247
        Me.Label85.Text = "sec."
        '
        'nudRepSync
        '
        Me.nudRepSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.nudRepSync.Location = New System.Drawing.Point(133, 24)
        Me.nudRepSync.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRepSync.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRepSync.Name = "nudRepSync"
        Me.nudRepSync.Size = New System.Drawing.Size(109, 22)
        Me.nudRepSync.TabIndex = 254
        Me.nudRepSync.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Blue
        Me.Label86.Location = New System.Drawing.Point(14, 26)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(99, 16)
        Me.Label86.TabIndex = 253
        Me.Label86.Text = "Repeating time"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox7.Controls.Add(Me.chkSunSync)
        Me.GroupBox7.Controls.Add(Me.chkMonSync)
        Me.GroupBox7.Controls.Add(Me.chkTueSync)
        Me.GroupBox7.Controls.Add(Me.chkWedSync)
        Me.GroupBox7.Controls.Add(Me.chkSatSync)
        Me.GroupBox7.Controls.Add(Me.chkThuSync)
        Me.GroupBox7.Controls.Add(Me.chkFriSync)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(14, 203)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(552, 56)
        Me.GroupBox7.TabIndex = 261
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Work Day"
        '
        'chkSunSync
        '
        Me.chkSunSync.AutoSize = True
        Me.chkSunSync.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkSunSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSunSync.ForeColor = System.Drawing.Color.Black
        Me.chkSunSync.Location = New System.Drawing.Point(60, 27)
        Me.chkSunSync.Name = "chkSunSync"
        Me.chkSunSync.Size = New System.Drawing.Size(53, 20)
        Me.chkSunSync.TabIndex = 50
        Me.chkSunSync.Text = "Sun"
        Me.chkSunSync.UseVisualStyleBackColor = False
        '
        'chkMonSync
        '
        Me.chkMonSync.AutoSize = True
        Me.chkMonSync.BackColor = System.Drawing.Color.Gold
        Me.chkMonSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkMonSync.ForeColor = System.Drawing.Color.Black
        Me.chkMonSync.Location = New System.Drawing.Point(124, 27)
        Me.chkMonSync.Name = "chkMonSync"
        Me.chkMonSync.Size = New System.Drawing.Size(56, 20)
        Me.chkMonSync.TabIndex = 51
        Me.chkMonSync.Text = "Mon"
        Me.chkMonSync.UseVisualStyleBackColor = False
        '
        'chkTueSync
        '
        Me.chkTueSync.AutoSize = True
        Me.chkTueSync.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTueSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkTueSync.ForeColor = System.Drawing.Color.Black
        Me.chkTueSync.Location = New System.Drawing.Point(190, 27)
        Me.chkTueSync.Name = "chkTueSync"
        Me.chkTueSync.Size = New System.Drawing.Size(54, 20)
        Me.chkTueSync.TabIndex = 52
        Me.chkTueSync.Text = "Tue"
        Me.chkTueSync.UseVisualStyleBackColor = False
        '
        'chkWedSync
        '
        Me.chkWedSync.AutoSize = True
        Me.chkWedSync.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkWedSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkWedSync.ForeColor = System.Drawing.Color.Black
        Me.chkWedSync.Location = New System.Drawing.Point(254, 27)
        Me.chkWedSync.Name = "chkWedSync"
        Me.chkWedSync.Size = New System.Drawing.Size(59, 20)
        Me.chkWedSync.TabIndex = 53
        Me.chkWedSync.Text = "Wed"
        Me.chkWedSync.UseVisualStyleBackColor = False
        '
        'chkSatSync
        '
        Me.chkSatSync.AutoSize = True
        Me.chkSatSync.BackColor = System.Drawing.Color.BlueViolet
        Me.chkSatSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSatSync.ForeColor = System.Drawing.Color.Black
        Me.chkSatSync.Location = New System.Drawing.Point(442, 27)
        Me.chkSatSync.Name = "chkSatSync"
        Me.chkSatSync.Size = New System.Drawing.Size(50, 20)
        Me.chkSatSync.TabIndex = 56
        Me.chkSatSync.Text = "Sat"
        Me.chkSatSync.UseVisualStyleBackColor = False
        '
        'chkThuSync
        '
        Me.chkThuSync.AutoSize = True
        Me.chkThuSync.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkThuSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkThuSync.ForeColor = System.Drawing.Color.Black
        Me.chkThuSync.Location = New System.Drawing.Point(322, 27)
        Me.chkThuSync.Name = "chkThuSync"
        Me.chkThuSync.Size = New System.Drawing.Size(53, 20)
        Me.chkThuSync.TabIndex = 54
        Me.chkThuSync.Text = "Thu"
        Me.chkThuSync.UseVisualStyleBackColor = False
        '
        'chkFriSync
        '
        Me.chkFriSync.AutoSize = True
        Me.chkFriSync.BackColor = System.Drawing.Color.Cyan
        Me.chkFriSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkFriSync.ForeColor = System.Drawing.Color.Black
        Me.chkFriSync.Location = New System.Drawing.Point(386, 27)
        Me.chkFriSync.Name = "chkFriSync"
        Me.chkFriSync.Size = New System.Drawing.Size(45, 20)
        Me.chkFriSync.TabIndex = 55
        Me.chkFriSync.Text = "Fri"
        Me.chkFriSync.UseVisualStyleBackColor = False
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Blue
        Me.Label140.Location = New System.Drawing.Point(45, 21)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(153, 16)
        Me.Label140.TabIndex = 259
        Me.Label140.Text = "Synchronize Time Mode"
        '
        'cmbSyncMode
        '
        Me.cmbSyncMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cmbSyncMode.FormattingEnabled = True
        Me.cmbSyncMode.Items.AddRange(New Object() {"Interval", "Scheduler"})
        Me.cmbSyncMode.Location = New System.Drawing.Point(220, 18)
        Me.cmbSyncMode.Name = "cmbSyncMode"
        Me.cmbSyncMode.Size = New System.Drawing.Size(130, 24)
        Me.cmbSyncMode.TabIndex = 260
        '
        'pnlSetSerial
        '
        Me.pnlSetSerial.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlSetSerial.Controls.Add(Me.Label90)
        Me.pnlSetSerial.Controls.Add(Me.Label89)
        Me.pnlSetSerial.Controls.Add(Me.Label88)
        Me.pnlSetSerial.Controls.Add(Me.Label25)
        Me.pnlSetSerial.Controls.Add(Me.Label5)
        Me.pnlSetSerial.Controls.Add(Me.nudTgNum6)
        Me.pnlSetSerial.Controls.Add(Me.nudTgNum5)
        Me.pnlSetSerial.Controls.Add(Me.Label7)
        Me.pnlSetSerial.Controls.Add(Me.nudTgNum4)
        Me.pnlSetSerial.Controls.Add(Me.nudTgNum3)
        Me.pnlSetSerial.Controls.Add(Me.Label6)
        Me.pnlSetSerial.Controls.Add(Me.nudTgNum2)
        Me.pnlSetSerial.Controls.Add(Me.nudTgNum1)
        Me.pnlSetSerial.Location = New System.Drawing.Point(621, 63)
        Me.pnlSetSerial.Name = "pnlSetSerial"
        Me.pnlSetSerial.Size = New System.Drawing.Size(78, 175)
        Me.pnlSetSerial.TabIndex = 4
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.ForeColor = System.Drawing.Color.Blue
        Me.Label90.Location = New System.Drawing.Point(3, 5)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(26, 13)
        Me.Label90.TabIndex = 36
        Me.Label90.Text = "Tag"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label89.Location = New System.Drawing.Point(1, 148)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(15, 16)
        Me.Label89.TabIndex = 5
        Me.Label89.Text = "6"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label88.Location = New System.Drawing.Point(1, 124)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(15, 16)
        Me.Label88.TabIndex = 4
        Me.Label88.Text = "5"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.Location = New System.Drawing.Point(1, 76)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 16)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "2"
        '
        'nudTgNum6
        '
        Me.nudTgNum6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.nudTgNum6.Location = New System.Drawing.Point(21, 146)
        Me.nudTgNum6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTgNum6.Name = "nudTgNum6"
        Me.nudTgNum6.Size = New System.Drawing.Size(45, 22)
        Me.nudTgNum6.TabIndex = 5
        Me.nudTgNum6.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudTgNum5
        '
        Me.nudTgNum5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.nudTgNum5.Location = New System.Drawing.Point(22, 122)
        Me.nudTgNum5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTgNum5.Name = "nudTgNum5"
        Me.nudTgNum5.Size = New System.Drawing.Size(45, 22)
        Me.nudTgNum5.TabIndex = 4
        Me.nudTgNum5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(1, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "4"
        '
        'nudTgNum4
        '
        Me.nudTgNum4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.nudTgNum4.Location = New System.Drawing.Point(22, 98)
        Me.nudTgNum4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTgNum4.Name = "nudTgNum4"
        Me.nudTgNum4.Size = New System.Drawing.Size(45, 22)
        Me.nudTgNum4.TabIndex = 3
        Me.nudTgNum4.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudTgNum3
        '
        Me.nudTgNum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.nudTgNum3.Location = New System.Drawing.Point(21, 74)
        Me.nudTgNum3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTgNum3.Name = "nudTgNum3"
        Me.nudTgNum3.Size = New System.Drawing.Size(45, 22)
        Me.nudTgNum3.TabIndex = 2
        Me.nudTgNum3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "1"
        '
        'nudTgNum2
        '
        Me.nudTgNum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.nudTgNum2.Location = New System.Drawing.Point(22, 50)
        Me.nudTgNum2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTgNum2.Name = "nudTgNum2"
        Me.nudTgNum2.Size = New System.Drawing.Size(45, 22)
        Me.nudTgNum2.TabIndex = 1
        Me.nudTgNum2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudTgNum1
        '
        Me.nudTgNum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.nudTgNum1.Location = New System.Drawing.Point(22, 26)
        Me.nudTgNum1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTgNum1.Name = "nudTgNum1"
        Me.nudTgNum1.Size = New System.Drawing.Size(45, 22)
        Me.nudTgNum1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.btnWriteSerial)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtSerialNum)
        Me.Panel1.Location = New System.Drawing.Point(393, 283)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(222, 28)
        Me.Panel1.TabIndex = 2
        '
        'btnWriteSerial
        '
        Me.btnWriteSerial.Location = New System.Drawing.Point(158, 3)
        Me.btnWriteSerial.Name = "btnWriteSerial"
        Me.btnWriteSerial.Size = New System.Drawing.Size(42, 23)
        Me.btnWriteSerial.TabIndex = 1
        Me.btnWriteSerial.Text = "Write"
        Me.btnWriteSerial.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Serial Number"
        '
        'txtSerialNum
        '
        Me.txtSerialNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSerialNum.Location = New System.Drawing.Point(100, 3)
        Me.txtSerialNum.MaxLength = 4
        Me.txtSerialNum.Name = "txtSerialNum"
        Me.txtSerialNum.Size = New System.Drawing.Size(53, 22)
        Me.txtSerialNum.TabIndex = 0
        '
        'tbpInputCfg
        '
        Me.tbpInputCfg.BackColor = System.Drawing.Color.LightGray
        Me.tbpInputCfg.Controls.Add(Me.spcIOConf)
        Me.tbpInputCfg.Location = New System.Drawing.Point(4, 22)
        Me.tbpInputCfg.Name = "tbpInputCfg"
        Me.tbpInputCfg.Size = New System.Drawing.Size(706, 350)
        Me.tbpInputCfg.TabIndex = 4
        Me.tbpInputCfg.Text = "Input Config"
        '
        'spcIOConf
        '
        Me.spcIOConf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcIOConf.Location = New System.Drawing.Point(0, 0)
        Me.spcIOConf.Name = "spcIOConf"
        '
        'spcIOConf.Panel1
        '
        Me.spcIOConf.Panel1.Controls.Add(Me.chkVsbDetail)
        Me.spcIOConf.Panel1.Controls.Add(Me.trvIO)
        '
        'spcIOConf.Panel2
        '
        Me.spcIOConf.Panel2.Controls.Add(Me.tabIOType)
        Me.spcIOConf.Size = New System.Drawing.Size(706, 350)
        Me.spcIOConf.SplitterDistance = 211
        Me.spcIOConf.TabIndex = 1
        '
        'chkVsbDetail
        '
        Me.chkVsbDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkVsbDetail.AutoSize = True
        Me.chkVsbDetail.Location = New System.Drawing.Point(3, 328)
        Me.chkVsbDetail.Name = "chkVsbDetail"
        Me.chkVsbDetail.Size = New System.Drawing.Size(100, 17)
        Me.chkVsbDetail.TabIndex = 6
        Me.chkVsbDetail.Text = "All Detail Visible"
        Me.chkVsbDetail.UseVisualStyleBackColor = True
        '
        'trvIO
        '
        Me.trvIO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvIO.ImageIndex = 0
        Me.trvIO.ImageList = Me.imlICO
        Me.trvIO.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.trvIO.Location = New System.Drawing.Point(3, 7)
        Me.trvIO.Name = "trvIO"
        Me.trvIO.SelectedImageIndex = 0
        Me.trvIO.Size = New System.Drawing.Size(206, 317)
        Me.trvIO.TabIndex = 5
        '
        'imlICO
        '
        Me.imlICO.ImageStream = CType(resources.GetObject("imlICO.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlICO.TransparentColor = System.Drawing.Color.Transparent
        Me.imlICO.Images.SetKeyName(0, "Defalt.png")
        Me.imlICO.Images.SetKeyName(1, "AioEna.png")
        Me.imlICO.Images.SetKeyName(2, "AioDis.png")
        Me.imlICO.Images.SetKeyName(3, "DioEna.png")
        Me.imlICO.Images.SetKeyName(4, "DioDis.png")
        '
        'tabIOType
        '
        Me.tabIOType.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tabIOType.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabIOType.Controls.Add(Me.tpgAi)
        Me.tabIOType.Controls.Add(Me.tpgDi)
        Me.tabIOType.Location = New System.Drawing.Point(0, 3)
        Me.tabIOType.Name = "tabIOType"
        Me.tabIOType.SelectedIndex = 0
        Me.tabIOType.Size = New System.Drawing.Size(492, 376)
        Me.tabIOType.TabIndex = 1
        Me.tabIOType.TabStop = False
        '
        'tpgAi
        '
        Me.tpgAi.BackColor = System.Drawing.Color.LightGray
        Me.tpgAi.Controls.Add(Me.Label16)
        Me.tpgAi.Controls.Add(Me.chkAiEnb)
        Me.tpgAi.Controls.Add(Me.lblBias)
        Me.tpgAi.Controls.Add(Me.lblZero)
        Me.tpgAi.Controls.Add(Me.Label12)
        Me.tpgAi.Controls.Add(Me.lblSpan)
        Me.tpgAi.Controls.Add(Me.lblAi)
        Me.tpgAi.Controls.Add(Me.Label42)
        Me.tpgAi.Controls.Add(Me.txtAiRter)
        Me.tpgAi.Controls.Add(Me.Label15)
        Me.tpgAi.Controls.Add(Me.txtAiMaxScal)
        Me.tpgAi.Controls.Add(Me.txtAiMinIn)
        Me.tpgAi.Controls.Add(Me.txtAiMaxIn)
        Me.tpgAi.Controls.Add(Me.lblRter)
        Me.tpgAi.Controls.Add(Me.Label18)
        Me.tpgAi.Controls.Add(Me.Label30)
        Me.tpgAi.Controls.Add(Me.Label32)
        Me.tpgAi.Controls.Add(Me.cmbAiType)
        Me.tpgAi.Controls.Add(Me.Label33)
        Me.tpgAi.Controls.Add(Me.Label35)
        Me.tpgAi.Controls.Add(Me.Label37)
        Me.tpgAi.Controls.Add(Me.Label39)
        Me.tpgAi.Controls.Add(Me.nudAiPoint)
        Me.tpgAi.Controls.Add(Me.txtAiUnit)
        Me.tpgAi.Controls.Add(Me.txtAiName)
        Me.tpgAi.Controls.Add(Me.txtAiMinScal)
        Me.tpgAi.Location = New System.Drawing.Point(4, 4)
        Me.tpgAi.Name = "tpgAi"
        Me.tpgAi.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgAi.Size = New System.Drawing.Size(484, 350)
        Me.tpgAi.TabIndex = 0
        Me.tpgAi.Text = "AnalogInput"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label16.Location = New System.Drawing.Point(202, 196)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 228
        Me.Label16.Text = "Min Scale"
        '
        'chkAiEnb
        '
        Me.chkAiEnb.AutoSize = True
        Me.chkAiEnb.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkAiEnb.Location = New System.Drawing.Point(34, 228)
        Me.chkAiEnb.Name = "chkAiEnb"
        Me.chkAiEnb.Size = New System.Drawing.Size(97, 17)
        Me.chkAiEnb.TabIndex = 238
        Me.chkAiEnb.Text = "Record Enable"
        Me.chkAiEnb.UseVisualStyleBackColor = True
        '
        'lblBias
        '
        Me.lblBias.AutoSize = True
        Me.lblBias.BackColor = System.Drawing.Color.Transparent
        Me.lblBias.ForeColor = System.Drawing.Color.Black
        Me.lblBias.Location = New System.Drawing.Point(92, 294)
        Me.lblBias.Name = "lblBias"
        Me.lblBias.Size = New System.Drawing.Size(34, 13)
        Me.lblBias.TabIndex = 237
        Me.lblBias.Text = "Value"
        '
        'lblZero
        '
        Me.lblZero.AutoSize = True
        Me.lblZero.BackColor = System.Drawing.Color.Transparent
        Me.lblZero.ForeColor = System.Drawing.Color.Black
        Me.lblZero.Location = New System.Drawing.Point(92, 274)
        Me.lblZero.Name = "lblZero"
        Me.lblZero.Size = New System.Drawing.Size(34, 13)
        Me.lblZero.TabIndex = 236
        Me.lblZero.Text = "Value"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label12.Location = New System.Drawing.Point(31, 254)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 235
        Me.Label12.Text = "Span"
        '
        'lblSpan
        '
        Me.lblSpan.AutoSize = True
        Me.lblSpan.BackColor = System.Drawing.Color.Transparent
        Me.lblSpan.ForeColor = System.Drawing.Color.Black
        Me.lblSpan.Location = New System.Drawing.Point(92, 254)
        Me.lblSpan.Name = "lblSpan"
        Me.lblSpan.Size = New System.Drawing.Size(34, 13)
        Me.lblSpan.TabIndex = 232
        Me.lblSpan.Text = "Value"
        '
        'lblAi
        '
        Me.lblAi.AutoSize = True
        Me.lblAi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAi.Location = New System.Drawing.Point(148, 18)
        Me.lblAi.Name = "lblAi"
        Me.lblAi.Size = New System.Drawing.Size(112, 20)
        Me.lblAi.TabIndex = 230
        Me.lblAi.Text = "Analog Input"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label42.Location = New System.Drawing.Point(31, 294)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(27, 13)
        Me.Label42.TabIndex = 234
        Me.Label42.Text = "Bias"
        '
        'txtAiRter
        '
        Me.txtAiRter.Location = New System.Drawing.Point(272, 126)
        Me.txtAiRter.Name = "txtAiRter"
        Me.txtAiRter.Size = New System.Drawing.Size(96, 20)
        Me.txtAiRter.TabIndex = 217
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label15.Location = New System.Drawing.Point(31, 274)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 233
        Me.Label15.Text = "Zero"
        '
        'txtAiMaxScal
        '
        Me.txtAiMaxScal.Location = New System.Drawing.Point(95, 192)
        Me.txtAiMaxScal.Name = "txtAiMaxScal"
        Me.txtAiMaxScal.Size = New System.Drawing.Size(96, 20)
        Me.txtAiMaxScal.TabIndex = 222
        '
        'txtAiMinIn
        '
        Me.txtAiMinIn.Location = New System.Drawing.Point(272, 159)
        Me.txtAiMinIn.Name = "txtAiMinIn"
        Me.txtAiMinIn.Size = New System.Drawing.Size(96, 20)
        Me.txtAiMinIn.TabIndex = 221
        '
        'txtAiMaxIn
        '
        Me.txtAiMaxIn.Location = New System.Drawing.Point(95, 159)
        Me.txtAiMaxIn.Name = "txtAiMaxIn"
        Me.txtAiMaxIn.Size = New System.Drawing.Size(96, 20)
        Me.txtAiMaxIn.TabIndex = 218
        '
        'lblRter
        '
        Me.lblRter.AutoSize = True
        Me.lblRter.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblRter.Location = New System.Drawing.Point(202, 130)
        Me.lblRter.Name = "lblRter"
        Me.lblRter.Size = New System.Drawing.Size(68, 13)
        Me.lblRter.TabIndex = 229
        Me.lblRter.Text = "R Terminator"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label18.Location = New System.Drawing.Point(31, 196)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 227
        Me.Label18.Text = "Max Scale"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label30.Location = New System.Drawing.Point(202, 163)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 13)
        Me.Label30.TabIndex = 226
        Me.Label30.Text = "Min Input"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(31, 163)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(54, 13)
        Me.Label32.TabIndex = 225
        Me.Label32.Text = "Max Input"
        '
        'cmbAiType
        '
        Me.cmbAiType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAiType.FormattingEnabled = True
        Me.cmbAiType.Items.AddRange(New Object() {"Not Use", "--- TC ---", "TC Type R", "TC Type S", "TC Type K", "TC Type E", "TC Type J", "TC Type T", "TC Type B", "-- RTD --", "Cu 10", "Pt 100", "Pt 1000", "----- R -----", "0 - 600 Ohm", "0 - 1.2K Ohm", "0 - 4K Ohm", "--- Volt ---", "0 - 80mV", "0 - 150mV", "0 - 1V", "0 - 5V", "0 - 15V", "0 - 30V", "---- mA ----", "4 - 20mA", "0 - 20mA", "0 - 40mA", "---- User Define ----", "Gain 8 Type", "Gain 4 Type", "Gain 2 Type", "Gain 1 Type"})
        Me.cmbAiType.Location = New System.Drawing.Point(95, 61)
        Me.cmbAiType.Name = "cmbAiType"
        Me.cmbAiType.Size = New System.Drawing.Size(175, 21)
        Me.cmbAiType.TabIndex = 212
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label33.Location = New System.Drawing.Point(31, 64)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 13)
        Me.Label33.TabIndex = 223
        Me.Label33.Text = "Type"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.RoyalBlue
    End Sub
End Class
