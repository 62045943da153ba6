<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAiMonitor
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlp1 = New System.Windows.Forms.TableLayoutPanel
        Me.txtHead1 = New System.Windows.Forms.TextBox
        Me.txtVal1 = New System.Windows.Forms.TextBox
        Me.txtCfg1 = New System.Windows.Forms.TextBox
        Me.txtHead2 = New System.Windows.Forms.TextBox
        Me.txtVal2 = New System.Windows.Forms.TextBox
        Me.txtCfg2 = New System.Windows.Forms.TextBox
        Me.txtHead3 = New System.Windows.Forms.TextBox
        Me.txtVal3 = New System.Windows.Forms.TextBox
        Me.txtCfg3 = New System.Windows.Forms.TextBox
        Me.txtHead4 = New System.Windows.Forms.TextBox
        Me.txtVal4 = New System.Windows.Forms.TextBox
        Me.txtCfg4 = New System.Windows.Forms.TextBox
        Me.tlp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlp1
        '
        Me.tlp1.BackColor = System.Drawing.Color.Silver
        Me.tlp1.ColumnCount = 2
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp1.Controls.Add(Me.txtHead1, 0, 0)
        Me.tlp1.Controls.Add(Me.txtVal1, 0, 1)
        Me.tlp1.Controls.Add(Me.txtCfg1, 0, 2)
        Me.tlp1.Controls.Add(Me.txtHead2, 1, 0)
        Me.tlp1.Controls.Add(Me.txtVal2, 1, 1)
        Me.tlp1.Controls.Add(Me.txtCfg2, 1, 2)
        Me.tlp1.Controls.Add(Me.txtHead3, 0, 3)
        Me.tlp1.Controls.Add(Me.txtVal3, 0, 4)
        Me.tlp1.Controls.Add(Me.txtCfg3, 0, 5)
        Me.tlp1.Controls.Add(Me.txtHead4, 1, 3)
        Me.tlp1.Controls.Add(Me.txtVal4, 1, 4)
        Me.tlp1.Controls.Add(Me.txtCfg4, 1, 5)
        Me.tlp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp1.Location = New System.Drawing.Point(0, 0)
        Me.tlp1.Name = "tlp1"
        Me.tlp1.RowCount = 6
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlp1.Size = New System.Drawing.Size(627, 202)
        Me.tlp1.TabIndex = 0
        '
        'txtHead1
        '
        Me.txtHead1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHead1.BackColor = System.Drawing.Color.DarkGray
        Me.txtHead1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHead1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtHead1.ForeColor = System.Drawing.Color.Blue
        Me.txtHead1.Name = "txtHead1"
        Me.txtHead1.ReadOnly = True
        Me.txtHead1.Size = New System.Drawing.Size(298, 24)
        Me.txtHead1.TabIndex = 1
        Me.txtHead1.TabStop = False
        Me.txtHead1.Text = "Ai XX"
        Me.txtHead1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVal1
        '
        Me.txtVal1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtVal1.BackColor = System.Drawing.Color.PeachPuff
        Me.txtVal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVal1.Name = "txtVal1"
        Me.txtVal1.ReadOnly = True
        Me.txtVal1.Size = New System.Drawing.Size(298, 44)
        Me.txtVal1.TabIndex = 2
        Me.txtVal1.TabStop = False
        Me.txtVal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCfg1
        '
        Me.txtCfg1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtCfg1.BackColor = System.Drawing.Color.Silver
        Me.txtCfg1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCfg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtCfg1.Name = "txtCfg1"
        Me.txtCfg1.ReadOnly = True
        Me.txtCfg1.Size = New System.Drawing.Size(298, 24)
        Me.txtCfg1.TabIndex = 3
        Me.txtCfg1.TabStop = False
        Me.txtCfg1.Text = "Name [Unit]"
        Me.txtCfg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHead2
        '
        Me.txtHead2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHead2.BackColor = System.Drawing.Color.DarkGray
        Me.txtHead2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHead2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtHead2.ForeColor = System.Drawing.Color.Blue
        Me.txtHead2.Name = "txtHead2"
        Me.txtHead2.ReadOnly = True
        Me.txtHead2.Size = New System.Drawing.Size(298, 24)
        Me.txtHead2.TabIndex = 4
        Me.txtHead2.TabStop = False
        Me.txtHead2.Text = "Ai XX"
        Me.txtHead2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVal2
        '
        Me.txtVal2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtVal2.BackColor = System.Drawing.Color.PeachPuff
        Me.txtVal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVal2.Name = "txtVal2"
        Me.txtVal2.ReadOnly = True
        Me.txtVal2.Size = New System.Drawing.Size(298, 44)
        Me.txtVal2.TabIndex = 5
        Me.txtVal2.TabStop = False
        Me.txtVal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCfg2
        '
        Me.txtCfg2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtCfg2.BackColor = System.Drawing.Color.Silver
        Me.txtCfg2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCfg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtCfg2.Name = "txtCfg2"
        Me.txtCfg2.ReadOnly = True
        Me.txtCfg2.Size = New System.Drawing.Size(298, 24)
        Me.txtCfg2.TabIndex = 6
        Me.txtCfg2.TabStop = False
        Me.txtCfg2.Text = "Name [Unit]"
        Me.txtCfg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHead3
        '
        Me.txtHead3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHead3.BackColor = System.Drawing.Color.DarkGray
        Me.txtHead3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHead3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtHead3.ForeColor = System.Drawing.Color.Blue
        Me.txtHead3.Name = "txtHead3"
        Me.txtHead3.ReadOnly = True
        Me.txtHead3.Size = New System.Drawing.Size(298, 24)
        Me.txtHead3.TabIndex = 7
        Me.txtHead3.TabStop = False
        Me.txtHead3.Text = "Ai XX"
        Me.txtHead3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVal3
        '
        Me.txtVal3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtVal3.BackColor = System.Drawing.Color.PeachPuff
        Me.txtVal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVal3.Name = "txtVal3"
        Me.txtVal3.ReadOnly = True
        Me.txtVal3.Size = New System.Drawing.Size(298, 44)
        Me.txtVal3.TabIndex = 8
        Me.txtVal3.TabStop = False
        Me.txtVal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCfg3
        '
        Me.txtCfg3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtCfg3.BackColor = System.Drawing.Color.Silver
        Me.txtCfg3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCfg3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtCfg3.Name = "txtCfg3"
        Me.txtCfg3.ReadOnly = True
        Me.txtCfg3.Size = New System.Drawing.Size(298, 24)
        Me.txtCfg3.TabIndex = 9
        Me.txtCfg3.TabStop = False
        Me.txtCfg3.Text = "Name [Unit]"
        Me.txtCfg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHead4
        '
        Me.txtHead4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHead4.BackColor = System.Drawing.Color.DarkGray
        Me.txtHead4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHead4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtHead4.ForeColor = System.Drawing.Color.Blue
        Me.txtHead4.Name = "txtHead4"
        Me.txtHead4.ReadOnly = True
        Me.txtHead4.Size = New System.Drawing.Size(298, 24)
        Me.txtHead4.TabIndex = 10
        Me.txtHead4.TabStop = False
        Me.txtHead4.Text = "Ai XX"
        Me.txtHead4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVal4
        '
        Me.txtVal4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtVal4.BackColor = System.Drawing.Color.PeachPuff
        Me.txtVal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVal4.Name = "txtVal4"
        Me.txtVal4.ReadOnly = True
        Me.txtVal4.Size = New System.Drawing.Size(298, 44)
        Me.txtVal4.TabIndex = 11
        Me.txtVal4.TabStop = False
        Me.txtVal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCfg4
        '
        Me.txtCfg4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtCfg4.BackColor = System.Drawing.Color.Silver
        Me.txtCfg4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCfg4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtCfg4.Name = "txtCfg4"
        Me.txtCfg4.ReadOnly = True
        Me.txtCfg4.Size = New System.Drawing.Size(298, 24)
        Me.txtCfg4.TabIndex = 12
        Me.txtCfg4.TabStop = False
        Me.txtCfg4.Text = "Name [Unit]"
        Me.txtCfg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmAiMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 202)
        Me.Controls.Add(Me.tlp1)
        Me.Name = "frmAiMonitor"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Analog Input"
        Me.tlp1.ResumeLayout(False)
        Me.tlp1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtHead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtVal1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCfg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHead2 As System.Windows.Forms.TextBox
    Friend WithEvents txtVal2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCfg2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHead3 As System.Windows.Forms.TextBox
    Friend WithEvents txtVal3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCfg3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtVal4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCfg4 As System.Windows.Forms.TextBox
End Class
