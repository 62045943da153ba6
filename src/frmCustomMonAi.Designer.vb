<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomMonAi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomMonAi))
        Me.lsvAva = New System.Windows.Forms.ListView
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.lsvCur = New System.Windows.Forms.ListView
        Me.imlICO = New System.Windows.Forms.ImageList(Me.components)
        Me.nudColumn = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnMoveDown = New System.Windows.Forms.Button
        Me.btnMoveUp = New System.Windows.Forms.Button
        CType(Me.nudColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lsvAva
        '
        Me.lsvAva.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsvAva.GridLines = True
        Me.lsvAva.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvAva.HideSelection = False
        Me.lsvAva.Location = New System.Drawing.Point(11, 34)
        Me.lsvAva.MultiSelect = False
        Me.lsvAva.Name = "lsvAva"
        Me.lsvAva.Scrollable = False
        Me.lsvAva.Size = New System.Drawing.Size(77, 153)
        Me.lsvAva.TabIndex = 0
        Me.lsvAva.UseCompatibleStateImageBehavior = False
        Me.lsvAva.View = System.Windows.Forms.View.Details
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(99, 135)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add ->"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(99, 164)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "<- Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 26)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Avaliable " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Analog Inputs:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(186, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 26)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Current " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Analog Inputs:"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(279, 164)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(279, 135)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 7
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'lsvCur
        '
        Me.lsvCur.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsvCur.GridLines = True
        Me.lsvCur.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvCur.HideSelection = False
        Me.lsvCur.Location = New System.Drawing.Point(185, 34)
        Me.lsvCur.MultiSelect = False
        Me.lsvCur.Name = "lsvCur"
        Me.lsvCur.Scrollable = False
        Me.lsvCur.Size = New System.Drawing.Size(77, 153)
        Me.lsvCur.TabIndex = 10
        Me.lsvCur.UseCompatibleStateImageBehavior = False
        Me.lsvCur.View = System.Windows.Forms.View.Details
        '
        'imlICO
        '
        Me.imlICO.ImageStream = CType(resources.GetObject("imlICO.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlICO.TransparentColor = System.Drawing.Color.Transparent
        Me.imlICO.Images.SetKeyName(0, "AioEna.png")
        '
        'nudColumn
        '
        Me.nudColumn.Location = New System.Drawing.Point(142, 32)
        Me.nudColumn.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nudColumn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudColumn.Name = "nudColumn"
        Me.nudColumn.Size = New System.Drawing.Size(37, 20)
        Me.nudColumn.TabIndex = 11
        Me.nudColumn.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudColumn.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(94, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Column"
        Me.Label3.Visible = False
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Image = My.Resources.Resources.DownArrow
        Me.btnMoveDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDown.Location = New System.Drawing.Point(279, 83)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(59, 43)
        Me.btnMoveDown.TabIndex = 9
        Me.btnMoveDown.Text = "Move Down"
        Me.btnMoveDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMoveDown.UseVisualStyleBackColor = True
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Image = CType(resources.GetObject("btnMoveUp.Image"), System.Drawing.Image)
        Me.btnMoveUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUp.Location = New System.Drawing.Point(279, 34)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(59, 43)
        Me.btnMoveUp.TabIndex = 8
        Me.btnMoveUp.Text = "Move Up"
        Me.btnMoveUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMoveUp.UseVisualStyleBackColor = True
        '
        'frmCustomMonAi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 195)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nudColumn)
        Me.Controls.Add(Me.lsvCur)
        Me.Controls.Add(Me.btnMoveDown)
        Me.Controls.Add(Me.btnMoveUp)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lsvAva)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomMonAi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize Monitor Ai"
        CType(Me.nudColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lsvAva As System.Windows.Forms.ListView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents lsvCur As System.Windows.Forms.ListView
    Friend WithEvents imlICO As System.Windows.Forms.ImageList
    Friend WithEvents nudColumn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
