Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.gpbInputAi1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbInputAi1.Controls.Add(Me.Label65)
        Me.gpbInputAi1.Controls.Add(Me.nudPointAi1)
        Me.gpbInputAi1.Controls.Add(Me.Label63)
        Me.gpbInputAi1.Controls.Add(Me.txtUnitAi1)
        Me.gpbInputAi1.Controls.Add(Me.Label58)
        Me.gpbInputAi1.Controls.Add(Me.txtMinScalAi1)
        Me.gpbInputAi1.Controls.Add(Me.Label60)
        Me.gpbInputAi1.Controls.Add(Me.txtMaxScalAi1)
        Me.gpbInputAi1.Controls.Add(Me.Label61)
        Me.gpbInputAi1.Controls.Add(Me.lblTypeAi1)
        Me.gpbInputAi1.Controls.Add(Me.Label62)
        Me.gpbInputAi1.Controls.Add(Me.txtNameAi1)
        Me.gpbInputAi1.Enabled = False
        Me.gpbInputAi1.Location = New System.Drawing.Point(4, 10)
        Me.gpbInputAi1.Name = "gpbInputAi1"
        Me.gpbInputAi1.Size = New System.Drawing.Size(346, 88)
        Me.gpbInputAi1.TabIndex = 105
        Me.gpbInputAi1.TabStop = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(175, 19)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(31, 13)
        Me.Label65.TabIndex = 222
        Me.Label65.Text = "Point"
        '
        'nudPointAi1
        '
        Me.nudPointAi1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudPointAi1.Location = New System.Drawing.Point(234, 17)
        Me.nudPointAi1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPointAi1.Name = "nudPointAi1"
        Me.nudPointAi1.Size = New System.Drawing.Size(30, 20)
        Me.nudPointAi1.TabIndex = 221
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.Location = New System.Drawing.Point(175, 42)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(26, 13)
        Me.Label63.TabIndex = 8
        Me.Label63.Text = "Unit"
        '
        'txtUnitAi1
        '
        Me.txtUnitAi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitAi1.Location = New System.Drawing.Point(234, 39)
        Me.txtUnitAi1.MaxLength = 12
        Me.txtUnitAi1.Name = "txtUnitAi1"
        Me.txtUnitAi1.Size = New System.Drawing.Size(103, 20)
        Me.txtUnitAi1.TabIndex = 7
        Me.txtUnitAi1.Text = "OOOOOOOOOOOO"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Location = New System.Drawing.Point(175, 65)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(54, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Min Scale"
        '
        'txtMinScalAi1
        '
        Me.txtMinScalAi1.Location = New System.Drawing.Point(234, 61)
        Me.txtMinScalAi1.Name = "txtMinScalAi1"
        Me.txtMinScalAi1.Size = New System.Drawing.Size(103, 20)
        Me.txtMinScalAi1.TabIndex = 3
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.Location = New System.Drawing.Point(10, 65)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(57, 13)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "Max Scale"
        '
        'txtMaxScalAi1
        '
        Me.txtMaxScalAi1.Location = New System.Drawing.Point(69, 62)
        Me.txtMaxScalAi1.Name = "txtMaxScalAi1"
        Me.txtMaxScalAi1.Size = New System.Drawing.Size(103, 20)
        Me.txtMaxScalAi1.TabIndex = 2
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.Location = New System.Drawing.Point(10, 19)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(31, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Type"
        '
        'lblTypeAi1
        '
        Me.lblTypeAi1.AutoSize = True
        Me.lblTypeAi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeAi1.Location = New System.Drawing.Point(66, 19)
        Me.lblTypeAi1.Name = "lblTypeAi1"
        Me.lblTypeAi1.Size = New System.Drawing.Size(40, 13)
        Me.lblTypeAi1.TabIndex = 0
        Me.lblTypeAi1.Text = "Analog"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(10, 42)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(35, 13)
        Me.Label62.TabIndex = 2
        Me.Label62.Text = "Name"
        '
        'txtNameAi1
        '
        Me.txtNameAi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNameAi1.Location = New System.Drawing.Point(69, 39)
        Me.txtNameAi1.MaxLength = 16
        Me.txtNameAi1.Name = "txtNameAi1"
        Me.txtNameAi1.Size = New System.Drawing.Size(103, 20)
        Me.txtNameAi1.TabIndex = 1
        Me.txtNameAi1.Text = "OOOOOOOOOOOO"
        '
        'tbpAverage
        '
        Me.tbpAverage.BackColor = System.Drawing.Color.LightGray
        Me.tbpAverage.Controls.Add(Me.Panel13)
        Me.tbpAverage.Location = New System.Drawing.Point(4, 22)
        Me.tbpAverage.Name = "tbpAverage"
        Me.tbpAverage.Size = New System.Drawing.Size(706, 350)
        Me.tbpAverage.TabIndex = 10
        Me.tbpAverage.Text = "Average"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel13.Controls.Add(Me.Panel9)
        Me.Panel13.Controls.Add(Me.GroupBox4)
        Me.Panel13.Controls.Add(Me.Label10)
        Me.Panel13.Controls.Add(Me.cmbAvgMode)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(706, 350)
        Me.Panel13.TabIndex = 220
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.dtpSrDtAvg)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.Label23)
        Me.Panel9.Controls.Add(Me.dtpSrTmAvg)
        Me.Panel9.Controls.Add(Me.pnlDtAvg)
        Me.Panel9.Controls.Add(Me.Panel15)
        Me.Panel9.Controls.Add(Me.Label22)
        Me.Panel9.Controls.Add(Me.dtpRepAvg)
        Me.Panel9.Location = New System.Drawing.Point(77, 55)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(552, 149)
        Me.Panel9.TabIndex = 254
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(464, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 16)
        Me.Label19.TabIndex = 268
        Me.Label19.Text = "HH:mm:ss"
        '
        'dtpSrDtAvg
        '
        Me.dtpSrDtAvg.CustomFormat = "dd/MM/yyyy"
        Me.dtpSrDtAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrDtAvg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrDtAvg.Location = New System.Drawing.Point(117, 59)
        Me.dtpSrDtAvg.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSrDtAvg.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSrDtAvg.Name = "dtpSrDtAvg"
        Me.dtpSrDtAvg.Size = New System.Drawing.Size(163, 22)
        Me.dtpSrDtAvg.TabIndex = 267
        Me.dtpSrDtAvg.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(293, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 16)
        Me.Label11.TabIndex = 266
        Me.Label11.Text = "Start Time"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(12, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 16)
        Me.Label23.TabIndex = 265
        Me.Label23.Text = "Start Date"
        '
        'dtpSrTmAvg
        '
        Me.dtpSrTmAvg.CustomFormat = "HH:mm:ss"
        Me.dtpSrTmAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrTmAvg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrTmAvg.Location = New System.Drawing.Point(370, 59)
        Me.dtpSrTmAvg.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSrTmAvg.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSrTmAvg.Name = "dtpSrTmAvg"
        Me.dtpSrTmAvg.ShowUpDown = True
        Me.dtpSrTmAvg.Size = New System.Drawing.Size(88, 22)
        Me.dtpSrTmAvg.TabIndex = 264
        Me.dtpSrTmAvg.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'pnlDtAvg
        '
        Me.pnlDtAvg.Controls.Add(Me.Label26)
        Me.pnlDtAvg.Controls.Add(Me.Label76)
        Me.pnlDtAvg.Controls.Add(Me.dtpSpTmAvg)
        Me.pnlDtAvg.Controls.Add(Me.Label77)
        Me.pnlDtAvg.Controls.Add(Me.dtpSpDtAvg)
        Me.pnlDtAvg.Location = New System.Drawing.Point(3, 90)
        Me.pnlDtAvg.Name = "pnlDtAvg"
        Me.pnlDtAvg.Size = New System.Drawing.Size(549, 41)
        Me.pnlDtAvg.TabIndex = 256
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(461, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 16)
        Me.Label26.TabIndex = 269
        Me.Label26.Text = "HH:mm:ss"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Blue
        Me.Label76.Location = New System.Drawing.Point(290, 12)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(70, 16)
        Me.Label76.TabIndex = 233
        Me.Label76.Text = "Stop Time"
        '
        'dtpSpTmAvg
        '
        Me.dtpSpTmAvg.CustomFormat = "HH:mm:ss"
        Me.dtpSpTmAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpTmAvg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpTmAvg.Location = New System.Drawing.Point(367, 9)
        Me.dtpSpTmAvg.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSpTmAvg.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSpTmAvg.Name = "dtpSpTmAvg"
        Me.dtpSpTmAvg.ShowUpDown = True
        Me.dtpSpTmAvg.Size = New System.Drawing.Size(88, 22)
        Me.dtpSpTmAvg.TabIndex = 232
        Me.dtpSpTmAvg.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(9, 12)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(68, 16)
        Me.Label77.TabIndex = 230
        Me.Label77.Text = "Stop Date"
        '
        'dtpSpDtAvg
        '
        Me.dtpSpDtAvg.CustomFormat = "dd/MM/yyyy"
        Me.dtpSpDtAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpDtAvg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpDtAvg.Location = New System.Drawing.Point(114, 9)
        Me.dtpSpDtAvg.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSpDtAvg.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSpDtAvg.Name = "dtpSpDtAvg"
        Me.dtpSpDtAvg.Size = New System.Drawing.Size(163, 22)
        Me.dtpSpDtAvg.TabIndex = 231
        Me.dtpSpDtAvg.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label21)
        Me.Panel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel15.Location = New System.Drawing.Point(196, 22)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(84, 25)
        Me.Panel15.TabIndex = 255
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(3, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 16)
        Me.Label21.TabIndex = 247
        Me.Label21.Text = "HH:mm:ss"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(12, 26)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 16)
        Me.Label22.TabIndex = 253
        Me.Label22.Text = "Repeating time"
        '
        'dtpRepAvg
        '
        Me.dtpRepAvg.CustomFormat = "HH:mm:ss"
        Me.dtpRepAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpRepAvg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRepAvg.Location = New System.Drawing.Point(117, 23)
        Me.dtpRepAvg.MaxDate = New Date(2007, 1, 1, 18, 12, 15, 0)
        Me.dtpRepAvg.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpRepAvg.Name = "dtpRepAvg"
        Me.dtpRepAvg.ShowUpDown = True
        Me.dtpRepAvg.Size = New System.Drawing.Size(103, 22)
        Me.dtpRepAvg.TabIndex = 263
        Me.dtpRepAvg.Value = New Date(2007, 1, 1, 18, 12, 15, 0)
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox4.Controls.Add(Me.chkSunAvg)
        Me.GroupBox4.Controls.Add(Me.chkMonAvg)
        Me.GroupBox4.Controls.Add(Me.chkTueAvg)
        Me.GroupBox4.Controls.Add(Me.chkWedAvg)
        Me.GroupBox4.Controls.Add(Me.chkSatAvg)
        Me.GroupBox4.Controls.Add(Me.chkThuAvg)
        Me.GroupBox4.Controls.Add(Me.chkFriAvg)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(77, 214)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(552, 63)
        Me.GroupBox4.TabIndex = 222
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Work Day"
        '
        'chkSunAvg
        '
        Me.chkSunAvg.AutoSize = True
        Me.chkSunAvg.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkSunAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSunAvg.ForeColor = System.Drawing.Color.Black
        Me.chkSunAvg.Location = New System.Drawing.Point(60, 27)
        Me.chkSunAvg.Name = "chkSunAvg"
        Me.chkSunAvg.Size = New System.Drawing.Size(53, 20)
        Me.chkSunAvg.TabIndex = 50
        Me.chkSunAvg.Text = "Sun"
        Me.chkSunAvg.UseVisualStyleBackColor = False
        '
        'chkMonAvg
        '
        Me.chkMonAvg.AutoSize = True
        Me.chkMonAvg.BackColor = System.Drawing.Color.Gold
        Me.chkMonAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkMonAvg.ForeColor = System.Drawing.Color.Black
        Me.chkMonAvg.Location = New System.Drawing.Point(124, 27)
        Me.chkMonAvg.Name = "chkMonAvg"
        Me.chkMonAvg.Size = New System.Drawing.Size(56, 20)
        Me.chkMonAvg.TabIndex = 51
        Me.chkMonAvg.Text = "Mon"
        Me.chkMonAvg.UseVisualStyleBackColor = False
        '
        'chkTueAvg
        '
        Me.chkTueAvg.AutoSize = True
        Me.chkTueAvg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTueAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkTueAvg.ForeColor = System.Drawing.Color.Black
        Me.chkTueAvg.Location = New System.Drawing.Point(190, 27)
        Me.chkTueAvg.Name = "chkTueAvg"
        Me.chkTueAvg.Size = New System.Drawing.Size(54, 20)
        Me.chkTueAvg.TabIndex = 52
        Me.chkTueAvg.Text = "Tue"
        Me.chkTueAvg.UseVisualStyleBackColor = False
        '
        'chkWedAvg
        '
        Me.chkWedAvg.AutoSize = True
        Me.chkWedAvg.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkWedAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkWedAvg.ForeColor = System.Drawing.Color.Black
        Me.chkWedAvg.Location = New System.Drawing.Point(254, 27)
        Me.chkWedAvg.Name = "chkWedAvg"
        Me.chkWedAvg.Size = New System.Drawing.Size(59, 20)
        Me.chkWedAvg.TabIndex = 53
        Me.chkWedAvg.Text = "Wed"
        Me.chkWedAvg.UseVisualStyleBackColor = False
        '
        'chkSatAvg
        '
        Me.chkSatAvg.AutoSize = True
        Me.chkSatAvg.BackColor = System.Drawing.Color.BlueViolet
        Me.chkSatAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSatAvg.ForeColor = System.Drawing.Color.Black
        Me.chkSatAvg.Location = New System.Drawing.Point(442, 27)
        Me.chkSatAvg.Name = "chkSatAvg"
        Me.chkSatAvg.Size = New System.Drawing.Size(50, 20)
        Me.chkSatAvg.TabIndex = 56
        Me.chkSatAvg.Text = "Sat"
        Me.chkSatAvg.UseVisualStyleBackColor = False
        '
        'chkThuAvg
        '
        Me.chkThuAvg.AutoSize = True
        Me.chkThuAvg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkThuAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkThuAvg.ForeColor = System.Drawing.Color.Black
        Me.chkThuAvg.Location = New System.Drawing.Point(322, 27)
        Me.chkThuAvg.Name = "chkThuAvg"
        Me.chkThuAvg.Size = New System.Drawing.Size(53, 20)
        Me.chkThuAvg.TabIndex = 54
        Me.chkThuAvg.Text = "Thu"
        Me.chkThuAvg.UseVisualStyleBackColor = False
        '
        'chkFriAvg
        '
        Me.chkFriAvg.AutoSize = True
        Me.chkFriAvg.BackColor = System.Drawing.Color.Cyan
        Me.chkFriAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkFriAvg.ForeColor = System.Drawing.Color.Black
        Me.chkFriAvg.Location = New System.Drawing.Point(386, 27)
        Me.chkFriAvg.Name = "chkFriAvg"
        Me.chkFriAvg.Size = New System.Drawing.Size(45, 20)
        Me.chkFriAvg.TabIndex = 55
        Me.chkFriAvg.Text = "Fri"
        Me.chkFriAvg.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(109, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 16)
        Me.Label10.TabIndex = 220
        Me.Label10.Text = "Average Mode"
        '
        'cmbAvgMode
        '
        Me.cmbAvgMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAvgMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cmbAvgMode.FormattingEnabled = True
        Me.cmbAvgMode.Items.AddRange(New Object() {"Interval", "Scheduler"})
        Me.cmbAvgMode.Location = New System.Drawing.Point(227, 23)
        Me.cmbAvgMode.Name = "cmbAvgMode"
        Me.cmbAvgMode.Size = New System.Drawing.Size(130, 24)
        Me.cmbAvgMode.TabIndex = 221
        '
        'tbpRecordCfg
        '
        Me.tbpRecordCfg.Controls.Add(Me.Panel8)
        Me.tbpRecordCfg.Location = New System.Drawing.Point(4, 22)
        Me.tbpRecordCfg.Name = "tbpRecordCfg"
        Me.tbpRecordCfg.Size = New System.Drawing.Size(706, 350)
        Me.tbpRecordCfg.TabIndex = 3
        Me.tbpRecordCfg.Text = "Record"
        Me.tbpRecordCfg.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel8.Controls.Add(Me.Label38)
        Me.Panel8.Controls.Add(Me.cmbRecMode)
        Me.Panel8.Controls.Add(Me.gpbWorkDayRec)
        Me.Panel8.Controls.Add(Me.Panel12)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.tbcRecMode)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(706, 350)
        Me.Panel8.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(108, 26)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(91, 16)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Record Mode"
        '
        'cmbRecMode
        '
        Me.cmbRecMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRecMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cmbRecMode.FormattingEnabled = True
        Me.cmbRecMode.Items.AddRange(New Object() {"Continuous", "Scheduler"})
        Me.cmbRecMode.Location = New System.Drawing.Point(227, 23)
        Me.cmbRecMode.Name = "cmbRecMode"
        Me.cmbRecMode.Size = New System.Drawing.Size(130, 24)
        Me.cmbRecMode.TabIndex = 3
        '
        'gpbWorkDayRec
        '
        Me.gpbWorkDayRec.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbWorkDayRec.Controls.Add(Me.chkSunRec)
        Me.gpbWorkDayRec.Controls.Add(Me.chkMonRec)
        Me.gpbWorkDayRec.Controls.Add(Me.chkTueRec)
        Me.gpbWorkDayRec.Controls.Add(Me.chkWedRec)
        Me.gpbWorkDayRec.Controls.Add(Me.chkSatRec)
        Me.gpbWorkDayRec.Controls.Add(Me.chkThuRec)
        Me.gpbWorkDayRec.Controls.Add(Me.chkFriRec)
        Me.gpbWorkDayRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gpbWorkDayRec.Location = New System.Drawing.Point(58, 214)
        Me.gpbWorkDayRec.Name = "gpbWorkDayRec"
        Me.gpbWorkDayRec.Size = New System.Drawing.Size(591, 63)
        Me.gpbWorkDayRec.TabIndex = 215
        Me.gpbWorkDayRec.TabStop = False
        Me.gpbWorkDayRec.Text = "Work Day"
        Me.gpbWorkDayRec.Visible = False
        '
        'chkSunRec
        '
        Me.chkSunRec.AutoSize = True
        Me.chkSunRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkSunRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSunRec.ForeColor = System.Drawing.Color.Black
        Me.chkSunRec.Location = New System.Drawing.Point(63, 27)
        Me.chkSunRec.Name = "chkSunRec"
        Me.chkSunRec.Size = New System.Drawing.Size(53, 20)
        Me.chkSunRec.TabIndex = 50
        Me.chkSunRec.Text = "Sun"
        Me.chkSunRec.UseVisualStyleBackColor = False
        '
        'chkMonRec
        '
        Me.chkMonRec.AutoSize = True
        Me.chkMonRec.BackColor = System.Drawing.Color.Gold
        Me.chkMonRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkMonRec.ForeColor = System.Drawing.Color.Black
        Me.chkMonRec.Location = New System.Drawing.Point(127, 27)
        Me.chkMonRec.Name = "chkMonRec"
        Me.chkMonRec.Size = New System.Drawing.Size(56, 20)
        Me.chkMonRec.TabIndex = 51
        Me.chkMonRec.Text = "Mon"
        Me.chkMonRec.UseVisualStyleBackColor = False
        '
        'chkTueRec
        '
        Me.chkTueRec.AutoSize = True
        Me.chkTueRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTueRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkTueRec.ForeColor = System.Drawing.Color.Black
        Me.chkTueRec.Location = New System.Drawing.Point(193, 27)
        Me.chkTueRec.Name = "chkTueRec"
        Me.chkTueRec.Size = New System.Drawing.Size(54, 20)
        Me.chkTueRec.TabIndex = 52
        Me.chkTueRec.Text = "Tue"
        Me.chkTueRec.UseVisualStyleBackColor = False
        '
        'chkWedRec
        '
        Me.chkWedRec.AutoSize = True
        Me.chkWedRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkWedRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkWedRec.ForeColor = System.Drawing.Color.Black
        Me.chkWedRec.Location = New System.Drawing.Point(257, 27)
        Me.chkWedRec.Name = "chkWedRec"
        Me.chkWedRec.Size = New System.Drawing.Size(59, 20)
        Me.chkWedRec.TabIndex = 53
        Me.chkWedRec.Text = "Wed"
        Me.chkWedRec.UseVisualStyleBackColor = False
        '
        'chkSatRec
        '
        Me.chkSatRec.AutoSize = True
        Me.chkSatRec.BackColor = System.Drawing.Color.BlueViolet
        Me.chkSatRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSatRec.ForeColor = System.Drawing.Color.Black
        Me.chkSatRec.Location = New System.Drawing.Point(445, 27)
        Me.chkSatRec.Name = "chkSatRec"
        Me.chkSatRec.Size = New System.Drawing.Size(50, 20)
        Me.chkSatRec.TabIndex = 56
        Me.chkSatRec.Text = "Sat"
        Me.chkSatRec.UseVisualStyleBackColor = False
        '
        'chkThuRec
        '
        Me.chkThuRec.AutoSize = True
        Me.chkThuRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkThuRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkThuRec.ForeColor = System.Drawing.Color.Black
        Me.chkThuRec.Location = New System.Drawing.Point(325, 27)
        Me.chkThuRec.Name = "chkThuRec"
        Me.chkThuRec.Size = New System.Drawing.Size(53, 20)
        Me.chkThuRec.TabIndex = 54
        Me.chkThuRec.Text = "Thu"
        Me.chkThuRec.UseVisualStyleBackColor = False
        '
        'chkFriRec
        '
        Me.chkFriRec.AutoSize = True
        Me.chkFriRec.BackColor = System.Drawing.Color.Cyan
        Me.chkFriRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkFriRec.ForeColor = System.Drawing.Color.Black
        Me.chkFriRec.Location = New System.Drawing.Point(389, 27)
        Me.chkFriRec.Name = "chkFriRec"
        Me.chkFriRec.Size = New System.Drawing.Size(45, 20)
        Me.chkFriRec.TabIndex = 55
        Me.chkFriRec.Text = "Fri"
        Me.chkFriRec.UseVisualStyleBackColor = False
        '
        'Panel12
        '
        Me.Panel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel12.Location = New System.Drawing.Point(48, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(10, 350)
        Me.Panel12.TabIndex = 219
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Location = New System.Drawing.Point(649, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(10, 350)
        Me.Panel6.TabIndex = 218
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Location = New System.Drawing.Point(0, 48)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(706, 10)
        Me.Panel5.TabIndex = 217
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.Location = New System.Drawing.Point(0, 207)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(706, 26)
        Me.Panel7.TabIndex = 216
        '
        'tbcRecMode
        '
        Me.tbcRecMode.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tbcRecMode.Controls.Add(Me.tbpRecConScd)
        Me.tbcRecMode.Controls.Add(Me.tbpRecApo)
        Me.tbcRecMode.Location = New System.Drawing.Point(54, 48)
        Me.tbcRecMode.Multiline = True
        Me.tbcRecMode.Name = "tbcRecMode"
        Me.tbcRecMode.SelectedIndex = 0
        Me.tbcRecMode.Size = New System.Drawing.Size(599, 181)
        Me.tbcRecMode.TabIndex = 5
        Me.tbcRecMode.TabStop = False
        '
        'tbpRecConScd
        '
        Me.tbpRecConScd.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbpRecConScd.Controls.Add(Me.Panel4)
        Me.tbpRecConScd.Location = New System.Drawing.Point(4, 4)
        Me.tbpRecConScd.Name = "tbpRecConScd"
        Me.tbpRecConScd.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpRecConScd.Size = New System.Drawing.Size(591, 155)
        Me.tbpRecConScd.TabIndex = 0
        Me.tbpRecConScd.Text = "Continuous/Scheduler"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.dtpSrDtRec)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label74)
        Me.Panel4.Controls.Add(Me.dtpSrTmRec)
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Controls.Add(Me.Label71)
        Me.Panel4.Controls.Add(Me.dtpRecInv)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.cmbAvrgTm)
        Me.Panel4.Controls.Add(Me.chkAvrgEn)
        Me.Panel4.Controls.Add(Me.pnlDtRec)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(585, 149)
        Me.Panel4.TabIndex = 253
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(485, 63)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 16)
        Me.Label27.TabIndex = 268
        Me.Label27.Text = "HH:mm:ss"
        '
        'dtpSrDtRec
        '
        Me.dtpSrDtRec.CustomFormat = "dd/MM/yyyy"
        Me.dtpSrDtRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrDtRec.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrDtRec.Location = New System.Drawing.Point(119, 58)
        Me.dtpSrDtRec.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSrDtRec.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSrDtRec.Name = "dtpSrDtRec"
        Me.dtpSrDtRec.Size = New System.Drawing.Size(164, 22)
        Me.dtpSrDtRec.TabIndex = 267
        Me.dtpSrDtRec.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(14, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 16)
        Me.Label20.TabIndex = 265
        Me.Label20.Text = "Start Date"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Blue
        Me.Label74.Location = New System.Drawing.Point(301, 61)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(69, 16)
        Me.Label74.TabIndex = 266
        Me.Label74.Text = "Start Time"
        '
        'dtpSrTmRec
        '
        Me.dtpSrTmRec.CustomFormat = "HH:mm:ss"
        Me.dtpSrTmRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrTmRec.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrTmRec.Location = New System.Drawing.Point(391, 58)
        Me.dtpSrTmRec.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSrTmRec.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSrTmRec.Name = "dtpSrTmRec"
        Me.dtpSrTmRec.ShowUpDown = True
        Me.dtpSrTmRec.Size = New System.Drawing.Size(88, 22)
        Me.dtpSrTmRec.TabIndex = 264
        Me.dtpSrTmRec.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label13)
        Me.Panel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel11.Location = New System.Drawing.Point(189, 22)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(88, 25)
        Me.Panel11.TabIndex = 255
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 16)
        Me.Label13.TabIndex = 248
        Me.Label13.Text = "HH:mm:ss"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(382, 25)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(65, 16)
        Me.Label71.TabIndex = 263
        Me.Label71.Text = "Sampling"
        '
        'dtpRecInv
        '
        Me.dtpRecInv.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpRecInv.CustomFormat = "HH:mm:ss"
        Me.dtpRecInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpRecInv.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRecInv.Location = New System.Drawing.Point(119, 22)
        Me.dtpRecInv.MaxDate = New Date(2007, 1, 1, 18, 12, 15, 0)
        Me.dtpRecInv.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpRecInv.Name = "dtpRecInv"
        Me.dtpRecInv.ShowUpDown = True
        Me.dtpRecInv.Size = New System.Drawing.Size(99, 22)
        Me.dtpRecInv.TabIndex = 262
        Me.dtpRecInv.Value = New Date(2007, 1, 1, 18, 12, 15, 0)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(540, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 16)
        Me.Label29.TabIndex = 261
        Me.Label29.Text = "times"
        '
        'cmbAvrgTm
        '
        Me.cmbAvrgTm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAvrgTm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAvrgTm.Enabled = False
        Me.cmbAvrgTm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cmbAvrgTm.FormattingEnabled = True
        Me.cmbAvrgTm.Items.AddRange(New Object() {"1"})
        Me.cmbAvrgTm.Location = New System.Drawing.Point(450, 22)
        Me.cmbAvrgTm.Name = "cmbAvrgTm"
        Me.cmbAvrgTm.Size = New System.Drawing.Size(86, 24)
        Me.cmbAvrgTm.TabIndex = 257
        '
        'chkAvrgEn
        '
        Me.chkAvrgEn.AutoSize = True
        Me.chkAvrgEn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkAvrgEn.ForeColor = System.Drawing.Color.Blue
        Me.chkAvrgEn.Location = New System.Drawing.Point(304, 24)
        Me.chkAvrgEn.Name = "chkAvrgEn"
        Me.chkAvrgEn.Size = New System.Drawing.Size(79, 20)
        Me.chkAvrgEn.TabIndex = 259
        Me.chkAvrgEn.Text = "Average"
        Me.chkAvrgEn.UseVisualStyleBackColor = True
        '
        'pnlDtRec
        '
        Me.pnlDtRec.Controls.Add(Me.Label95)
        Me.pnlDtRec.Controls.Add(Me.dtpSpTmRec)
        Me.pnlDtRec.Controls.Add(Me.label287)
        Me.pnlDtRec.Controls.Add(Me.label288)
        Me.pnlDtRec.Controls.Add(Me.dtpSpDtRec)
        Me.pnlDtRec.Location = New System.Drawing.Point(3, 88)
        Me.pnlDtRec.Name = "pnlDtRec"
        Me.pnlDtRec.Size = New System.Drawing.Size(579, 41)
        Me.pnlDtRec.TabIndex = 256
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(482, 13)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(70, 16)
        Me.Label95.TabIndex = 248
        Me.Label95.Text = "HH:mm:ss"
        '
        'dtpSpTmRec
        '
        Me.dtpSpTmRec.CustomFormat = "HH:mm:ss"
        Me.dtpSpTmRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpTmRec.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpTmRec.Location = New System.Drawing.Point(388, 10)
        Me.dtpSpTmRec.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSpTmRec.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSpTmRec.Name = "dtpSpTmRec"
        Me.dtpSpTmRec.ShowUpDown = True
        Me.dtpSpTmRec.Size = New System.Drawing.Size(88, 22)
        Me.dtpSpTmRec.TabIndex = 230
        Me.dtpSpTmRec.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'label287
        '
        Me.label287.AutoSize = True
        Me.label287.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.label287.ForeColor = System.Drawing.Color.Blue
        Me.label287.Location = New System.Drawing.Point(11, 13)
        Me.label287.Name = "label287"
        Me.label287.Size = New System.Drawing.Size(68, 16)
        Me.label287.TabIndex = 227
        Me.label287.Text = "Stop Date"
        '
        'label288
        '
        Me.label288.AutoSize = True
        Me.label288.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.label288.ForeColor = System.Drawing.Color.Blue
        Me.label288.Location = New System.Drawing.Point(298, 13)
        Me.label288.Name = "label288"
        Me.label288.Size = New System.Drawing.Size(70, 16)
        Me.label288.TabIndex = 228
        Me.label288.Text = "Stop Time"
        '
        'dtpSpDtRec
        '
        Me.dtpSpDtRec.CustomFormat = "dd/MM/yyyy"
        Me.dtpSpDtRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpDtRec.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpDtRec.Location = New System.Drawing.Point(116, 10)
        Me.dtpSpDtRec.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSpDtRec.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSpDtRec.Name = "dtpSpDtRec"
        Me.dtpSpDtRec.Size = New System.Drawing.Size(164, 22)
        Me.dtpSpDtRec.TabIndex = 229
        Me.dtpSpDtRec.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(14, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 16)
        Me.Label17.TabIndex = 253
        Me.Label17.Text = "Record Interval"
        '
        'tbpRecApo
        '
        Me.tbpRecApo.BackColor = System.Drawing.Color.LightGray
        Me.tbpRecApo.Controls.Add(Me.pnlList)
        Me.tbpRecApo.Location = New System.Drawing.Point(4, 4)
        Me.tbpRecApo.Name = "tbpRecApo"
        Me.tbpRecApo.Size = New System.Drawing.Size(591, 155)
        Me.tbpRecApo.TabIndex = 2
        Me.tbpRecApo.Text = "Appointment"
        '
        'pnlList
        '
        Me.pnlList.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlList.Controls.Add(Me.dtpTm24)
        Me.pnlList.Controls.Add(Me.chkEnb24)
        Me.pnlList.Controls.Add(Me.dtpTm23)
        Me.pnlList.Controls.Add(Me.chkEnb23)
        Me.pnlList.Controls.Add(Me.dtpTm22)
        Me.pnlList.Controls.Add(Me.chkEnb22)
        Me.pnlList.Controls.Add(Me.dtpTm21)
        Me.pnlList.Controls.Add(Me.chkEnb21)
        Me.pnlList.Controls.Add(Me.dtpTm20)
        Me.pnlList.Controls.Add(Me.chkEnb20)
        Me.pnlList.Controls.Add(Me.dtpTm19)
        Me.pnlList.Controls.Add(Me.chkEnb19)
        Me.pnlList.Controls.Add(Me.dtpTm18)
        Me.pnlList.Controls.Add(Me.chkEnb18)
        Me.pnlList.Controls.Add(Me.dtpTm17)
        Me.pnlList.Controls.Add(Me.chkEnb17)
        Me.pnlList.Controls.Add(Me.dtpTm16)
        Me.pnlList.Controls.Add(Me.chkEnb16)
        Me.pnlList.Controls.Add(Me.dtpTm15)
        Me.pnlList.Controls.Add(Me.chkEnb15)
        Me.pnlList.Controls.Add(Me.dtpTm14)
        Me.pnlList.Controls.Add(Me.chkEnb14)
        Me.pnlList.Controls.Add(Me.dtpTm13)
        Me.pnlList.Controls.Add(Me.chkEnb13)
        Me.pnlList.Controls.Add(Me.dtpTm12)
        Me.pnlList.Controls.Add(Me.chkEnb12)
        Me.pnlList.Controls.Add(Me.dtpTm11)
        Me.pnlList.Controls.Add(Me.chkEnb11)
        Me.pnlList.Controls.Add(Me.dtpTm10)
        Me.pnlList.Controls.Add(Me.chkEnb10)
        Me.pnlList.Controls.Add(Me.dtpTm9)
        Me.pnlList.Controls.Add(Me.chkEnb9)
        Me.pnlList.Controls.Add(Me.dtpTm8)
        Me.pnlList.Controls.Add(Me.chkEnb8)
    End Sub

End Class
