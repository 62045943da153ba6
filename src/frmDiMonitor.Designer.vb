<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiMonitor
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
        Me.tlp1 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBox69 = New System.Windows.Forms.TextBox
        Me.TextBox68 = New System.Windows.Forms.TextBox
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.txtCfg1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.txtVal1 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.txtHead1 = New System.Windows.Forms.TextBox
        Me.tlp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlp1
        '
        Me.tlp1.BackColor = System.Drawing.Color.Silver
        Me.tlp1.ColumnCount = 2
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp1.Controls.Add(Me.TextBox69, 0, 35)
        Me.tlp1.Controls.Add(Me.TextBox68, 1, 35)
        Me.tlp1.Controls.Add(Me.TextBox67, 0, 34)
        Me.tlp1.Controls.Add(Me.TextBox66, 1, 34)
        Me.tlp1.Controls.Add(Me.TextBox65, 0, 33)
        Me.tlp1.Controls.Add(Me.TextBox64, 1, 33)
        Me.tlp1.Controls.Add(Me.TextBox63, 0, 32)
        Me.tlp1.Controls.Add(Me.TextBox62, 1, 32)
        Me.tlp1.Controls.Add(Me.TextBox61, 0, 31)
        Me.tlp1.Controls.Add(Me.TextBox60, 1, 31)
        Me.tlp1.Controls.Add(Me.TextBox59, 0, 30)
        Me.tlp1.Controls.Add(Me.TextBox58, 1, 30)
        Me.tlp1.Controls.Add(Me.TextBox57, 0, 29)
        Me.tlp1.Controls.Add(Me.TextBox56, 1, 29)
        Me.tlp1.Controls.Add(Me.TextBox55, 0, 28)
        Me.tlp1.Controls.Add(Me.TextBox54, 1, 28)
        Me.tlp1.Controls.Add(Me.TextBox53, 0, 27)
        Me.tlp1.Controls.Add(Me.TextBox52, 1, 27)
        Me.tlp1.Controls.Add(Me.TextBox51, 0, 26)
        Me.tlp1.Controls.Add(Me.TextBox50, 1, 26)
        Me.tlp1.Controls.Add(Me.TextBox49, 0, 25)
        Me.tlp1.Controls.Add(Me.TextBox48, 1, 25)
        Me.tlp1.Controls.Add(Me.TextBox47, 0, 24)
        Me.tlp1.Controls.Add(Me.TextBox46, 1, 24)
        Me.tlp1.Controls.Add(Me.TextBox45, 0, 23)
        Me.tlp1.Controls.Add(Me.TextBox44, 1, 23)
        Me.tlp1.Controls.Add(Me.TextBox43, 0, 22)
        Me.tlp1.Controls.Add(Me.TextBox42, 1, 22)
        Me.tlp1.Controls.Add(Me.TextBox41, 0, 21)
        Me.tlp1.Controls.Add(Me.TextBox40, 1, 21)
        Me.tlp1.Controls.Add(Me.TextBox39, 0, 20)
        Me.tlp1.Controls.Add(Me.TextBox38, 1, 20)
        Me.tlp1.Controls.Add(Me.TextBox37, 0, 19)
        Me.tlp1.Controls.Add(Me.TextBox36, 1, 19)
        Me.tlp1.Controls.Add(Me.TextBox35, 0, 18)
        Me.tlp1.Controls.Add(Me.TextBox34, 1, 18)
        Me.tlp1.Controls.Add(Me.TextBox33, 0, 17)
        Me.tlp1.Controls.Add(Me.TextBox32, 1, 17)
        Me.tlp1.Controls.Add(Me.TextBox31, 0, 16)
        Me.tlp1.Controls.Add(Me.TextBox30, 1, 16)
        Me.tlp1.Controls.Add(Me.TextBox29, 0, 15)
        Me.tlp1.Controls.Add(Me.TextBox28, 1, 15)
        Me.tlp1.Controls.Add(Me.TextBox27, 0, 14)
        Me.tlp1.Controls.Add(Me.TextBox26, 1, 14)
        Me.tlp1.Controls.Add(Me.TextBox25, 0, 13)
        Me.tlp1.Controls.Add(Me.TextBox24, 1, 13)
        Me.tlp1.Controls.Add(Me.TextBox23, 0, 12)
        Me.tlp1.Controls.Add(Me.TextBox22, 1, 12)
        Me.tlp1.Controls.Add(Me.TextBox21, 0, 11)
        Me.tlp1.Controls.Add(Me.TextBox20, 1, 11)
        Me.tlp1.Controls.Add(Me.TextBox19, 0, 10)
        Me.tlp1.Controls.Add(Me.TextBox18, 1, 10)
        Me.tlp1.Controls.Add(Me.TextBox17, 0, 9)
        Me.tlp1.Controls.Add(Me.TextBox16, 1, 9)
        Me.tlp1.Controls.Add(Me.TextBox15, 0, 8)
        Me.tlp1.Controls.Add(Me.TextBox14, 1, 8)
        Me.tlp1.Controls.Add(Me.TextBox13, 0, 7)
        Me.tlp1.Controls.Add(Me.TextBox12, 1, 7)
        Me.tlp1.Controls.Add(Me.TextBox11, 0, 6)
        Me.tlp1.Controls.Add(Me.TextBox10, 1, 6)
        Me.tlp1.Controls.Add(Me.TextBox9, 0, 5)
        Me.tlp1.Controls.Add(Me.TextBox8, 1, 5)
        Me.tlp1.Controls.Add(Me.TextBox7, 0, 4)
        Me.tlp1.Controls.Add(Me.TextBox6, 1, 4)
        Me.tlp1.Controls.Add(Me.TextBox5, 0, 3)
        Me.tlp1.Controls.Add(Me.TextBox4, 1, 3)
        Me.tlp1.Controls.Add(Me.TextBox3, 0, 2)
        Me.tlp1.Controls.Add(Me.txtCfg1, 1, 2)
        Me.tlp1.Controls.Add(Me.TextBox2, 0, 1)
        Me.tlp1.Controls.Add(Me.txtVal1, 1, 1)
        Me.tlp1.Controls.Add(Me.TextBox1, 0, 0)
        Me.tlp1.Controls.Add(Me.txtHead1, 1, 0)
        Me.tlp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp1.Location = New System.Drawing.Point(0, 0)
        Me.tlp1.Name = "tlp1"
        Me.tlp1.RowCount = 36
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp1.Size = New System.Drawing.Size(627, 105)
        Me.tlp1.TabIndex = 0
        '
        'TextBox69
        '
        Me.TextBox69.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox69.BackColor = System.Drawing.Color.Silver
        Me.TextBox69.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox69.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox69.Location = New System.Drawing.Point(3, 1188)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.ReadOnly = True
        Me.TextBox69.Size = New System.Drawing.Size(307, 24)
        Me.TextBox69.TabIndex = 483
        Me.TextBox69.TabStop = False
        Me.TextBox69.Text = "Name [Unit]"
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox68
        '
        Me.TextBox68.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox68.BackColor = System.Drawing.Color.Silver
        Me.TextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox68.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox68.Location = New System.Drawing.Point(316, 1188)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(308, 24)
        Me.TextBox68.TabIndex = 482
        Me.TextBox68.TabStop = False
        Me.TextBox68.Text = "Name [Unit]"
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox67
        '
        Me.TextBox67.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox67.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox67.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox67.Location = New System.Drawing.Point(7, 1141)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(298, 44)
        Me.TextBox67.TabIndex = 481
        Me.TextBox67.TabStop = False
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox66
        '
        Me.TextBox66.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox66.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox66.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox66.Location = New System.Drawing.Point(321, 1141)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(298, 44)
        Me.TextBox66.TabIndex = 480
        Me.TextBox66.TabStop = False
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox65
        '
        Me.TextBox65.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox65.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox65.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox65.ForeColor = System.Drawing.Color.Blue
        Me.TextBox65.Location = New System.Drawing.Point(8, 1114)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.ReadOnly = True
        Me.TextBox65.Size = New System.Drawing.Size(296, 24)
        Me.TextBox65.TabIndex = 479
        Me.TextBox65.TabStop = False
        Me.TextBox65.Text = "Di XX"
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox64
        '
        Me.TextBox64.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox64.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox64.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox64.ForeColor = System.Drawing.Color.Blue
        Me.TextBox64.Location = New System.Drawing.Point(322, 1114)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.ReadOnly = True
        Me.TextBox64.Size = New System.Drawing.Size(296, 24)
        Me.TextBox64.TabIndex = 478
        Me.TextBox64.TabStop = False
        Me.TextBox64.Text = "Di XX"
        Me.TextBox64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox63
        '
        Me.TextBox63.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox63.BackColor = System.Drawing.Color.Silver
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox63.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox63.Location = New System.Drawing.Point(3, 1087)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.ReadOnly = True
        Me.TextBox63.Size = New System.Drawing.Size(307, 24)
        Me.TextBox63.TabIndex = 477
        Me.TextBox63.TabStop = False
        Me.TextBox63.Text = "Name [Unit]"
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox62
        '
        Me.TextBox62.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox62.BackColor = System.Drawing.Color.Silver
        Me.TextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox62.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox62.Location = New System.Drawing.Point(316, 1087)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.ReadOnly = True
        Me.TextBox62.Size = New System.Drawing.Size(308, 24)
        Me.TextBox62.TabIndex = 476
        Me.TextBox62.TabStop = False
        Me.TextBox62.Text = "Name [Unit]"
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox61
        '
        Me.TextBox61.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox61.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox61.Location = New System.Drawing.Point(7, 1040)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(298, 44)
        Me.TextBox61.TabIndex = 475
        Me.TextBox61.TabStop = False
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox60
        '
        Me.TextBox60.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox60.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox60.Location = New System.Drawing.Point(321, 1040)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(298, 44)
        Me.TextBox60.TabIndex = 474
        Me.TextBox60.TabStop = False
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox59
        '
        Me.TextBox59.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox59.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox59.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox59.ForeColor = System.Drawing.Color.Blue
        Me.TextBox59.Location = New System.Drawing.Point(8, 1013)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(296, 24)
        Me.TextBox59.TabIndex = 473
        Me.TextBox59.TabStop = False
        Me.TextBox59.Text = "Di XX"
        Me.TextBox59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox58
        '
        Me.TextBox58.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox58.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox58.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox58.ForeColor = System.Drawing.Color.Blue
        Me.TextBox58.Location = New System.Drawing.Point(322, 1013)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
        Me.TextBox58.Size = New System.Drawing.Size(296, 24)
        Me.TextBox58.TabIndex = 472
        Me.TextBox58.TabStop = False
        Me.TextBox58.Text = "Di XX"
        Me.TextBox58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox57
        '
        Me.TextBox57.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox57.BackColor = System.Drawing.Color.Silver
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox57.Location = New System.Drawing.Point(3, 986)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(307, 24)
        Me.TextBox57.TabIndex = 471
        Me.TextBox57.TabStop = False
        Me.TextBox57.Text = "Name [Unit]"
        Me.TextBox57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox56
        '
        Me.TextBox56.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox56.BackColor = System.Drawing.Color.Silver
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox56.Location = New System.Drawing.Point(316, 986)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.Size = New System.Drawing.Size(308, 24)
        Me.TextBox56.TabIndex = 470
        Me.TextBox56.TabStop = False
        Me.TextBox56.Text = "Name [Unit]"
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox55
        '
        Me.TextBox55.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox55.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox55.Location = New System.Drawing.Point(7, 939)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(298, 44)
        Me.TextBox55.TabIndex = 469
        Me.TextBox55.TabStop = False
        Me.TextBox55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox54
        '
        Me.TextBox54.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox54.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox54.Location = New System.Drawing.Point(321, 939)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(298, 44)
        Me.TextBox54.TabIndex = 468
        Me.TextBox54.TabStop = False
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox53
        '
        Me.TextBox53.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox53.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox53.ForeColor = System.Drawing.Color.Blue
        Me.TextBox53.Location = New System.Drawing.Point(8, 912)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(296, 24)
        Me.TextBox53.TabIndex = 467
        Me.TextBox53.TabStop = False
        Me.TextBox53.Text = "Di XX"
        Me.TextBox53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox52
        '
        Me.TextBox52.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox52.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox52.ForeColor = System.Drawing.Color.Blue
        Me.TextBox52.Location = New System.Drawing.Point(322, 912)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(296, 24)
        Me.TextBox52.TabIndex = 466
        Me.TextBox52.TabStop = False
        Me.TextBox52.Text = "Di XX"
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox51
        '
        Me.TextBox51.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox51.BackColor = System.Drawing.Color.Silver
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox51.Location = New System.Drawing.Point(3, 885)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(307, 24)
        Me.TextBox51.TabIndex = 465
        Me.TextBox51.TabStop = False
        Me.TextBox51.Text = "Name [Unit]"
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox50
        '
        Me.TextBox50.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox50.BackColor = System.Drawing.Color.Silver
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox50.Location = New System.Drawing.Point(316, 885)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(308, 24)
        Me.TextBox50.TabIndex = 464
        Me.TextBox50.TabStop = False
        Me.TextBox50.Text = "Name [Unit]"
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox49
        '
        Me.TextBox49.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox49.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox49.Location = New System.Drawing.Point(7, 838)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(298, 44)
        Me.TextBox49.TabIndex = 463
        Me.TextBox49.TabStop = False
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox48
        '
        Me.TextBox48.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox48.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox48.Location = New System.Drawing.Point(321, 838)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(298, 44)
        Me.TextBox48.TabIndex = 462
        Me.TextBox48.TabStop = False
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox47
        '
        Me.TextBox47.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox47.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.Blue
        Me.TextBox47.Location = New System.Drawing.Point(8, 811)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(296, 24)
        Me.TextBox47.TabIndex = 461
        Me.TextBox47.TabStop = False
        Me.TextBox47.Text = "Di XX"
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox46
        '
        Me.TextBox46.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox46.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.Blue
        Me.TextBox46.Location = New System.Drawing.Point(322, 811)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(296, 24)
        Me.TextBox46.TabIndex = 460
        Me.TextBox46.TabStop = False
        Me.TextBox46.Text = "Di XX"
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox45
        '
        Me.TextBox45.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox45.BackColor = System.Drawing.Color.Silver
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox45.Location = New System.Drawing.Point(3, 784)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(307, 24)
        Me.TextBox45.TabIndex = 459
        Me.TextBox45.TabStop = False
        Me.TextBox45.Text = "Name [Unit]"
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox44
        '
        Me.TextBox44.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox44.BackColor = System.Drawing.Color.Silver
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox44.Location = New System.Drawing.Point(316, 784)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(308, 24)
        Me.TextBox44.TabIndex = 458
        Me.TextBox44.TabStop = False
        Me.TextBox44.Text = "Name [Unit]"
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox43
        '
        Me.TextBox43.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox43.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox43.Location = New System.Drawing.Point(7, 737)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(298, 44)
        Me.TextBox43.TabIndex = 457
        Me.TextBox43.TabStop = False
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox42
        '
        Me.TextBox42.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox42.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox42.Location = New System.Drawing.Point(321, 737)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(298, 44)
        Me.TextBox42.TabIndex = 456
        Me.TextBox42.TabStop = False
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox41
        '
        Me.TextBox41.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox41.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.Blue
        Me.TextBox41.Location = New System.Drawing.Point(8, 710)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(296, 24)
        Me.TextBox41.TabIndex = 455
        Me.TextBox41.TabStop = False
        Me.TextBox41.Text = "Di XX"
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox40
        '
        Me.TextBox40.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox40.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox40.ForeColor = System.Drawing.Color.Blue
        Me.TextBox40.Location = New System.Drawing.Point(322, 710)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(296, 24)
        Me.TextBox40.TabIndex = 454
        Me.TextBox40.TabStop = False
        Me.TextBox40.Text = "Di XX"
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox39
        '
        Me.TextBox39.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox39.BackColor = System.Drawing.Color.Silver
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox39.Location = New System.Drawing.Point(3, 683)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(307, 24)
        Me.TextBox39.TabIndex = 453
        Me.TextBox39.TabStop = False
        Me.TextBox39.Text = "Name [Unit]"
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox38
        '
        Me.TextBox38.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox38.BackColor = System.Drawing.Color.Silver
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox38.Location = New System.Drawing.Point(316, 683)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(308, 24)
        Me.TextBox38.TabIndex = 452
        Me.TextBox38.TabStop = False
        Me.TextBox38.Text = "Name [Unit]"
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox37
        '
        Me.TextBox37.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox37.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox37.Location = New System.Drawing.Point(7, 636)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(298, 44)
        Me.TextBox37.TabIndex = 451
        Me.TextBox37.TabStop = False
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox36
        '
        Me.TextBox36.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox36.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox36.Location = New System.Drawing.Point(321, 636)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(298, 44)
        Me.TextBox36.TabIndex = 450
        Me.TextBox36.TabStop = False
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox35
        '
        Me.TextBox35.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox35.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox35.ForeColor = System.Drawing.Color.Blue
        Me.TextBox35.Location = New System.Drawing.Point(8, 609)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(296, 24)
        Me.TextBox35.TabIndex = 449
        Me.TextBox35.TabStop = False
        Me.TextBox35.Text = "Di XX"
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox34
        '
        Me.TextBox34.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox34.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox34.ForeColor = System.Drawing.Color.Blue
        Me.TextBox34.Location = New System.Drawing.Point(322, 609)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(296, 24)
        Me.TextBox34.TabIndex = 448
        Me.TextBox34.TabStop = False
        Me.TextBox34.Text = "Di XX"
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox33
        '
        Me.TextBox33.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox33.BackColor = System.Drawing.Color.Silver
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(3, 582)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(307, 24)
        Me.TextBox33.TabIndex = 447
        Me.TextBox33.TabStop = False
        Me.TextBox33.Text = "Name [Unit]"
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox32
        '
        Me.TextBox32.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox32.BackColor = System.Drawing.Color.Silver
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox32.Location = New System.Drawing.Point(316, 582)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(308, 24)
        Me.TextBox32.TabIndex = 446
        Me.TextBox32.TabStop = False
        Me.TextBox32.Text = "Name [Unit]"
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox31
        '
        Me.TextBox31.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox31.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(7, 535)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(298, 44)
        Me.TextBox31.TabIndex = 445
        Me.TextBox31.TabStop = False
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox30
        '
        Me.TextBox30.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox30.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(321, 535)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(298, 44)
        Me.TextBox30.TabIndex = 444
        Me.TextBox30.TabStop = False
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29
        '
        Me.TextBox29.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox29.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox29.ForeColor = System.Drawing.Color.Blue
        Me.TextBox29.Location = New System.Drawing.Point(8, 508)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(296, 24)
        Me.TextBox29.TabIndex = 443
        Me.TextBox29.TabStop = False
        Me.TextBox29.Text = "Di XX"
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox28
        '
        Me.TextBox28.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox28.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Blue
        Me.TextBox28.Location = New System.Drawing.Point(322, 508)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(296, 24)
        Me.TextBox28.TabIndex = 442
        Me.TextBox28.TabStop = False
        Me.TextBox28.Text = "Di XX"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox27.BackColor = System.Drawing.Color.Silver
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(3, 481)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(307, 24)
        Me.TextBox27.TabIndex = 441
        Me.TextBox27.TabStop = False
        Me.TextBox27.Text = "Name [Unit]"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox26.BackColor = System.Drawing.Color.Silver
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(316, 481)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(308, 24)
        Me.TextBox26.TabIndex = 440
        Me.TextBox26.TabStop = False
        Me.TextBox26.Text = "Name [Unit]"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox25
        '
        Me.TextBox25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox25.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(7, 434)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(298, 44)
        Me.TextBox25.TabIndex = 439
        Me.TextBox25.TabStop = False
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox24.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(321, 434)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(298, 44)
        Me.TextBox24.TabIndex = 438
        Me.TextBox24.TabStop = False
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox23
        '
        Me.TextBox23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox23.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Blue
        Me.TextBox23.Location = New System.Drawing.Point(8, 407)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(296, 24)
        Me.TextBox23.TabIndex = 437
        Me.TextBox23.TabStop = False
        Me.TextBox23.Text = "Di XX"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22
        '
        Me.TextBox22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox22.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Blue
        Me.TextBox22.Location = New System.Drawing.Point(322, 407)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(296, 24)
        Me.TextBox22.TabIndex = 436
        Me.TextBox22.TabStop = False
        Me.TextBox22.Text = "Di XX"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox21.BackColor = System.Drawing.Color.Silver
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(3, 380)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(307, 24)
        Me.TextBox21.TabIndex = 435
        Me.TextBox21.TabStop = False
        Me.TextBox21.Text = "Name [Unit]"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox20.BackColor = System.Drawing.Color.Silver
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(316, 380)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(308, 24)
        Me.TextBox20.TabIndex = 434
        Me.TextBox20.TabStop = False
        Me.TextBox20.Text = "Name [Unit]"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox19.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(7, 333)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(298, 44)
        Me.TextBox19.TabIndex = 433
        Me.TextBox19.TabStop = False
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox18.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(321, 333)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(298, 44)
        Me.TextBox18.TabIndex = 432
        Me.TextBox18.TabStop = False
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox17.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Blue
        Me.TextBox17.Location = New System.Drawing.Point(8, 306)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(296, 24)
        Me.TextBox17.TabIndex = 431
        Me.TextBox17.TabStop = False
        Me.TextBox17.Text = "Di XX"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox16.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Blue
        Me.TextBox16.Location = New System.Drawing.Point(322, 306)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(296, 24)
        Me.TextBox16.TabIndex = 430
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "Di XX"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox15.BackColor = System.Drawing.Color.Silver
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(3, 279)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(307, 24)
        Me.TextBox15.TabIndex = 429
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "Name [Unit]"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox14.BackColor = System.Drawing.Color.Silver
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(316, 279)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(308, 24)
        Me.TextBox14.TabIndex = 428
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "Name [Unit]"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox13.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(7, 232)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(298, 44)
        Me.TextBox13.TabIndex = 427
        Me.TextBox13.TabStop = False
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox12.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(321, 232)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(298, 44)
        Me.TextBox12.TabIndex = 426
        Me.TextBox12.TabStop = False
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox11.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Blue
        Me.TextBox11.Location = New System.Drawing.Point(8, 205)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(296, 24)
        Me.TextBox11.TabIndex = 425
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "Di XX"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox10.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Blue
        Me.TextBox10.Location = New System.Drawing.Point(322, 205)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(296, 24)
        Me.TextBox10.TabIndex = 424
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "Di XX"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox9.BackColor = System.Drawing.Color.Silver
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(3, 178)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(307, 24)
        Me.TextBox9.TabIndex = 423
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "Name [Unit]"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox8.BackColor = System.Drawing.Color.Silver
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(316, 178)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(308, 24)
        Me.TextBox8.TabIndex = 422
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "Name [Unit]"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(7, 131)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(298, 44)
        Me.TextBox7.TabIndex = 421
        Me.TextBox7.TabStop = False
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(321, 131)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(298, 44)
        Me.TextBox6.TabIndex = 420
        Me.TextBox6.TabStop = False
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox5.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Blue
        Me.TextBox5.Location = New System.Drawing.Point(8, 104)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(296, 24)
        Me.TextBox5.TabIndex = 419
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "Di XX"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox4.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Blue
        Me.TextBox4.Location = New System.Drawing.Point(322, 104)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(296, 24)
        Me.TextBox4.TabIndex = 418
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "Di XX"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox3.BackColor = System.Drawing.Color.Silver
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(3, 77)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(307, 24)
        Me.TextBox3.TabIndex = 417
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Name [Unit]"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCfg1
        '
        Me.txtCfg1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtCfg1.BackColor = System.Drawing.Color.Silver
        Me.txtCfg1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCfg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtCfg1.Location = New System.Drawing.Point(316, 77)
        Me.txtCfg1.Name = "txtCfg1"
        Me.txtCfg1.ReadOnly = True
        Me.txtCfg1.Size = New System.Drawing.Size(308, 24)
        Me.txtCfg1.TabIndex = 416
        Me.txtCfg1.TabStop = False
        Me.txtCfg1.Text = "Name [Unit]"
        Me.txtCfg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox2.BackColor = System.Drawing.Color.PeachPuff
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(7, 30)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(298, 44)
        Me.TextBox2.TabIndex = 415
        Me.TextBox2.TabStop = False
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVal1
        '
        Me.txtVal1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtVal1.BackColor = System.Drawing.Color.PeachPuff
        Me.txtVal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVal1.Location = New System.Drawing.Point(321, 30)
        Me.txtVal1.Name = "txtVal1"
        Me.txtVal1.ReadOnly = True
        Me.txtVal1.Size = New System.Drawing.Size(298, 44)
        Me.txtVal1.TabIndex = 414
        Me.txtVal1.TabStop = False
        Me.txtVal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox1.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(8, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(296, 24)
        Me.TextBox1.TabIndex = 413
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Di XX"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHead1
        '
        Me.txtHead1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHead1.BackColor = System.Drawing.Color.DarkGray
        Me.txtHead1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHead1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtHead1.ForeColor = System.Drawing.Color.Blue
        Me.txtHead1.Location = New System.Drawing.Point(322, 3)
        Me.txtHead1.Name = "txtHead1"
        Me.txtHead1.ReadOnly = True
        Me.txtHead1.Size = New System.Drawing.Size(296, 24)
        Me.txtHead1.TabIndex = 412
        Me.txtHead1.TabStop = False
        Me.txtHead1.Text = "Di XX"
        Me.txtHead1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmDiMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 105)
        Me.Controls.Add(Me.tlp1)
        Me.Name = "frmDiMonitor"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Digital Input"
        Me.tlp1.ResumeLayout(False)
        Me.tlp1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCfg1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtVal1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHead1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
End Class
