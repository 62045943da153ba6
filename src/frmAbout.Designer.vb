<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.lblProductver = New System.Windows.Forms.Label()
        Me.lblMail = New System.Windows.Forms.Label()
        Me.lblUnderline = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.llbWeb = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.lblManufacture = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ptbIcon = New System.Windows.Forms.PictureBox()
        Me.ptbZaldedor = New System.Windows.Forms.PictureBox()
        Me.txtSerial = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtMac1 = New System.Windows.Forms.TextBox()
        Me.txtMac6 = New System.Windows.Forms.TextBox()
        Me.txtMac2 = New System.Windows.Forms.TextBox()
        Me.txtMac5 = New System.Windows.Forms.TextBox()
        Me.txtMac3 = New System.Windows.Forms.TextBox()
        Me.txtMac4 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnWrSerial = New System.Windows.Forms.Button()
        Me.btnWrMac = New System.Windows.Forms.Button()
        CType(Me.ptbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ptbZaldedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProductver
        '
        Me.lblProductver.AccessibleDescription = ""
        Me.lblProductver.AutoSize = True
        Me.lblProductver.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProductver.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblProductver.Location = New System.Drawing.Point(101, 128)
        Me.lblProductver.Name = "lblProductver"
        Me.lblProductver.Size = New System.Drawing.Size(114, 13)
        Me.lblProductver.TabIndex = 38
        Me.lblProductver.Text = "Product Version : xxxx "
        '
        'lblMail
        '
        Me.lblMail.AutoSize = True
        Me.lblMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMail.Location = New System.Drawing.Point(98, 320)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(89, 13)
        Me.lblMail.TabIndex = 36
        Me.lblMail.Text = "info@xyz.example"
        '
        'lblUnderline
        '
        Me.lblUnderline.AutoSize = True
        Me.lblUnderline.Location = New System.Drawing.Point(26, 269)
        Me.lblUnderline.Name = "lblUnderline"
        Me.lblUnderline.Size = New System.Drawing.Size(268, 13)
        Me.lblUnderline.TabIndex = 35
        Me.lblUnderline.Text = "---------------------------------------------------------------------------------------"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(219, 310)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 34
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'llbWeb
        '
        Me.llbWeb.AccessibleDescription = ""
        Me.llbWeb.AutoSize = True
        Me.llbWeb.Location = New System.Drawing.Point(98, 290)
        Me.llbWeb.Name = "llbWeb"
        Me.llbWeb.Size = New System.Drawing.Size(88, 13)
        Me.llbWeb.TabIndex = 33
        Me.llbWeb.TabStop = True
        Me.llbWeb.Text = "www.xyz.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(26, 320)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Email : "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 290)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Website : "
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(101, 243)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(93, 13)
        Me.lblFax.TabIndex = 30
        Me.lblFax.Text = "Fax.: 0-0000-0000"
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(101, 220)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(166, 13)
        Me.lblTel.TabIndex = 29
        Me.lblTel.Text = "Tel.: 0-0000-0000-1, 0-0000-0001"
        '
        'lblManufacture
        '
        Me.lblManufacture.AutoSize = True
        Me.lblManufacture.Location = New System.Drawing.Point(101, 197)
        Me.lblManufacture.Name = "lblManufacture"
        Me.lblManufacture.Size = New System.Drawing.Size(180, 13)
        Me.lblManufacture.TabIndex = 28
        Me.lblManufacture.Text = "Product by  Sample && Partners Co., Ltd."
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(101, 105)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(193, 13)
        Me.lblVersion.TabIndex = 27
        Me.lblVersion.Text = "Software Version : 1.1.2   ( 3/10/2016 )"
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.Location = New System.Drawing.Point(101, 82)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(155, 13)
        Me.lblProductName.TabIndex = 26
        Me.lblProductName.Text = "CL28 Utility, Online DataLogger"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "CL28"
        '
        'ptbIcon
        '
        Me.ptbIcon.Image = CType(resources.GetObject("ptbIcon.Image"), System.Drawing.Image)
        Me.ptbIcon.Location = New System.Drawing.Point(29, 82)
        Me.ptbIcon.Name = "ptbIcon"
        Me.ptbIcon.Size = New System.Drawing.Size(48, 48)
        Me.ptbIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ptbIcon.TabIndex = 37
        Me.ptbIcon.TabStop = False
        '
        'ptbZaldedor
        '
        Me.ptbZaldedor.BackColor = System.Drawing.Color.White
        Me.ptbZaldedor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptbZaldedor.Image = CType(resources.GetObject("ptbZaldedor.Image"), System.Drawing.Image)
        Me.ptbZaldedor.Location = New System.Drawing.Point(0, 0)
        Me.ptbZaldedor.Name = "ptbZaldedor"
        Me.ptbZaldedor.Size = New System.Drawing.Size(327, 62)
        Me.ptbZaldedor.TabIndex = 25
        Me.ptbZaldedor.TabStop = False
        '
        'txtSerial
        '
        Me.txtSerial.BackColor = System.Drawing.SystemColors.Control
        Me.txtSerial.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerial.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerial.Location = New System.Drawing.Point(194, 174)
        Me.txtSerial.MaxLength = 4
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(36, 13)
        Me.txtSerial.TabIndex = 286
        Me.txtSerial.TabStop = False
        Me.txtSerial.Text = "-"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtMac1)
        Me.Panel5.Controls.Add(Me.txtMac6)
        Me.Panel5.Controls.Add(Me.txtMac2)
        Me.Panel5.Controls.Add(Me.txtMac5)
        Me.Panel5.Controls.Add(Me.txtMac3)
        Me.Panel5.Controls.Add(Me.txtMac4)
        Me.Panel5.Controls.Add(Me.Label65)
        Me.Panel5.Controls.Add(Me.Label66)
        Me.Panel5.Controls.Add(Me.Label67)
        Me.Panel5.Controls.Add(Me.Label68)
        Me.Panel5.Controls.Add(Me.Label69)
        Me.Panel5.Location = New System.Drawing.Point(183, 148)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(137, 19)
        Me.Panel5.TabIndex = 285
        '
        'txtMac1
        '
        Me.txtMac1.BackColor = System.Drawing.SystemColors.Control
        Me.txtMac1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMac1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMac1.Location = New System.Drawing.Point(1, 2)
        Me.txtMac1.MaxLength = 2
        Me.txtMac1.Name = "txtMac1"
        Me.txtMac1.Size = New System.Drawing.Size(20, 13)
        Me.txtMac1.TabIndex = 273
        Me.txtMac1.TabStop = False
        Me.txtMac1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMac6
        '
        Me.txtMac6.BackColor = System.Drawing.SystemColors.Control
        Me.txtMac6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMac6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMac6.Location = New System.Drawing.Point(116, 2)
        Me.txtMac6.MaxLength = 2
        Me.txtMac6.Name = "txtMac6"
        Me.txtMac6.Size = New System.Drawing.Size(20, 13)
        Me.txtMac6.TabIndex = 278
        Me.txtMac6.TabStop = False
        Me.txtMac6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMac2
        '
        Me.txtMac2.BackColor = System.Drawing.SystemColors.Control
        Me.txtMac2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMac2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMac2.Location = New System.Drawing.Point(24, 2)
        Me.txtMac2.MaxLength = 2
        Me.txtMac2.Name = "txtMac2"
        Me.txtMac2.Size = New System.Drawing.Size(20, 13)
        Me.txtMac2.TabIndex = 274
        Me.txtMac2.TabStop = False
        Me.txtMac2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMac5
        '
        Me.txtMac5.BackColor = System.Drawing.SystemColors.Control
        Me.txtMac5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMac5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMac5.Location = New System.Drawing.Point(93, 2)
        Me.txtMac5.MaxLength = 2
        Me.txtMac5.Name = "txtMac5"
        Me.txtMac5.Size = New System.Drawing.Size(20, 13)
        Me.txtMac5.TabIndex = 277
        Me.txtMac5.TabStop = False
        Me.txtMac5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMac3
        '
        Me.txtMac3.BackColor = System.Drawing.SystemColors.Control
        Me.txtMac3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMac3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMac3.Location = New System.Drawing.Point(47, 2)
        Me.txtMac3.MaxLength = 2
        Me.txtMac3.Name = "txtMac3"
        Me.txtMac3.Size = New System.Drawing.Size(20, 13)
        Me.txtMac3.TabIndex = 275
        Me.txtMac3.TabStop = False
        Me.txtMac3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMac4
        '
        Me.txtMac4.BackColor = System.Drawing.SystemColors.Control
        Me.txtMac4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMac4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMac4.Location = New System.Drawing.Point(70, 2)
        Me.txtMac4.MaxLength = 2
        Me.txtMac4.Name = "txtMac4"
        Me.txtMac4.Size = New System.Drawing.Size(20, 13)
        Me.txtMac4.TabIndex = 276
        Me.txtMac4.TabStop = False
        Me.txtMac4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(110, 1)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(10, 13)
        Me.Label65.TabIndex = 283
        Me.Label65.Text = ":"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(87, 1)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(10, 13)
        Me.Label66.TabIndex = 282
        Me.Label66.Text = ":"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(64, 1)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(10, 13)
        Me.Label67.TabIndex = 281
        Me.Label67.Text = ":"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(41, 1)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(10, 13)
        Me.Label68.TabIndex = 280
        Me.Label68.Text = ":"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(18, 1)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(10, 13)
        Me.Label69.TabIndex = 279
        Me.Label69.Text = ":"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = ""
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(101, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 287
        Me.Label2.Text = "Serial Number :"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = ""
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(101, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 288
        Me.Label3.Text = "MacAddress :"
        '
        'btnWrSerial
        '
        Me.btnWrSerial.BackColor = System.Drawing.Color.Transparent
        Me.btnWrSerial.Enabled = False
        Me.btnWrSerial.Location = New System.Drawing.Point(221, 248)
        Me.btnWrSerial.Name = "btnWrSerial"
        Me.btnWrSerial.Size = New System.Drawing.Size(73, 25)
        Me.btnWrSerial.TabIndex = 290
        Me.btnWrSerial.TabStop = False
        Me.btnWrSerial.Text = "Write Serial"
        Me.btnWrSerial.UseVisualStyleBackColor = False
        '
        'btnWrMac
        '
        Me.btnWrMac.BackColor = System.Drawing.Color.Transparent
        Me.btnWrMac.Enabled = False
        Me.btnWrMac.Location = New System.Drawing.Point(192, 284)
        Me.btnWrMac.Name = "btnWrMac"
        Me.btnWrMac.Size = New System.Drawing.Size(102, 25)
        Me.btnWrMac.TabIndex = 289
        Me.btnWrMac.TabStop = False
        Me.btnWrMac.Text = "Write MacAddress"
        Me.btnWrMac.UseVisualStyleBackColor = False
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(327, 347)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWrSerial)
        Me.Controls.Add(Me.btnWrMac)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblProductver)
        Me.Controls.Add(Me.ptbIcon)
        Me.Controls.Add(Me.lblMail)
        Me.Controls.Add(Me.lblUnderline)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.llbWeb)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.lblTel)
        Me.Controls.Add(Me.lblManufacture)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.ptbZaldedor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAbout"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About CL28"
        CType(Me.ptbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ptbZaldedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProductver As System.Windows.Forms.Label
    Friend WithEvents ptbIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents lblUnderline As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents llbWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblManufacture As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents ptbZaldedor As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSerial As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtMac1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMac6 As System.Windows.Forms.TextBox
    Friend WithEvents txtMac2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMac5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMac3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMac4 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnWrSerial As System.Windows.Forms.Button
    Friend WithEvents btnWrMac As System.Windows.Forms.Button
End Class
