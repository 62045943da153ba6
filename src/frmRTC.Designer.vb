<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRTC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRTC))
        Me.ssRTC = New System.Windows.Forms.StatusStrip
        Me.tsslRTC = New System.Windows.Forms.ToolStripStatusLabel
        Me.tmrClr = New System.Windows.Forms.Timer(Me.components)
        Me.tmrOneSec = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRTCSync = New System.Windows.Forms.Button
        Me.lblModule = New System.Windows.Forms.Label
        Me.lblPC = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dtpModule = New System.Windows.Forms.DateTimePicker
        Me.btnWrite = New System.Windows.Forms.Button
        Me.dtpPC = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.dtpSynTm = New System.Windows.Forms.DateTimePicker
        Me.radSynTmEvW = New System.Windows.Forms.RadioButton
        Me.radSynTmEvD = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbSynTmEvW = New System.Windows.Forms.ComboBox
        Me.btnCANCEL = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.ssRTC.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssRTC
        '
        Me.ssRTC.AutoSize = False
        Me.ssRTC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslRTC})
        Me.ssRTC.Location = New System.Drawing.Point(0, 258)
        Me.ssRTC.Name = "ssRTC"
        Me.ssRTC.Size = New System.Drawing.Size(338, 22)
        Me.ssRTC.SizingGrip = False
        Me.ssRTC.TabIndex = 27
        Me.ssRTC.Text = "StatusStrip1"
        '
        'tsslRTC
        '
        Me.tsslRTC.AutoSize = False
        Me.tsslRTC.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsslRTC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslRTC.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsslRTC.Name = "tsslRTC"
        Me.tsslRTC.Size = New System.Drawing.Size(250, 17)
        Me.tsslRTC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslRTC.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tmrClr
        '
        Me.tmrClr.Interval = 2000
        '
        'tmrOneSec
        '
        Me.tmrOneSec.Interval = 1000
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox1.Controls.Add(Me.btnRTCSync)
        Me.GroupBox1.Controls.Add(Me.lblModule)
        Me.GroupBox1.Controls.Add(Me.lblPC)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.dtpModule)
        Me.GroupBox1.Controls.Add(Me.btnWrite)
        Me.GroupBox1.Controls.Add(Me.dtpPC)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(329, 104)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PC"
        '
        'btnRTCSync
        '
        Me.btnRTCSync.Location = New System.Drawing.Point(166, 74)
        Me.btnRTCSync.Name = "btnRTCSync"
        Me.btnRTCSync.Size = New System.Drawing.Size(75, 23)
        Me.btnRTCSync.TabIndex = 38
        Me.btnRTCSync.Text = "Sync. Time"
        Me.btnRTCSync.UseVisualStyleBackColor = True
        '
        'lblModule
        '
        Me.lblModule.AutoSize = True
        Me.lblModule.ForeColor = System.Drawing.Color.Blue
        Me.lblModule.Location = New System.Drawing.Point(20, 52)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(75, 13)
        Me.lblModule.TabIndex = 43
        Me.lblModule.Text = "Module's Time"
        '
        'lblPC
        '
        Me.lblPC.AutoSize = True
        Me.lblPC.ForeColor = System.Drawing.Color.Blue
        Me.lblPC.Location = New System.Drawing.Point(20, 26)
        Me.lblPC.Name = "lblPC"
        Me.lblPC.Size = New System.Drawing.Size(85, 13)
        Me.lblPC.TabIndex = 42
        Me.lblPC.Text = "Computer's Time"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(280, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(43, 21)
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'dtpModule
        '
        Me.dtpModule.CustomFormat = "dd/MM/yyyy  HH:mm:ss"
        Me.dtpModule.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpModule.Location = New System.Drawing.Point(115, 48)
        Me.dtpModule.MaxDate = New Date(2063, 12, 31, 23, 59, 59, 0)
        Me.dtpModule.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpModule.Name = "dtpModule"
        Me.dtpModule.Size = New System.Drawing.Size(198, 20)
        Me.dtpModule.TabIndex = 37
        '
        'btnWrite
        '
        Me.btnWrite.Location = New System.Drawing.Point(247, 74)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(75, 23)
        Me.btnWrite.TabIndex = 39
        Me.btnWrite.Text = "Write"
        Me.btnWrite.UseVisualStyleBackColor = True
        '
        'dtpPC
        '
        Me.dtpPC.Checked = False
        Me.dtpPC.CustomFormat = "dd/MM/yyyy  HH:mm:ss"
        Me.dtpPC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPC.Location = New System.Drawing.Point(115, 22)
        Me.dtpPC.Name = "dtpPC"
        Me.dtpPC.Size = New System.Drawing.Size(198, 20)
        Me.dtpPC.TabIndex = 36
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.dtpSynTm)
        Me.GroupBox2.Controls.Add(Me.radSynTmEvW)
        Me.GroupBox2.Controls.Add(Me.radSynTmEvD)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.cmbSynTmEvW)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(329, 115)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Server"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(145, 80)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 13)
        Me.Label27.TabIndex = 270
        Me.Label27.Text = "HH : mm : ss"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(20, 80)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 13)
        Me.Label26.TabIndex = 269
        Me.Label26.Text = "Time :"
        '
        'dtpSynTm
        '
        Me.dtpSynTm.CustomFormat = "HH:mm:ss"
        Me.dtpSynTm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpSynTm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSynTm.Location = New System.Drawing.Point(62, 76)
        Me.dtpSynTm.MaxDate = New Date(2007, 1, 1, 23, 59, 59, 0)
        Me.dtpSynTm.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dtpSynTm.Name = "dtpSynTm"
        Me.dtpSynTm.ShowUpDown = True
        Me.dtpSynTm.Size = New System.Drawing.Size(77, 20)
        Me.dtpSynTm.TabIndex = 268
        Me.dtpSynTm.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'radSynTmEvW
        '
        Me.radSynTmEvW.AutoSize = True
        Me.radSynTmEvW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.radSynTmEvW.Location = New System.Drawing.Point(126, 47)
        Me.radSynTmEvW.Name = "radSynTmEvW"
        Me.radSynTmEvW.Size = New System.Drawing.Size(84, 17)
        Me.radSynTmEvW.TabIndex = 267
        Me.radSynTmEvW.Text = "Every Week"
        Me.radSynTmEvW.UseVisualStyleBackColor = True
        '
        'radSynTmEvD
        '
        Me.radSynTmEvD.AutoSize = True
        Me.radSynTmEvD.Checked = True
        Me.radSynTmEvD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.radSynTmEvD.Location = New System.Drawing.Point(126, 24)
        Me.radSynTmEvD.Name = "radSynTmEvD"
        Me.radSynTmEvD.Size = New System.Drawing.Size(74, 17)
        Me.radSynTmEvD.TabIndex = 266
        Me.radSynTmEvD.TabStop = True
        Me.radSynTmEvD.Text = "Every Day"
        Me.radSynTmEvD.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(20, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 13)
        Me.Label19.TabIndex = 264
        Me.Label19.Text = "Synchronize Time  :"
        '
        'cmbSynTmEvW
        '
        Me.cmbSynTmEvW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSynTmEvW.Enabled = False
        Me.cmbSynTmEvW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cmbSynTmEvW.FormattingEnabled = True
        Me.cmbSynTmEvW.Items.AddRange(New Object() {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"})
        Me.cmbSynTmEvW.Location = New System.Drawing.Point(216, 46)
        Me.cmbSynTmEvW.Name = "cmbSynTmEvW"
        Me.cmbSynTmEvW.Size = New System.Drawing.Size(72, 21)
        Me.cmbSynTmEvW.TabIndex = 265
        '
        'btnCANCEL
        '
        Me.btnCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCANCEL.Location = New System.Drawing.Point(258, 232)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(75, 23)
        Me.btnCANCEL.TabIndex = 41
        Me.btnCANCEL.Text = "Close"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(177, 232)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 42
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmRTC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 280)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ssRTC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRTC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Set RealTimeClock"
        Me.ssRTC.ResumeLayout(False)
        Me.ssRTC.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ssRTC As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslRTC As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrClr As System.Windows.Forms.Timer
    Friend WithEvents tmrOneSec As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRTCSync As System.Windows.Forms.Button
    Friend WithEvents lblModule As System.Windows.Forms.Label
    Friend WithEvents lblPC As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dtpModule As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents dtpPC As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents dtpSynTm As System.Windows.Forms.DateTimePicker
    Friend WithEvents radSynTmEvW As System.Windows.Forms.RadioButton
    Friend WithEvents radSynTmEvD As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbSynTmEvW As System.Windows.Forms.ComboBox
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
