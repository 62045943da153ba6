Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(31, 130)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(31, 13)
        Me.Label35.TabIndex = 220
        Me.Label35.Text = "Point"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label37.Location = New System.Drawing.Point(202, 97)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 13)
        Me.Label37.TabIndex = 219
        Me.Label37.Text = "Unit"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label39.Location = New System.Drawing.Point(31, 97)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 13)
        Me.Label39.TabIndex = 216
        Me.Label39.Text = "Name"
        '
        'nudAiPoint
        '
        Me.nudAiPoint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudAiPoint.Location = New System.Drawing.Point(95, 126)
        Me.nudAiPoint.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudAiPoint.Name = "nudAiPoint"
        Me.nudAiPoint.Size = New System.Drawing.Size(30, 20)
        Me.nudAiPoint.TabIndex = 215
        '
        'txtAiUnit
        '
        Me.txtAiUnit.Location = New System.Drawing.Point(272, 93)
        Me.txtAiUnit.MaxLength = 10
        Me.txtAiUnit.Name = "txtAiUnit"
        Me.txtAiUnit.Size = New System.Drawing.Size(96, 20)
        Me.txtAiUnit.TabIndex = 214
        '
        'txtAiName
        '
        Me.txtAiName.Location = New System.Drawing.Point(95, 93)
        Me.txtAiName.MaxLength = 12
        Me.txtAiName.Name = "txtAiName"
        Me.txtAiName.Size = New System.Drawing.Size(96, 20)
        Me.txtAiName.TabIndex = 213
        '
        'txtAiMinScal
        '
        Me.txtAiMinScal.Location = New System.Drawing.Point(272, 192)
        Me.txtAiMinScal.Name = "txtAiMinScal"
        Me.txtAiMinScal.Size = New System.Drawing.Size(96, 20)
        Me.txtAiMinScal.TabIndex = 224
        '
        'tpgDi
        '
        Me.tpgDi.BackColor = System.Drawing.Color.LightGray
        Me.tpgDi.Controls.Add(Me.txtDiOnlbl)
        Me.tpgDi.Controls.Add(Me.lblDiMulti)
        Me.tpgDi.Controls.Add(Me.txtDiMulti)
        Me.tpgDi.Controls.Add(Me.lblDiOnlbl)
        Me.tpgDi.Controls.Add(Me.chkDiEnb)
        Me.tpgDi.Controls.Add(Me.lblDiUnit)
        Me.tpgDi.Controls.Add(Me.txtDiUnit)
        Me.tpgDi.Controls.Add(Me.txtDiOfflbl)
        Me.tpgDi.Controls.Add(Me.lblDiOfflbl)
        Me.tpgDi.Controls.Add(Me.cmbDiType)
        Me.tpgDi.Controls.Add(Me.Label92)
        Me.tpgDi.Controls.Add(Me.lblDiPoint)
        Me.tpgDi.Controls.Add(Me.Label134)
        Me.tpgDi.Controls.Add(Me.nudDiPoint)
        Me.tpgDi.Controls.Add(Me.txtDiName)
        Me.tpgDi.Controls.Add(Me.lblDi)
        Me.tpgDi.Location = New System.Drawing.Point(4, 4)
        Me.tpgDi.Name = "tpgDi"
        Me.tpgDi.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgDi.Size = New System.Drawing.Size(484, 350)
        Me.tpgDi.TabIndex = 1
        Me.tpgDi.Text = "Digital Input"
        '
        'txtDiOnlbl
        '
        Me.txtDiOnlbl.Location = New System.Drawing.Point(95, 125)
        Me.txtDiOnlbl.MaxLength = 12
        Me.txtDiOnlbl.Name = "txtDiOnlbl"
        Me.txtDiOnlbl.Size = New System.Drawing.Size(96, 20)
        Me.txtDiOnlbl.TabIndex = 238
        '
        'lblDiMulti
        '
        Me.lblDiMulti.AutoSize = True
        Me.lblDiMulti.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDiMulti.Location = New System.Drawing.Point(202, 64)
        Me.lblDiMulti.Name = "lblDiMulti"
        Me.lblDiMulti.Size = New System.Drawing.Size(48, 13)
        Me.lblDiMulti.TabIndex = 265
        Me.lblDiMulti.Text = "Multiplier"
        '
        'txtDiMulti
        '
        Me.txtDiMulti.Location = New System.Drawing.Point(272, 61)
        Me.txtDiMulti.Name = "txtDiMulti"
        Me.txtDiMulti.Size = New System.Drawing.Size(96, 20)
        Me.txtDiMulti.TabIndex = 264
        '
        'lblDiOnlbl
        '
        Me.lblDiOnlbl.AutoSize = True
        Me.lblDiOnlbl.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDiOnlbl.Location = New System.Drawing.Point(31, 128)
        Me.lblDiOnlbl.Name = "lblDiOnlbl"
        Me.lblDiOnlbl.Size = New System.Drawing.Size(50, 13)
        Me.lblDiOnlbl.TabIndex = 243
        Me.lblDiOnlbl.Text = "On Label"
        '
        'chkDiEnb
        '
        Me.chkDiEnb.AutoSize = True
        Me.chkDiEnb.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkDiEnb.Location = New System.Drawing.Point(34, 165)
        Me.chkDiEnb.Name = "chkDiEnb"
        Me.chkDiEnb.Size = New System.Drawing.Size(97, 17)
        Me.chkDiEnb.TabIndex = 247
        Me.chkDiEnb.Text = "Record Enable"
        Me.chkDiEnb.UseVisualStyleBackColor = True
        '
        'lblDiUnit
        '
        Me.lblDiUnit.AutoSize = True
        Me.lblDiUnit.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDiUnit.Location = New System.Drawing.Point(202, 97)
        Me.lblDiUnit.Name = "lblDiUnit"
        Me.lblDiUnit.Size = New System.Drawing.Size(26, 13)
        Me.lblDiUnit.TabIndex = 246
        Me.lblDiUnit.Text = "Unit"
        '
        'txtDiUnit
        '
        Me.txtDiUnit.Location = New System.Drawing.Point(272, 93)
        Me.txtDiUnit.MaxLength = 12
        Me.txtDiUnit.Name = "txtDiUnit"
        Me.txtDiUnit.Size = New System.Drawing.Size(96, 20)
        Me.txtDiUnit.TabIndex = 245
        '
        'txtDiOfflbl
        '
        Me.txtDiOfflbl.Location = New System.Drawing.Point(272, 125)
        Me.txtDiOfflbl.MaxLength = 12
        Me.txtDiOfflbl.Name = "txtDiOfflbl"
        Me.txtDiOfflbl.Size = New System.Drawing.Size(96, 20)
        Me.txtDiOfflbl.TabIndex = 241
        '
        'lblDiOfflbl
        '
        Me.lblDiOfflbl.AutoSize = True
        Me.lblDiOfflbl.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDiOfflbl.Location = New System.Drawing.Point(202, 129)
        Me.lblDiOfflbl.Name = "lblDiOfflbl"
        Me.lblDiOfflbl.Size = New System.Drawing.Size(50, 13)
        Me.lblDiOfflbl.TabIndex = 244
        Me.lblDiOfflbl.Text = "Off Label"
        '
        'cmbDiType
        '
        Me.cmbDiType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDiType.FormattingEnabled = True
        Me.cmbDiType.Items.AddRange(New Object() {"Not Use", "Counter", "Status"})
        Me.cmbDiType.Location = New System.Drawing.Point(95, 61)
        Me.cmbDiType.Name = "cmbDiType"
        Me.cmbDiType.Size = New System.Drawing.Size(96, 21)
        Me.cmbDiType.TabIndex = 232
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label92.Location = New System.Drawing.Point(31, 64)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(31, 13)
        Me.Label92.TabIndex = 242
        Me.Label92.Text = "Type"
        '
        'lblDiPoint
        '
        Me.lblDiPoint.AutoSize = True
        Me.lblDiPoint.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDiPoint.Location = New System.Drawing.Point(31, 128)
        Me.lblDiPoint.Name = "lblDiPoint"
        Me.lblDiPoint.Size = New System.Drawing.Size(31, 13)
        Me.lblDiPoint.TabIndex = 240
        Me.lblDiPoint.Text = "Point"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label134.Location = New System.Drawing.Point(31, 97)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(35, 13)
        Me.Label134.TabIndex = 236
        Me.Label134.Text = "Name"
        '
        'nudDiPoint
        '
        Me.nudDiPoint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudDiPoint.Location = New System.Drawing.Point(95, 125)
        Me.nudDiPoint.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudDiPoint.Name = "nudDiPoint"
        Me.nudDiPoint.Size = New System.Drawing.Size(30, 20)
        Me.nudDiPoint.TabIndex = 235
        '
        'txtDiName
        '
        Me.txtDiName.Location = New System.Drawing.Point(95, 93)
        Me.txtDiName.MaxLength = 16
        Me.txtDiName.Name = "txtDiName"
        Me.txtDiName.Size = New System.Drawing.Size(96, 20)
        Me.txtDiName.TabIndex = 233
        '
        'lblDi
        '
        Me.lblDi.AutoSize = True
        Me.lblDi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDi.Location = New System.Drawing.Point(151, 23)
        Me.lblDi.Name = "lblDi"
        Me.lblDi.Size = New System.Drawing.Size(107, 20)
        Me.lblDi.TabIndex = 231
        Me.lblDi.Text = "Digital Input"
        '
        'tbpDebug
        '
        Me.tbpDebug.Controls.Add(Me.btnClear)
        Me.tbpDebug.Controls.Add(Me.btnSend)
        Me.tbpDebug.Controls.Add(Me.txtSend)
        Me.tbpDebug.Controls.Add(Me.txtRead)
        Me.tbpDebug.Location = New System.Drawing.Point(4, 22)
        Me.tbpDebug.Name = "tbpDebug"
        Me.tbpDebug.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpDebug.Size = New System.Drawing.Size(706, 350)
        Me.tbpDebug.TabIndex = 12
        Me.tbpDebug.Text = "Debug"
        Me.tbpDebug.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(99, 294)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSend.Enabled = False
        Me.btnSend.Location = New System.Drawing.Point(9, 294)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 10
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'txtSend
        '
        Me.txtSend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSend.Location = New System.Drawing.Point(9, 268)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(692, 20)
        Me.txtSend.TabIndex = 9
        '
        'txtRead
        '
        Me.txtRead.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRead.Location = New System.Drawing.Point(9, 6)
        Me.txtRead.Multiline = True
        Me.txtRead.Name = "txtRead"
        Me.txtRead.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRead.Size = New System.Drawing.Size(692, 256)
        Me.txtRead.TabIndex = 8
        '
        'msp1
        '
        Me.msp1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFile, Me.tsmiModule, Me.tsmiHelp})
        Me.msp1.Location = New System.Drawing.Point(0, 0)
        Me.msp1.Name = "msp1"
        Me.msp1.Size = New System.Drawing.Size(720, 24)
        Me.msp1.TabIndex = 75
        Me.msp1.Text = "MenuStrip1"
        '
        'tsmiFile
        '
        Me.tsmiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOpen, Me.tsmiSave, Me.ToolStripSeparator5, Me.tsmiLdData, Me.ToolStripSeparator4, Me.tsmiImport, Me.tsmiExport, Me.ToolStripSeparator7, Me.tsmiExit})
        Me.tsmiFile.Name = "tsmiFile"
        Me.tsmiFile.Size = New System.Drawing.Size(37, 20)
        Me.tsmiFile.Text = "&File"
        '
        'tsmiOpen
        '
        Me.tsmiOpen.Image = CType(resources.GetObject("tsmiOpen.Image"), System.Drawing.Image)
        Me.tsmiOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiOpen.Name = "tsmiOpen"
        Me.tsmiOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.tsmiOpen.Size = New System.Drawing.Size(215, 22)
        Me.tsmiOpen.Text = "&Open File Config..."
        Me.tsmiOpen.ToolTipText = "Open File Configuration"
        '
        'tsmiSave
        '
        Me.tsmiSave.Image = CType(resources.GetObject("tsmiSave.Image"), System.Drawing.Image)
        Me.tsmiSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiSave.Name = "tsmiSave"
        Me.tsmiSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiSave.Size = New System.Drawing.Size(215, 22)
        Me.tsmiSave.Text = "&Save File Config"
        Me.tsmiSave.ToolTipText = "Save  File Configuration"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(212, 6)
        '
        'tsmiLdData
        '
        Me.tsmiLdData.Enabled = False
        Me.tsmiLdData.Image = CType(resources.GetObject("tsmiLdData.Image"), System.Drawing.Image)
        Me.tsmiLdData.Name = "tsmiLdData"
        Me.tsmiLdData.Size = New System.Drawing.Size(215, 22)
        Me.tsmiLdData.Text = "Save File Data"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(212, 6)
        '
        'tsmiImport
        '
        Me.tsmiImport.Name = "tsmiImport"
        Me.tsmiImport.Size = New System.Drawing.Size(215, 22)
        Me.tsmiImport.Text = "Import Hex File"
        '
        'tsmiExport
        '
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.Size = New System.Drawing.Size(215, 22)
        Me.tsmiExport.Text = "Export Hex File"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(212, 6)
        '
        'tsmiExit
        '
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(215, 22)
        Me.tsmiExit.Text = "E&xit"
        Me.tsmiExit.ToolTipText = "End Program"
        '
        'tsmiModule
        '
        Me.tsmiModule.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmRemote, Me.ToolStripSeparator11, Me.tsmiRead, Me.tsmiWrite, Me.ToolStripSeparator6, Me.tsmiMonitor, Me.tsmiRTC, Me.tsmiReboot, Me.ToolStripSeparator3, Me.tsmiAdv, Me.tsmiCal})
        Me.tsmiModule.Name = "tsmiModule"
        Me.tsmiModule.Size = New System.Drawing.Size(60, 20)
        Me.tsmiModule.Text = "&Module"
        '
        'tsmRemote
        '
        Me.tsmRemote.Image = Global.CL28.My.Resources.Resources.remote_connexion
        Me.tsmRemote.Name = "tsmRemote"
        Me.tsmRemote.Size = New System.Drawing.Size(159, 22)
        Me.tsmRemote.Text = "Remote"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(156, 6)
        '
        'tsmiRead
        '
        Me.tsmiRead.Enabled = False
        Me.tsmiRead.Image = CType(resources.GetObject("tsmiRead.Image"), System.Drawing.Image)
        Me.tsmiRead.Name = "tsmiRead"
        Me.tsmiRead.Size = New System.Drawing.Size(159, 22)
        Me.tsmiRead.Text = "&Read Module"
        Me.tsmiRead.ToolTipText = "Read Module Configuration"
        '
        'tsmiWrite
        '
        Me.tsmiWrite.Enabled = False
        Me.tsmiWrite.Image = CType(resources.GetObject("tsmiWrite.Image"), System.Drawing.Image)
        Me.tsmiWrite.Name = "tsmiWrite"
        Me.tsmiWrite.Size = New System.Drawing.Size(159, 22)
        Me.tsmiWrite.Text = "&Write Module"
        Me.tsmiWrite.ToolTipText = "Write Module Configuration"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(156, 6)
        '
        'tsmiMonitor
        '
        Me.tsmiMonitor.Enabled = False
        Me.tsmiMonitor.Image = CType(resources.GetObject("tsmiMonitor.Image"), System.Drawing.Image)
        Me.tsmiMonitor.Name = "tsmiMonitor"
        Me.tsmiMonitor.Size = New System.Drawing.Size(159, 22)
        Me.tsmiMonitor.Text = "Monitor"
        '
        'tsmiRTC
        '
        Me.tsmiRTC.Enabled = False
        Me.tsmiRTC.Image = CType(resources.GetObject("tsmiRTC.Image"), System.Drawing.Image)
        Me.tsmiRTC.Name = "tsmiRTC"
        Me.tsmiRTC.Size = New System.Drawing.Size(159, 22)
        Me.tsmiRTC.Text = "Real Time Clock"
        '
        'tsmiReboot
        '
        Me.tsmiReboot.Enabled = False
        Me.tsmiReboot.Image = CType(resources.GetObject("tsmiReboot.Image"), System.Drawing.Image)
        Me.tsmiReboot.Name = "tsmiReboot"
        Me.tsmiReboot.Size = New System.Drawing.Size(159, 22)
        Me.tsmiReboot.Text = "Reboot"
        Me.tsmiReboot.ToolTipText = "Reboot Module"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(156, 6)
        '
        'tsmiAdv
        '
        Me.tsmiAdv.Name = "tsmiAdv"
        Me.tsmiAdv.Size = New System.Drawing.Size(159, 22)
        Me.tsmiAdv.Text = "WisServ Script"
        '
        'tsmiCal
        '
        Me.tsmiCal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscmbCalAi})
        Me.tsmiCal.Enabled = False
        Me.tsmiCal.Name = "tsmiCal"
        Me.tsmiCal.Size = New System.Drawing.Size(159, 22)
        Me.tsmiCal.Text = "Calibration"
        Me.tsmiCal.ToolTipText = "Calibration Module"
        '
        'tscmbCalAi
        '
        Me.tscmbCalAi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbCalAi.Name = "tscmbCalAi"
        Me.tscmbCalAi.Size = New System.Drawing.Size(121, 23)
        '
        'tsmiHelp
        '
        Me.tsmiHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiViewHelp, Me.ToolStripSeparator1, Me.tsmiAbout})
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.Size = New System.Drawing.Size(44, 20)
        Me.tsmiHelp.Text = "&Help"
        '
        'tsmiViewHelp
        '
        Me.tsmiViewHelp.Image = CType(resources.GetObject("tsmiViewHelp.Image"), System.Drawing.Image)
        Me.tsmiViewHelp.Name = "tsmiViewHelp"
        Me.tsmiViewHelp.Size = New System.Drawing.Size(170, 22)
        Me.tsmiViewHelp.Text = "&View Help"
        Me.tsmiViewHelp.ToolTipText = "View Help"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'tsmiAbout
        '
        Me.tsmiAbout.Name = "tsmiAbout"
        Me.tsmiAbout.Size = New System.Drawing.Size(170, 22)
        Me.tsmiAbout.Text = "About CL28 Utility"
        Me.tsmiAbout.ToolTipText = "About Program"
        '
        'tspTool
        '
        Me.tspTool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbOpen, Me.tsbSave, Me.ToolStripSeparator2, Me.tsbWrite, Me.tsbRead, Me.ToolStripSeparator9, Me.tsbReboot, Me.tsbRTC, Me.tsbMonitor, Me.ToolStripSeparator8, Me.tsbCon, Me.ToolStripSeparator10, Me.tsplblTmOut, Me.tsptxtTmOut, Me.tsddbSelCon, Me.tsbChkMdm})
        Me.tspTool.Location = New System.Drawing.Point(0, 24)
        Me.tspTool.Name = "tspTool"
        Me.tspTool.Size = New System.Drawing.Size(720, 25)
        Me.tspTool.TabIndex = 76
        Me.tspTool.Text = "ToolStrip1"
        '
        'tsbOpen
        '
        Me.tsbOpen.Image = CType(resources.GetObject("tsbOpen.Image"), System.Drawing.Image)
        Me.tsbOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpen.Name = "tsbOpen"
        Me.tsbOpen.Size = New System.Drawing.Size(56, 22)
        Me.tsbOpen.Text = "Open"
        Me.tsbOpen.ToolTipText = "Open File Configuration"
        '
        'tsbSave
        '
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(51, 22)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.ToolTipText = "Save  File Configuration"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Visible = False
        '
        'tsbWrite
        '
        Me.tsbWrite.Enabled = False
        Me.tsbWrite.Image = CType(resources.GetObject("tsbWrite.Image"), System.Drawing.Image)
        Me.tsbWrite.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWrite.Name = "tsbWrite"
        Me.tsbWrite.Size = New System.Drawing.Size(55, 22)
        Me.tsbWrite.Text = "Write"
        Me.tsbWrite.ToolTipText = "Write Module Configuration"
        '
        'tsbRead
        '
        Me.tsbRead.Enabled = False
        Me.tsbRead.Image = CType(resources.GetObject("tsbRead.Image"), System.Drawing.Image)
        Me.tsbRead.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRead.Name = "tsbRead"
        Me.tsbRead.Size = New System.Drawing.Size(53, 22)
        Me.tsbRead.Text = "Read"
        Me.tsbRead.ToolTipText = "Read Module Configuration"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tsbReboot
        '
        Me.tsbReboot.Enabled = False
        Me.tsbReboot.Image = CType(resources.GetObject("tsbReboot.Image"), System.Drawing.Image)
        Me.tsbReboot.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReboot.Name = "tsbReboot"
        Me.tsbReboot.Size = New System.Drawing.Size(65, 22)
        Me.tsbReboot.Text = "Reboot"
        Me.tsbReboot.ToolTipText = "Reboot Module"
        '
        'tsbRTC
        '
        Me.tsbRTC.Enabled = False
        Me.tsbRTC.Image = CType(resources.GetObject("tsbRTC.Image"), System.Drawing.Image)
        Me.tsbRTC.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRTC.Name = "tsbRTC"
        Me.tsbRTC.Size = New System.Drawing.Size(49, 22)
        Me.tsbRTC.Text = "RTC"
        '
        'tsbMonitor
        '
        Me.tsbMonitor.Enabled = False
        Me.tsbMonitor.Image = CType(resources.GetObject("tsbMonitor.Image"), System.Drawing.Image)
        Me.tsbMonitor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMonitor.Name = "tsbMonitor"
        Me.tsbMonitor.Size = New System.Drawing.Size(70, 22)
        Me.tsbMonitor.Text = "Monitor"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCon
        '
        Me.tsbCon.Image = CType(resources.GetObject("tsbCon.Image"), System.Drawing.Image)
        Me.tsbCon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCon.Name = "tsbCon"
        Me.tsbCon.Size = New System.Drawing.Size(72, 22)
        Me.tsbCon.Text = "Connect"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator10.Visible = False
        '
        'tsplblTmOut
        '
        Me.tsplblTmOut.Name = "tsplblTmOut"
        Me.tsplblTmOut.Size = New System.Drawing.Size(51, 22)
        Me.tsplblTmOut.Text = "TmOut :"
        '
        'tsptxtTmOut
        '
        Me.tsptxtTmOut.Name = "tsptxtTmOut"
        Me.tsptxtTmOut.Size = New System.Drawing.Size(50, 25)
        '
        'tsddbSelCon
        '
        Me.tsddbSelCon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiConUSB, Me.tsmiConMdm})
        Me.tsddbSelCon.Image = CType(resources.GetObject("tsddbSelCon.Image"), System.Drawing.Image)
        Me.tsddbSelCon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbSelCon.Name = "tsddbSelCon"
        Me.tsddbSelCon.Size = New System.Drawing.Size(132, 20)
        Me.tsddbSelCon.Text = "Select Connection"
        Me.tsddbSelCon.ToolTipText = "Select Connection"
        Me.tsddbSelCon.Visible = False
        '
        'tsmiConUSB
        '
        Me.tsmiConUSB.Checked = True
        Me.tsmiConUSB.CheckOnClick = True
        Me.tsmiConUSB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiConUSB.Name = "tsmiConUSB"
        Me.tsmiConUSB.Size = New System.Drawing.Size(116, 22)
        Me.tsmiConUSB.Text = "USB"
        Me.tsmiConUSB.ToolTipText = "connect by USB"
        '
        'tsmiConMdm
        '
        Me.tsmiConMdm.CheckOnClick = True
        Me.tsmiConMdm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PortToolStripMenuItem, Me.TelephoneNumberToolStripMenuItem})
        Me.tsmiConMdm.Enabled = False
        Me.tsmiConMdm.Name = "tsmiConMdm"
        Me.tsmiConMdm.Size = New System.Drawing.Size(116, 22)
        Me.tsmiConMdm.Text = "Modem"
        '
        'PortToolStripMenuItem
        '
        Me.PortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscmbPort})
        Me.PortToolStripMenuItem.Name = "PortToolStripMenuItem"
        Me.PortToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PortToolStripMenuItem.Text = "Port ->"
        '
        'tscmbPort
        '
        Me.tscmbPort.Name = "tscmbPort"
        Me.tscmbPort.Size = New System.Drawing.Size(75, 23)
        '
        'TelephoneNumberToolStripMenuItem
        '
        Me.TelephoneNumberToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstxtTel})
        Me.TelephoneNumberToolStripMenuItem.Name = "TelephoneNumberToolStripMenuItem"
        Me.TelephoneNumberToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TelephoneNumberToolStripMenuItem.Text = "Telephone Number ->"
        '
        'tstxtTel
        '
        Me.tstxtTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tstxtTel.Name = "tstxtTel"
        Me.tstxtTel.Size = New System.Drawing.Size(100, 23)
        '
        'tsbChkMdm
        '
        Me.tsbChkMdm.Enabled = False
        Me.tsbChkMdm.Image = CType(resources.GetObject("tsbChkMdm.Image"), System.Drawing.Image)
        Me.tsbChkMdm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbChkMdm.Name = "tsbChkMdm"
        Me.tsbChkMdm.Size = New System.Drawing.Size(105, 22)
        Me.tsbChkMdm.Text = "Check Modem"
        Me.tsbChkMdm.Visible = False
        '
        'tmrClr
        '
        Me.tmrClr.Interval = 2000
        '
        'tmrDelayConnect
        '
        Me.tmrDelayConnect.Interval = 5000
        '
        'tmrDispDelay
        '
        Me.tmrDispDelay.Interval = 1000
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 57600
        Me.SerialPort1.DtrEnable = True
        Me.SerialPort1.RtsEnable = True
        '
        'tmrFnhTest
        '
        Me.tmrFnhTest.Interval = 15000
        '
        'sfdTest
        '
        Me.sfdTest.FileName = "*.txt"
        '
        'imlStTest
        '
        Me.imlStTest.ImageStream = CType(resources.GetObject("imlStTest.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlStTest.TransparentColor = System.Drawing.Color.Transparent
        Me.imlStTest.Images.SetKeyName(0, "Arrow.gif")
        Me.imlStTest.Images.SetKeyName(1, "OK.png")
        Me.imlStTest.Images.SetKeyName(2, "Error.png")
        '
        'sfdl1
        '
        Me.sfdl1.FileName = "*.csv"
        '
        'sfdCfg
        '
        Me.sfdCfg.FileName = "*.xml"
        '
        'ofdl1
        '
        Me.ofdl1.FileName = "CL28"
        '
        'svHex
        '
        Me.svHex.FileName = "*.cfg"
        '
        'opnHex
        '
        Me.opnHex.FileName = "*.cfg"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 453)
        Me.Controls.Add(Me.tspTool)
        Me.Controls.Add(Me.msp1)
        Me.Controls.Add(Me.pnlBase)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMain"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlBase.ResumeLayout(False)
        Me.tbcMain.ResumeLayout(False)
        Me.tbpNetworkStatus.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.tbpNetwork.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlUserDNS.ResumeLayout(False)
        Me.pnlUserDNS.PerformLayout()
        Me.gpbOnUserDNS.ResumeLayout(False)
        Me.gpbOnUserDNS.PerformLayout()
        Me.pnlDhcp.ResumeLayout(False)
        Me.pnlDhcp.PerformLayout()
        Me.gpbOffDHCP.ResumeLayout(False)
        Me.gpbOffDHCP.PerformLayout()
        Me.tbpServDevCfg.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudRemPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpInput.ResumeLayout(False)
        Me.pnlBaseInput.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        Me.gpbInputDi1.ResumeLayout(False)
        Me.gpbInputDi1.PerformLayout()
        Me.pnlOnCtDi1.ResumeLayout(False)
        Me.pnlOnCtDi1.PerformLayout()
        CType(Me.nudPointDi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInputAi4.ResumeLayout(False)
        Me.gpbInputAi4.PerformLayout()
        CType(Me.nudPointAi4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInputAi3.ResumeLayout(False)
        Me.gpbInputAi3.PerformLayout()
        CType(Me.nudPointAi3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInputDi2.ResumeLayout(False)
        Me.gpbInputDi2.PerformLayout()
        Me.pnlOnCtDi2.ResumeLayout(False)
        Me.pnlOnCtDi2.PerformLayout()
        CType(Me.nudPointDi2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInputAi2.ResumeLayout(False)
        Me.gpbInputAi2.PerformLayout()
        CType(Me.nudPointAi2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInputAi1.ResumeLayout(False)
        Me.gpbInputAi1.PerformLayout()
        CType(Me.nudPointAi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpAverage.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.pnlDtAvg.ResumeLayout(False)
        Me.pnlDtAvg.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tbpRecordCfg.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.gpbWorkDayRec.ResumeLayout(False)
        Me.gpbWorkDayRec.PerformLayout()
        Me.tbcRecMode.ResumeLayout(False)
        Me.tbpRecConScd.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.pnlDtRec.ResumeLayout(False)
        Me.pnlDtRec.PerformLayout()
        Me.tbpRecApo.ResumeLayout(False)
        Me.pnlList.ResumeLayout(False)
        Me.pnlList.PerformLayout()
        Me.tbpUploadCfg.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.pnlDtUp.ResumeLayout(False)
        Me.pnlDtUp.PerformLayout()
        Me.gpbWorkDayUp.ResumeLayout(False)
        Me.gpbWorkDayUp.PerformLayout()
        Me.tbpSyncDataBase.ResumeLayout(False)
        Me.tbpSyncDataBase.PerformLayout()
        Me.pnlCreate.ResumeLayout(False)
        Me.pnlCreate.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.picStUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStServ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStNetwork, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpInnerCfg.ResumeLayout(False)
        Me.pnlInner.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.pnlDtSync.ResumeLayout(False)
        Me.pnlDtSync.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        CType(Me.nudRepSync, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.pnlSetSerial.ResumeLayout(False)
        Me.pnlSetSerial.PerformLayout()
        CType(Me.nudTgNum6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTgNum5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTgNum4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTgNum3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTgNum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTgNum1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tbpInputCfg.ResumeLayout(False)
        Me.spcIOConf.Panel1.ResumeLayout(False)
        Me.spcIOConf.Panel1.PerformLayout()
        Me.spcIOConf.Panel2.ResumeLayout(False)
        Me.spcIOConf.ResumeLayout(False)
        Me.tabIOType.ResumeLayout(False)
        Me.tpgAi.ResumeLayout(False)
        Me.tpgAi.PerformLayout()
        CType(Me.nudAiPoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgDi.ResumeLayout(False)
        Me.tpgDi.PerformLayout()
        CType(Me.nudDiPoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpDebug.ResumeLayout(False)
        Me.tbpDebug.PerformLayout()
        Me.msp1.ResumeLayout(False)
        Me.msp1.PerformLayout()
        Me.tspTool.ResumeLayout(False)
        Me.tspTool.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
