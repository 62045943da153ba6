<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransfer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransfer))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pgbStatus = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Timers.Timer()
        Me.ptbDes = New System.Windows.Forms.PictureBox()
        Me.ptbArrow = New System.Windows.Forms.PictureBox()
        Me.ptbSource = New System.Windows.Forms.PictureBox()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ptbDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ptbArrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ptbSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(176, 117)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(53, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Abort"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pgbStatus
        '
        Me.pgbStatus.Location = New System.Drawing.Point(17, 85)
        Me.pgbStatus.Maximum = 8
        Me.pgbStatus.Name = "pgbStatus"
        Me.pgbStatus.Size = New System.Drawing.Size(371, 23)
        Me.pgbStatus.Step = 1
        Me.pgbStatus.TabIndex = 13
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        Me.Timer1.SynchronizingObject = Me
        '
        'ptbDes
        '
        Me.ptbDes.Image = CType(resources.GetObject("ptbDes.Image"), System.Drawing.Image)
        Me.ptbDes.Location = New System.Drawing.Point(324, 20)
        Me.ptbDes.Name = "ptbDes"
        Me.ptbDes.Size = New System.Drawing.Size(64, 48)
        Me.ptbDes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ptbDes.TabIndex = 16
        Me.ptbDes.TabStop = False
        '
        'ptbArrow
        '
        Me.ptbArrow.Image = CType(resources.GetObject("ptbArrow.Image"), System.Drawing.Image)
        Me.ptbArrow.Location = New System.Drawing.Point(73, 39)
        Me.ptbArrow.Name = "ptbArrow"
        Me.ptbArrow.Size = New System.Drawing.Size(60, 20)
        Me.ptbArrow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ptbArrow.TabIndex = 15
        Me.ptbArrow.TabStop = False
        '
        'ptbSource
        '
        Me.ptbSource.Image = CType(resources.GetObject("ptbSource.Image"), System.Drawing.Image)
        Me.ptbSource.Location = New System.Drawing.Point(22, 20)
        Me.ptbSource.Name = "ptbSource"
        Me.ptbSource.Size = New System.Drawing.Size(48, 48)
        Me.ptbSource.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ptbSource.TabIndex = 10
        Me.ptbSource.TabStop = False
        '
        'frmTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 161)
        Me.Controls.Add(Me.ptbSource)
        Me.Controls.Add(Me.ptbDes)
        Me.Controls.Add(Me.ptbArrow)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pgbStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmTransfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTransfer"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Transparent
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ptbDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ptbArrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ptbSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pgbStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents ptbSource As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents ptbDes As System.Windows.Forms.PictureBox
    Friend WithEvents ptbArrow As System.Windows.Forms.PictureBox
End Class
