Imports System.IO.Ports
Imports System.Security.Cryptography

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Initialize Component "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.pnlList.Controls.Add(Me.dtpTm7)
        Me.pnlList.Controls.Add(Me.chkEnb7)
        Me.pnlList.Controls.Add(Me.dtpTm6)
        Me.pnlList.Controls.Add(Me.chkEnb6)
        Me.pnlList.Controls.Add(Me.dtpTm5)
        Me.pnlList.Controls.Add(Me.chkEnb5)
        Me.pnlList.Controls.Add(Me.dtpTm4)
        Me.pnlList.Controls.Add(Me.chkEnb4)
        Me.pnlList.Controls.Add(Me.dtpTm3)
        Me.pnlList.Controls.Add(Me.chkEnb3)
        Me.pnlList.Controls.Add(Me.dtpTm2)
        Me.pnlList.Controls.Add(Me.chkEnb2)
        Me.pnlList.Controls.Add(Me.dtpTm1)
        Me.pnlList.Controls.Add(Me.chkEnb1)
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlList.Enabled = False
        Me.pnlList.Location = New System.Drawing.Point(0, 0)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(591, 155)
        Me.pnlList.TabIndex = 5
        'dtpTm24
        Me.dtpTm24.CustomFormat = "HH:mm"
        Me.dtpTm24.Enabled = False
        Me.dtpTm24.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm24.Location = New System.Drawing.Point(483, 125)
        Me.dtpTm24.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm24.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm24.Name = "dtpTm24"
        Me.dtpTm24.ShowUpDown = True
        Me.dtpTm24.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm24.TabIndex = 47
        Me.dtpTm24.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb24
        Me.chkEnb24.AutoSize = True
        Me.chkEnb24.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb24.Location = New System.Drawing.Point(427, 128)
        Me.chkEnb24.Name = "chkEnb24"
        Me.chkEnb24.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb24.TabIndex = 46
        Me.chkEnb24.Text = "List24"
        Me.chkEnb24.UseVisualStyleBackColor = True
        'dtpTm23
        Me.dtpTm23.CustomFormat = "HH:mm"
        Me.dtpTm23.Enabled = False
        Me.dtpTm23.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm23.Location = New System.Drawing.Point(483, 102)
        Me.dtpTm23.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm23.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm23.Name = "dtpTm23"
        Me.dtpTm23.ShowUpDown = True
        Me.dtpTm23.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm23.TabIndex = 45
        Me.dtpTm23.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb23
        Me.chkEnb23.AutoSize = True
        Me.chkEnb23.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb23.Location = New System.Drawing.Point(427, 105)
        Me.chkEnb23.Name = "chkEnb23"
        Me.chkEnb23.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb23.TabIndex = 44
        Me.chkEnb23.Text = "List23"
        Me.chkEnb23.UseVisualStyleBackColor = True
        'dtpTm22
        Me.dtpTm22.CustomFormat = "HH:mm"
        Me.dtpTm22.Enabled = False
        Me.dtpTm22.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm22.Location = New System.Drawing.Point(483, 79)
        Me.dtpTm22.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm22.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm22.Name = "dtpTm22"
        Me.dtpTm22.ShowUpDown = True
        Me.dtpTm22.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm22.TabIndex = 43
        Me.dtpTm22.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb22
        Me.chkEnb22.AutoSize = True
        Me.chkEnb22.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb22.Location = New System.Drawing.Point(427, 82)
        Me.chkEnb22.Name = "chkEnb22"
        Me.chkEnb22.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb22.TabIndex = 42
        Me.chkEnb22.Text = "List22"
        Me.chkEnb22.UseVisualStyleBackColor = True
        'dtpTm21
        Me.dtpTm21.CustomFormat = "HH:mm"
        Me.dtpTm21.Enabled = False
        Me.dtpTm21.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm21.Location = New System.Drawing.Point(483, 56)
        Me.dtpTm21.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm21.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm21.Name = "dtpTm21"
        Me.dtpTm21.ShowUpDown = True
        Me.dtpTm21.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm21.TabIndex = 41
        Me.dtpTm21.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb21
        Me.chkEnb21.AutoSize = True
        Me.chkEnb21.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb21.Location = New System.Drawing.Point(427, 59)
        Me.chkEnb21.Name = "chkEnb21"
        Me.chkEnb21.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb21.TabIndex = 40
        Me.chkEnb21.Text = "List21"
        Me.chkEnb21.UseVisualStyleBackColor = True
        'dtpTm20
        Me.dtpTm20.CustomFormat = "HH:mm"
        Me.dtpTm20.Enabled = False
        Me.dtpTm20.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm20.Location = New System.Drawing.Point(483, 33)
        Me.dtpTm20.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm20.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm20.Name = "dtpTm20"
        Me.dtpTm20.ShowUpDown = True
        Me.dtpTm20.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm20.TabIndex = 39
        Me.dtpTm20.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb20
        Me.chkEnb20.AutoSize = True
        Me.chkEnb20.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb20.Location = New System.Drawing.Point(427, 36)
        Me.chkEnb20.Name = "chkEnb20"
        Me.chkEnb20.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb20.TabIndex = 38
        Me.chkEnb20.Text = "List20"
        Me.chkEnb20.UseVisualStyleBackColor = True
        'dtpTm19
        Me.dtpTm19.CustomFormat = "HH:mm"
        Me.dtpTm19.Enabled = False
        Me.dtpTm19.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm19.Location = New System.Drawing.Point(483, 10)
        Me.dtpTm19.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm19.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm19.Name = "dtpTm19"
        Me.dtpTm19.ShowUpDown = True
        Me.dtpTm19.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm19.TabIndex = 37
        Me.dtpTm19.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb19
        Me.chkEnb19.AutoSize = True
        Me.chkEnb19.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb19.Location = New System.Drawing.Point(427, 13)
        Me.chkEnb19.Name = "chkEnb19"
        Me.chkEnb19.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb19.TabIndex = 36
        Me.chkEnb19.Text = "List19"
        Me.chkEnb19.UseVisualStyleBackColor = True
        'dtpTm18
        Me.dtpTm18.CustomFormat = "HH:mm"
        Me.dtpTm18.Enabled = False
        Me.dtpTm18.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm18.Location = New System.Drawing.Point(345, 125)
        Me.dtpTm18.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm18.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm18.Name = "dtpTm18"
        Me.dtpTm18.ShowUpDown = True
        Me.dtpTm18.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm18.TabIndex = 35
        Me.dtpTm18.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb18
        Me.chkEnb18.AutoSize = True
        Me.chkEnb18.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb18.Location = New System.Drawing.Point(289, 128)
        Me.chkEnb18.Name = "chkEnb18"
        Me.chkEnb18.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb18.TabIndex = 34
        Me.chkEnb18.Text = "List18"
        Me.chkEnb18.UseVisualStyleBackColor = True
        'dtpTm17
        Me.dtpTm17.CustomFormat = "HH:mm"
        Me.dtpTm17.Enabled = False
        Me.dtpTm17.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm17.Location = New System.Drawing.Point(345, 102)
        Me.dtpTm17.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm17.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm17.Name = "dtpTm17"
        Me.dtpTm17.ShowUpDown = True
        Me.dtpTm17.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm17.TabIndex = 33
        Me.dtpTm17.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb17
        Me.chkEnb17.AutoSize = True
        Me.chkEnb17.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb17.Location = New System.Drawing.Point(289, 105)
        Me.chkEnb17.Name = "chkEnb17"
        Me.chkEnb17.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb17.TabIndex = 32
        Me.chkEnb17.Text = "List17"
        Me.chkEnb17.UseVisualStyleBackColor = True
        'dtpTm16
        Me.dtpTm16.CustomFormat = "HH:mm"
        Me.dtpTm16.Enabled = False
        Me.dtpTm16.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm16.Location = New System.Drawing.Point(345, 79)
        Me.dtpTm16.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm16.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm16.Name = "dtpTm16"
        Me.dtpTm16.ShowUpDown = True
        Me.dtpTm16.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm16.TabIndex = 31
        Me.dtpTm16.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb16
        Me.chkEnb16.AutoSize = True
        Me.chkEnb16.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb16.Location = New System.Drawing.Point(289, 82)
        Me.chkEnb16.Name = "chkEnb16"
        Me.chkEnb16.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb16.TabIndex = 30
        Me.chkEnb16.Text = "List16"
        Me.chkEnb16.UseVisualStyleBackColor = True
        'dtpTm15
        Me.dtpTm15.CustomFormat = "HH:mm"
        Me.dtpTm15.Enabled = False
        Me.dtpTm15.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm15.Location = New System.Drawing.Point(345, 56)
        Me.dtpTm15.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm15.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm15.Name = "dtpTm15"
        Me.dtpTm15.ShowUpDown = True
        Me.dtpTm15.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm15.TabIndex = 29
        Me.dtpTm15.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb15
        Me.chkEnb15.AutoSize = True
        Me.chkEnb15.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb15.Location = New System.Drawing.Point(289, 59)
        Me.chkEnb15.Name = "chkEnb15"
        Me.chkEnb15.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb15.TabIndex = 28
        Me.chkEnb15.Text = "List15"
        Me.chkEnb15.UseVisualStyleBackColor = True
        'dtpTm14
        Me.dtpTm14.CustomFormat = "HH:mm"
        Me.dtpTm14.Enabled = False
        Me.dtpTm14.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm14.Location = New System.Drawing.Point(345, 33)
        Me.dtpTm14.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm14.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm14.Name = "dtpTm14"
        Me.dtpTm14.ShowUpDown = True
        Me.dtpTm14.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm14.TabIndex = 27
        Me.dtpTm14.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb14
        Me.chkEnb14.AutoSize = True
        Me.chkEnb14.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb14.Location = New System.Drawing.Point(289, 36)
        Me.chkEnb14.Name = "chkEnb14"
        Me.chkEnb14.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb14.TabIndex = 26
        Me.chkEnb14.Text = "List14"
        Me.chkEnb14.UseVisualStyleBackColor = True
        'dtpTm13
        Me.dtpTm13.CustomFormat = "HH:mm"
        Me.dtpTm13.Enabled = False
        Me.dtpTm13.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm13.Location = New System.Drawing.Point(345, 10)
        Me.dtpTm13.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm13.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm13.Name = "dtpTm13"
        Me.dtpTm13.ShowUpDown = True
        Me.dtpTm13.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm13.TabIndex = 25
        Me.dtpTm13.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb13
        Me.chkEnb13.AutoSize = True
        Me.chkEnb13.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb13.Location = New System.Drawing.Point(289, 13)
        Me.chkEnb13.Name = "chkEnb13"
        Me.chkEnb13.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb13.TabIndex = 24
        Me.chkEnb13.Text = "List13"
        Me.chkEnb13.UseVisualStyleBackColor = True
        'dtpTm12
        Me.dtpTm12.CustomFormat = "HH:mm"
        Me.dtpTm12.Enabled = False
        Me.dtpTm12.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm12.Location = New System.Drawing.Point(207, 125)
        Me.dtpTm12.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm12.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm12.Name = "dtpTm12"
        Me.dtpTm12.ShowUpDown = True
        Me.dtpTm12.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm12.TabIndex = 23
        Me.dtpTm12.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb12
        Me.chkEnb12.AutoSize = True
        Me.chkEnb12.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb12.Location = New System.Drawing.Point(151, 128)
        Me.chkEnb12.Name = "chkEnb12"
        Me.chkEnb12.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb12.TabIndex = 22
        Me.chkEnb12.Text = "List12"
        Me.chkEnb12.UseVisualStyleBackColor = True
        'dtpTm11
        Me.dtpTm11.CustomFormat = "HH:mm"
        Me.dtpTm11.Enabled = False
        Me.dtpTm11.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm11.Location = New System.Drawing.Point(207, 102)
        Me.dtpTm11.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm11.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm11.Name = "dtpTm11"
        Me.dtpTm11.ShowUpDown = True
        Me.dtpTm11.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm11.TabIndex = 21
        Me.dtpTm11.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb11
        Me.chkEnb11.AutoSize = True
        Me.chkEnb11.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb11.Location = New System.Drawing.Point(151, 105)
        Me.chkEnb11.Name = "chkEnb11"
        Me.chkEnb11.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb11.TabIndex = 20
        Me.chkEnb11.Text = "List11"
        Me.chkEnb11.UseVisualStyleBackColor = True
        'dtpTm10
        Me.dtpTm10.CustomFormat = "HH:mm"
        Me.dtpTm10.Enabled = False
        Me.dtpTm10.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm10.Location = New System.Drawing.Point(207, 79)
        Me.dtpTm10.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm10.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm10.Name = "dtpTm10"
        Me.dtpTm10.ShowUpDown = True
        Me.dtpTm10.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm10.TabIndex = 19
        Me.dtpTm10.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb10
        Me.chkEnb10.AutoSize = True
        Me.chkEnb10.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb10.Location = New System.Drawing.Point(151, 82)
        Me.chkEnb10.Name = "chkEnb10"
        Me.chkEnb10.Size = New System.Drawing.Size(54, 17)
        Me.chkEnb10.TabIndex = 18
        Me.chkEnb10.Text = "List10"
        Me.chkEnb10.UseVisualStyleBackColor = True
        'dtpTm9
        Me.dtpTm9.CustomFormat = "HH:mm"
        Me.dtpTm9.Enabled = False
        Me.dtpTm9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm9.Location = New System.Drawing.Point(207, 56)
        Me.dtpTm9.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm9.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm9.Name = "dtpTm9"
        Me.dtpTm9.ShowUpDown = True
        Me.dtpTm9.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm9.TabIndex = 17
        Me.dtpTm9.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb9
        Me.chkEnb9.AutoSize = True
        Me.chkEnb9.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb9.Location = New System.Drawing.Point(151, 59)
        Me.chkEnb9.Name = "chkEnb9"
        Me.chkEnb9.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb9.TabIndex = 16
        Me.chkEnb9.Text = "List9"
        Me.chkEnb9.UseVisualStyleBackColor = True
        'dtpTm8
        Me.dtpTm8.CustomFormat = "HH:mm"
        Me.dtpTm8.Enabled = False
        Me.dtpTm8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm8.Location = New System.Drawing.Point(207, 33)
        Me.dtpTm8.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm8.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm8.Name = "dtpTm8"
        Me.dtpTm8.ShowUpDown = True
        Me.dtpTm8.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm8.TabIndex = 15
        Me.dtpTm8.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb8
        Me.chkEnb8.AutoSize = True
        Me.chkEnb8.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb8.Location = New System.Drawing.Point(151, 36)
        Me.chkEnb8.Name = "chkEnb8"
        Me.chkEnb8.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb8.TabIndex = 14
        Me.chkEnb8.Text = "List8"
        Me.chkEnb8.UseVisualStyleBackColor = True
        'dtpTm7
        Me.dtpTm7.CustomFormat = "HH:mm"
        Me.dtpTm7.Enabled = False
        Me.dtpTm7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm7.Location = New System.Drawing.Point(207, 10)
        Me.dtpTm7.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm7.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm7.Name = "dtpTm7"
        Me.dtpTm7.ShowUpDown = True
        Me.dtpTm7.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm7.TabIndex = 13
        Me.dtpTm7.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb7
        Me.chkEnb7.AutoSize = True
        Me.chkEnb7.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb7.Location = New System.Drawing.Point(151, 13)
        Me.chkEnb7.Name = "chkEnb7"
        Me.chkEnb7.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb7.TabIndex = 12
        Me.chkEnb7.Text = "List7"
        Me.chkEnb7.UseVisualStyleBackColor = True
        'dtpTm6
        Me.dtpTm6.CustomFormat = "HH:mm"
        Me.dtpTm6.Enabled = False
        Me.dtpTm6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm6.Location = New System.Drawing.Point(69, 125)
        Me.dtpTm6.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm6.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm6.Name = "dtpTm6"
        Me.dtpTm6.ShowUpDown = True
        Me.dtpTm6.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm6.TabIndex = 11
        Me.dtpTm6.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb6
        Me.chkEnb6.AutoSize = True
        Me.chkEnb6.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb6.Location = New System.Drawing.Point(16, 128)
        Me.chkEnb6.Name = "chkEnb6"
        Me.chkEnb6.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb6.TabIndex = 10
        Me.chkEnb6.Text = "List6"
        Me.chkEnb6.UseVisualStyleBackColor = True
        'dtpTm5
        Me.dtpTm5.CustomFormat = "HH:mm"
        Me.dtpTm5.Enabled = False
        Me.dtpTm5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm5.Location = New System.Drawing.Point(69, 102)
        Me.dtpTm5.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm5.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm5.Name = "dtpTm5"
        Me.dtpTm5.ShowUpDown = True
        Me.dtpTm5.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm5.TabIndex = 9
        Me.dtpTm5.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb5
        Me.chkEnb5.AutoSize = True
        Me.chkEnb5.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb5.Location = New System.Drawing.Point(16, 105)
        Me.chkEnb5.Name = "chkEnb5"
        Me.chkEnb5.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb5.TabIndex = 8
        Me.chkEnb5.Text = "List5"
        Me.chkEnb5.UseVisualStyleBackColor = True
        'dtpTm4
        Me.dtpTm4.CustomFormat = "HH:mm"
        Me.dtpTm4.Enabled = False
        Me.dtpTm4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm4.Location = New System.Drawing.Point(69, 79)
        Me.dtpTm4.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm4.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm4.Name = "dtpTm4"
        Me.dtpTm4.ShowUpDown = True
        Me.dtpTm4.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm4.TabIndex = 7
        Me.dtpTm4.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb4
        Me.chkEnb4.AutoSize = True
        Me.chkEnb4.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb4.Location = New System.Drawing.Point(16, 82)
        Me.chkEnb4.Name = "chkEnb4"
        Me.chkEnb4.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb4.TabIndex = 6
        Me.chkEnb4.Text = "List4"
        Me.chkEnb4.UseVisualStyleBackColor = True
        'dtpTm3
        Me.dtpTm3.CustomFormat = "HH:mm"
        Me.dtpTm3.Enabled = False
        Me.dtpTm3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm3.Location = New System.Drawing.Point(69, 56)
        Me.dtpTm3.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm3.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm3.Name = "dtpTm3"
        Me.dtpTm3.ShowUpDown = True
        Me.dtpTm3.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm3.TabIndex = 5
        Me.dtpTm3.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb3
        Me.chkEnb3.AutoSize = True
        Me.chkEnb3.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb3.Location = New System.Drawing.Point(16, 59)
        Me.chkEnb3.Name = "chkEnb3"
        Me.chkEnb3.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb3.TabIndex = 4
        Me.chkEnb3.Text = "List3"
        Me.chkEnb3.UseVisualStyleBackColor = True
        'dtpTm2
        Me.dtpTm2.CustomFormat = "HH:mm"
        Me.dtpTm2.Enabled = False
        Me.dtpTm2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm2.Location = New System.Drawing.Point(69, 33)
        Me.dtpTm2.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm2.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm2.Name = "dtpTm2"
        Me.dtpTm2.ShowUpDown = True
        Me.dtpTm2.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm2.TabIndex = 3
        Me.dtpTm2.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb2
        Me.chkEnb2.AutoSize = True
        Me.chkEnb2.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb2.Location = New System.Drawing.Point(16, 36)
        Me.chkEnb2.Name = "chkEnb2"
        Me.chkEnb2.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb2.TabIndex = 2
        Me.chkEnb2.Text = "List2"
        Me.chkEnb2.UseVisualStyleBackColor = True
        'dtpTm1
        Me.dtpTm1.CustomFormat = "HH:mm"
        Me.dtpTm1.Enabled = False
        Me.dtpTm1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTm1.Location = New System.Drawing.Point(69, 10)
        Me.dtpTm1.MaxDate = New Date(2009, 1, 1, 23, 59, 59, 0)
        Me.dtpTm1.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.dtpTm1.Name = "dtpTm1"
        Me.dtpTm1.ShowUpDown = True
        Me.dtpTm1.Size = New System.Drawing.Size(56, 20)
        Me.dtpTm1.TabIndex = 1
        Me.dtpTm1.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        'chkEnb1
        Me.chkEnb1.AutoSize = True
        Me.chkEnb1.ForeColor = System.Drawing.Color.Blue
        Me.chkEnb1.Location = New System.Drawing.Point(16, 13)
        Me.chkEnb1.Name = "chkEnb1"
        Me.chkEnb1.Size = New System.Drawing.Size(48, 17)
        Me.chkEnb1.TabIndex = 0
        Me.chkEnb1.Text = "List1"
        Me.chkEnb1.UseVisualStyleBackColor = True
        'tbpUploadCfg
        Me.tbpUploadCfg.BackColor = System.Drawing.Color.LightGray
        Me.tbpUploadCfg.Controls.Add(Me.Panel16)
        Me.tbpUploadCfg.Location = New System.Drawing.Point(4, 22)
        Me.tbpUploadCfg.Name = "tbpUploadCfg"
        Me.tbpUploadCfg.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpUploadCfg.Size = New System.Drawing.Size(706, 350)
        Me.tbpUploadCfg.TabIndex = 1
        Me.tbpUploadCfg.Text = "Upload"
        'Panel16
        Me.Panel16.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Controls.Add(Me.gpbWorkDayUp)
        Me.Panel16.Controls.Add(Me.Label67)
        Me.Panel16.Controls.Add(Me.cmbUpMode)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(3, 3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(700, 344)
        Me.Panel16.TabIndex = 221
        'Panel17
        Me.Panel17.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel17.Controls.Add(Me.Label97)
        Me.Panel17.Controls.Add(Me.dtpSrDtUp)
        Me.Panel17.Controls.Add(Me.Label59)
        Me.Panel17.Controls.Add(Me.Label2)
        Me.Panel17.Controls.Add(Me.dtpSrTmUp)
        Me.Panel17.Controls.Add(Me.Panel19)
        Me.Panel17.Controls.Add(Me.dtpUpInv)
        Me.Panel17.Controls.Add(Me.pnlDtUp)
        Me.Panel17.Controls.Add(Me.Label57)
        Me.Panel17.Location = New System.Drawing.Point(77, 55)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(552, 149)
        Me.Panel17.TabIndex = 254
        'Label97
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(472, 61)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(70, 16)
        Me.Label97.TabIndex = 269
        Me.Label97.Text = "HH:mm:ss"
        'dtpSrDtUp
        Me.dtpSrDtUp.CustomFormat = "dd/MM/yyyy"
        Me.dtpSrDtUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrDtUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrDtUp.Location = New System.Drawing.Point(137, 58)
        Me.dtpSrDtUp.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSrDtUp.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSrDtUp.Name = "dtpSrDtUp"
        Me.dtpSrDtUp.Size = New System.Drawing.Size(153, 22)
        Me.dtpSrDtUp.TabIndex = 267
        Me.dtpSrDtUp.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(31, 61)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(67, 16)
        Me.Label59.TabIndex = 265
        Me.Label59.Text = "Start Date"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(297, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 16)
        Me.Label2.TabIndex = 266
        Me.Label2.Text = "Start Time"
        'dtpSrTmUp
        Me.dtpSrTmUp.CustomFormat = "HH:mm:ss"
        Me.dtpSrTmUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSrTmUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSrTmUp.Location = New System.Drawing.Point(378, 58)
        Me.dtpSrTmUp.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSrTmUp.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSrTmUp.Name = "dtpSrTmUp"
        Me.dtpSrTmUp.ShowUpDown = True
        Me.dtpSrTmUp.Size = New System.Drawing.Size(88, 22)
        Me.dtpSrTmUp.TabIndex = 264
        Me.dtpSrTmUp.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        'Panel19
        Me.Panel19.Controls.Add(Me.Label43)
        Me.Panel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel19.Location = New System.Drawing.Point(201, 20)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(89, 25)
        Me.Panel19.TabIndex = 255
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(9, 4)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 16)
        Me.Label43.TabIndex = 247
        Me.Label43.Text = "HH:mm:ss"
        'dtpUpInv
        Me.dtpUpInv.CustomFormat = "HH:mm:ss"
        Me.dtpUpInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpUpInv.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpUpInv.Location = New System.Drawing.Point(137, 23)
        Me.dtpUpInv.MaxDate = New Date(2064, 12, 31, 18, 12, 0, 0)
        Me.dtpUpInv.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpUpInv.Name = "dtpUpInv"
        Me.dtpUpInv.ShowUpDown = True
        Me.dtpUpInv.Size = New System.Drawing.Size(104, 22)
        Me.dtpUpInv.TabIndex = 263
        Me.dtpUpInv.Value = New Date(2007, 1, 1, 18, 12, 15, 0)
        'pnlDtUp
        Me.pnlDtUp.Controls.Add(Me.Label98)
        Me.pnlDtUp.Controls.Add(Me.dtpSpTmUp)
        Me.pnlDtUp.Controls.Add(Me.Label75)
        Me.pnlDtUp.Controls.Add(Me.Label79)
        Me.pnlDtUp.Controls.Add(Me.dtpSpDtUp)
        Me.pnlDtUp.Location = New System.Drawing.Point(3, 86)
        Me.pnlDtUp.Name = "pnlDtUp"
        Me.pnlDtUp.Size = New System.Drawing.Size(549, 41)
        Me.pnlDtUp.TabIndex = 256
        'Label98
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(469, 15)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(70, 16)
        Me.Label98.TabIndex = 269
        Me.Label98.Text = "HH:mm:ss"
        'dtpSpTmUp
        Me.dtpSpTmUp.CustomFormat = "HH:mm:ss"
        Me.dtpSpTmUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpTmUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpTmUp.Location = New System.Drawing.Point(375, 10)
        Me.dtpSpTmUp.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSpTmUp.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSpTmUp.Name = "dtpSpTmUp"
        Me.dtpSpTmUp.ShowUpDown = True
        Me.dtpSpTmUp.Size = New System.Drawing.Size(88, 22)
        Me.dtpSpTmUp.TabIndex = 230
        Me.dtpSpTmUp.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Blue
        Me.Label75.Location = New System.Drawing.Point(28, 13)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(68, 16)
        Me.Label75.TabIndex = 227
        Me.Label75.Text = "Stop Date"
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Blue
        Me.Label79.Location = New System.Drawing.Point(293, 13)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(70, 16)
        Me.Label79.TabIndex = 228
        Me.Label79.Text = "Stop Time"
        'dtpSpDtUp
        Me.dtpSpDtUp.CustomFormat = "dd/MM/yyyy"
        Me.dtpSpDtUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSpDtUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSpDtUp.Location = New System.Drawing.Point(134, 10)
        Me.dtpSpDtUp.MaxDate = New Date(2064, 12, 31, 0, 0, 0, 0)
        Me.dtpSpDtUp.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSpDtUp.Name = "dtpSpDtUp"
        Me.dtpSpDtUp.Size = New System.Drawing.Size(153, 22)
        Me.dtpSpDtUp.TabIndex = 229
        Me.dtpSpDtUp.Value = New Date(2008, 4, 22, 0, 0, 0, 0)
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(31, 26)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(99, 16)
        Me.Label57.TabIndex = 253
        Me.Label57.Text = "Upload Interval"
        'gpbWorkDayUp
        Me.gpbWorkDayUp.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gpbWorkDayUp.Controls.Add(Me.chkSunUp)
        Me.gpbWorkDayUp.Controls.Add(Me.chkMonUp)
        Me.gpbWorkDayUp.Controls.Add(Me.chkTueUp)
        Me.gpbWorkDayUp.Controls.Add(Me.chkWedUp)
        Me.gpbWorkDayUp.Controls.Add(Me.chkSatUp)
        Me.gpbWorkDayUp.Controls.Add(Me.chkThuUp)
        Me.gpbWorkDayUp.Controls.Add(Me.chkFriUp)
        Me.gpbWorkDayUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gpbWorkDayUp.Location = New System.Drawing.Point(77, 214)
        Me.gpbWorkDayUp.Name = "gpbWorkDayUp"
        Me.gpbWorkDayUp.Size = New System.Drawing.Size(552, 63)
        Me.gpbWorkDayUp.TabIndex = 222
        Me.gpbWorkDayUp.TabStop = False
        Me.gpbWorkDayUp.Text = "Work Day"
        Me.gpbWorkDayUp.Visible = False
        'chkSunUp
        Me.chkSunUp.AutoSize = True
        Me.chkSunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkSunUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSunUp.ForeColor = System.Drawing.Color.Black
        Me.chkSunUp.Location = New System.Drawing.Point(60, 27)
        Me.chkSunUp.Name = "chkSunUp"
        Me.chkSunUp.Size = New System.Drawing.Size(53, 20)
        Me.chkSunUp.TabIndex = 50
        Me.chkSunUp.Text = "Sun"
        Me.chkSunUp.UseVisualStyleBackColor = False
        'chkMonUp
        Me.chkMonUp.AutoSize = True
        Me.chkMonUp.BackColor = System.Drawing.Color.Gold
        Me.chkMonUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkMonUp.ForeColor = System.Drawing.Color.Black
        Me.chkMonUp.Location = New System.Drawing.Point(124, 27)
        Me.chkMonUp.Name = "chkMonUp"
        Me.chkMonUp.Size = New System.Drawing.Size(56, 20)
        Me.chkMonUp.TabIndex = 51
        Me.chkMonUp.Text = "Mon"
        Me.chkMonUp.UseVisualStyleBackColor = False
        'chkTueUp
        Me.chkTueUp.AutoSize = True
        Me.chkTueUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTueUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkTueUp.ForeColor = System.Drawing.Color.Black
        Me.chkTueUp.Location = New System.Drawing.Point(190, 27)
        Me.chkTueUp.Name = "chkTueUp"
        Me.chkTueUp.Size = New System.Drawing.Size(54, 20)
        Me.chkTueUp.TabIndex = 52
        Me.chkTueUp.Text = "Tue"
        Me.chkTueUp.UseVisualStyleBackColor = False
        'chkWedUp
        Me.chkWedUp.AutoSize = True
        Me.chkWedUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkWedUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkWedUp.ForeColor = System.Drawing.Color.Black
        Me.chkWedUp.Location = New System.Drawing.Point(254, 27)
        Me.chkWedUp.Name = "chkWedUp"
        Me.chkWedUp.Size = New System.Drawing.Size(59, 20)
        Me.chkWedUp.TabIndex = 53
        Me.chkWedUp.Text = "Wed"
        Me.chkWedUp.UseVisualStyleBackColor = False
        'chkSatUp
        Me.chkSatUp.AutoSize = True
        Me.chkSatUp.BackColor = System.Drawing.Color.BlueViolet
        Me.chkSatUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSatUp.ForeColor = System.Drawing.Color.Black
        Me.chkSatUp.Location = New System.Drawing.Point(442, 27)
        Me.chkSatUp.Name = "chkSatUp"
        Me.chkSatUp.Size = New System.Drawing.Size(50, 20)
        Me.chkSatUp.TabIndex = 56
        Me.chkSatUp.Text = "Sat"
        Me.chkSatUp.UseVisualStyleBackColor = False
        'chkThuUp
        Me.chkThuUp.AutoSize = True
        Me.chkThuUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkThuUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkThuUp.ForeColor = System.Drawing.Color.Black
        Me.chkThuUp.Location = New System.Drawing.Point(322, 27)
        Me.chkThuUp.Name = "chkThuUp"
        Me.chkThuUp.Size = New System.Drawing.Size(53, 20)
        Me.chkThuUp.TabIndex = 54
        Me.chkThuUp.Text = "Thu"
        Me.chkThuUp.UseVisualStyleBackColor = False
        'chkFriUp
        Me.chkFriUp.AutoSize = True
        Me.chkFriUp.BackColor = System.Drawing.Color.Cyan
        Me.chkFriUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkFriUp.ForeColor = System.Drawing.Color.Black
        Me.chkFriUp.Location = New System.Drawing.Point(386, 27)
        Me.chkFriUp.Name = "chkFriUp"
        Me.chkFriUp.Size = New System.Drawing.Size(45, 20)
        Me.chkFriUp.TabIndex = 55
        Me.chkFriUp.Text = "Fri"
        Me.chkFriUp.UseVisualStyleBackColor = False
        'Label67
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(108, 26)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(91, 16)
        Me.Label67.TabIndex = 220
        Me.Label67.Text = "Upload Mode"
        'cmbUpMode
        Me.cmbUpMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUpMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cmbUpMode.FormattingEnabled = True
        Me.cmbUpMode.Items.AddRange(New Object() {"Interval", "Scheduler"})
        Me.cmbUpMode.Location = New System.Drawing.Point(227, 23)
        Me.cmbUpMode.Name = "cmbUpMode"
        Me.cmbUpMode.Size = New System.Drawing.Size(130, 24)
        Me.cmbUpMode.TabIndex = 221
        'tbpSyncDataBase
        Me.tbpSyncDataBase.BackColor = System.Drawing.Color.Gainsboro
        Me.tbpSyncDataBase.Controls.Add(Me.btnTest)
        Me.tbpSyncDataBase.Controls.Add(Me.pnlCreate)
        Me.tbpSyncDataBase.Controls.Add(Me.chkRemain)
        Me.tbpSyncDataBase.Controls.Add(Me.cmbSynData)
        Me.tbpSyncDataBase.Controls.Add(Me.txtSTest)
        Me.tbpSyncDataBase.Controls.Add(Me.Panel10)
        Me.tbpSyncDataBase.Location = New System.Drawing.Point(4, 22)
        Me.tbpSyncDataBase.Name = "tbpSyncDataBase"
        Me.tbpSyncDataBase.Size = New System.Drawing.Size(706, 350)
        Me.tbpSyncDataBase.TabIndex = 7
        Me.tbpSyncDataBase.Text = "Sync Database"
        'btnTest
        Me.btnTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTest.Enabled = False
        Me.btnTest.Location = New System.Drawing.Point(590, 304)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(93, 25)
        Me.btnTest.TabIndex = 7
        Me.btnTest.Text = "Start Command"
        Me.btnTest.UseVisualStyleBackColor = True
        'pnlCreate
        Me.pnlCreate.Controls.Add(Me.lblTabName)
        Me.pnlCreate.Controls.Add(Me.Label103)
        Me.pnlCreate.Controls.Add(Me.chkBackup)
        Me.pnlCreate.Controls.Add(Me.radUseOld)
        Me.pnlCreate.Controls.Add(Me.radNewTab)
    End Sub

#End Region

End Class
