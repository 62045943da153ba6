<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMonitor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMonitor))
        Me.msp1 = New System.Windows.Forms.MenuStrip
        Me.tsmiSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetAi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetDi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiIO = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDi = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiArg = New System.Windows.Forms.ToolStripMenuItem
        Me.VerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsp1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tspcmbAutoRd = New System.Windows.Forms.ToolStripComboBox
        Me.tslbl1 = New System.Windows.Forms.ToolStripLabel
        Me.tstxtRfhItv = New System.Windows.Forms.ToolStripTextBox
        Me.tslbl2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnRead = New System.Windows.Forms.ToolStripButton
        Me.tmrAutoRead = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspb1 = New System.Windows.Forms.ToolStripProgressBar
        Me.tmrClr = New System.Windows.Forms.Timer(Me.components)
        Me.msp1.SuspendLayout()
        Me.tsp1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'msp1
        '
        Me.msp1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSetup, Me.tsmiIO})
        Me.msp1.Location = New System.Drawing.Point(0, 0)
        Me.msp1.Name = "msp1"
        Me.msp1.Size = New System.Drawing.Size(642, 24)
        Me.msp1.TabIndex = 1
        Me.msp1.Text = "MenuStrip1"
        '
        'tsmiSetup
        '
        Me.tsmiSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSetAi, Me.tsmiSetDi})
        Me.tsmiSetup.Name = "tsmiSetup"
        Me.tsmiSetup.Size = New System.Drawing.Size(47, 20)
        Me.tsmiSetup.Text = "Setup"
        '
        'tsmiSetAi
        '
        Me.tsmiSetAi.Name = "tsmiSetAi"
        Me.tsmiSetAi.Size = New System.Drawing.Size(136, 22)
        Me.tsmiSetAi.Text = "Analog Input"
        '
        'tsmiSetDi
        '
        Me.tsmiSetDi.Name = "tsmiSetDi"
        Me.tsmiSetDi.Size = New System.Drawing.Size(136, 22)
        Me.tsmiSetDi.Text = "Digital Input"
        '
        'tsmiIO
        '
        Me.tsmiIO.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAi, Me.tsmiDi, Me.ToolStripSeparator2, Me.tsmiArg})
        Me.tsmiIO.Name = "tsmiIO"
        Me.tsmiIO.Size = New System.Drawing.Size(57, 20)
        Me.tsmiIO.Text = "Window"
        '
        'tsmiAi
        '
        Me.tsmiAi.CheckOnClick = True
        Me.tsmiAi.Name = "tsmiAi"
        Me.tsmiAi.Size = New System.Drawing.Size(136, 22)
        Me.tsmiAi.Text = "Analog Input"
        '
        'tsmiDi
        '
        Me.tsmiDi.CheckOnClick = True
        Me.tsmiDi.Name = "tsmiDi"
        Me.tsmiDi.Size = New System.Drawing.Size(136, 22)
        Me.tsmiDi.Text = "Digital Input"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(133, 6)
        '
        'tsmiArg
        '
        Me.tsmiArg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerticalToolStripMenuItem, Me.HorizontalToolStripMenuItem})
        Me.tsmiArg.Name = "tsmiArg"
        Me.tsmiArg.Size = New System.Drawing.Size(136, 22)
        Me.tsmiArg.Text = "Arrange"
        '
        'VerticalToolStripMenuItem
        '
        Me.VerticalToolStripMenuItem.Name = "VerticalToolStripMenuItem"
        Me.VerticalToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.VerticalToolStripMenuItem.Text = "Vertical"
        '
        'HorizontalToolStripMenuItem
        '
        Me.HorizontalToolStripMenuItem.Name = "HorizontalToolStripMenuItem"
        Me.HorizontalToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.HorizontalToolStripMenuItem.Text = "Horizontal"
        '
        'tsp1
        '
        Me.tsp1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.tspcmbAutoRd, Me.tslbl1, Me.tstxtRfhItv, Me.tslbl2, Me.ToolStripSeparator1, Me.tsbtnRead})
        Me.tsp1.Location = New System.Drawing.Point(0, 24)
        Me.tsp1.Name = "tsp1"
        Me.tsp1.Size = New System.Drawing.Size(642, 25)
        Me.tsp1.TabIndex = 2
        Me.tsp1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(68, 22)
        Me.ToolStripLabel1.Text = "Read Mode :"
        '
        'tspcmbAutoRd
        '
        Me.tspcmbAutoRd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tspcmbAutoRd.Items.AddRange(New Object() {"Auto Read", "Read Once"})
        Me.tspcmbAutoRd.Name = "tspcmbAutoRd"
        Me.tspcmbAutoRd.Size = New System.Drawing.Size(100, 25)
        '
        'tslbl1
        '
        Me.tslbl1.Name = "tslbl1"
        Me.tslbl1.Size = New System.Drawing.Size(93, 22)
        Me.tslbl1.Text = "Refresh Interval :"
        '
        'tstxtRfhItv
        '
        Me.tstxtRfhItv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tstxtRfhItv.Name = "tstxtRfhItv"
        Me.tstxtRfhItv.Size = New System.Drawing.Size(100, 25)
        '
        'tslbl2
        '
        Me.tslbl2.Name = "tslbl2"
        Me.tslbl2.Size = New System.Drawing.Size(27, 22)
        Me.tslbl2.Text = "sec."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnRead
        '
        Me.tsbtnRead.Image = My.Resources.Resources.pngPlay
        Me.tsbtnRead.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRead.Name = "tsbtnRead"
        Me.tsbtnRead.Size = New System.Drawing.Size(52, 22)
        Me.tsbtnRead.Text = "Read"
        '
        'tmrAutoRead
        '
        Me.tmrAutoRead.Interval = 1000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.tspb1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 449)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(642, 22)
        Me.StatusStrip1.TabIndex = 72
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(520, 17)
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tspb1
        '
        Me.tspb1.AutoSize = False
        Me.tspb1.Maximum = 20
        Me.tspb1.Name = "tspb1"
        Me.tspb1.Size = New System.Drawing.Size(100, 16)
        Me.tspb1.Visible = False
        '
        'tmrClr
        '
        Me.tmrClr.Interval = 2000
        '
        'frmMainMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 471)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tsp1)
        Me.Controls.Add(Me.msp1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.msp1
        Me.Name = "frmMainMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Monitor"
        Me.msp1.ResumeLayout(False)
        Me.msp1.PerformLayout()
        Me.tsp1.ResumeLayout(False)
        Me.tsp1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents msp1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmiIO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsp1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tslbl1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstxtRfhItv As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tslbl2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnRead As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiSetAi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrAutoRead As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tspb1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tmrClr As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiArg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetDi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tspcmbAutoRd As System.Windows.Forms.ToolStripComboBox
End Class
