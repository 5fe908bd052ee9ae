<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompatibleManager
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblTotalTip = New System.Windows.Forms.Label()
        Me.pbHelp = New System.Windows.Forms.PictureBox()
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        Me.btnXDelete = New DevComponents.DotNetBar.ButtonX()
        Me.atCompatibilityManager = New DevComponents.AdvTree.AdvTree()
        Me.chEXEFile = New DevComponents.AdvTree.ColumnHeader()
        Me.chCompatibility = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.btnXAdd = New DevComponents.DotNetBar.ButtonX()
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.atCompatibilityManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblTotalTip
        '
        Me.lblTotalTip.AutoSize = True
        Me.lblTotalTip.Location = New System.Drawing.Point(54, 337)
        Me.lblTotalTip.Name = "lblTotalTip"
        Me.lblTotalTip.Size = New System.Drawing.Size(0, 15)
        Me.lblTotalTip.TabIndex = 1
        '
        'pbHelp
        '
        Me.pbHelp.Location = New System.Drawing.Point(10, 334)
        Me.pbHelp.Name = "pbHelp"
        Me.pbHelp.Size = New System.Drawing.Size(24, 24)
        Me.pbHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHelp.TabIndex = 63
        Me.pbHelp.TabStop = False
        '
        'btnXDelete
        '
        Me.btnXDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnXDelete.Enabled = False
        Me.btnXDelete.Location = New System.Drawing.Point(462, 331)
        Me.btnXDelete.Name = "btnXDelete"
        Me.btnXDelete.Size = New System.Drawing.Size(86, 30)
        Me.btnXDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXDelete.TabIndex = 3
        Me.btnXDelete.Text = "删除"
        '
        'atCompatibilityManager
        '
        Me.atCompatibilityManager.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.atCompatibilityManager.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.atCompatibilityManager.BackgroundStyle.Class = "TreeBorderKey"
        Me.atCompatibilityManager.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.atCompatibilityManager.Columns.Add(Me.chEXEFile)
        Me.atCompatibilityManager.Columns.Add(Me.chCompatibility)
        Me.atCompatibilityManager.Dock = System.Windows.Forms.DockStyle.Top
        Me.atCompatibilityManager.DoubleClickTogglesNode = False
        Me.atCompatibilityManager.DragDropEnabled = False
        Me.atCompatibilityManager.DragDropNodeCopyEnabled = False
        Me.atCompatibilityManager.ExpandWidth = 0
        Me.atCompatibilityManager.ForeColor = System.Drawing.SystemColors.ControlText
        Me.atCompatibilityManager.GridColumnLines = False
        Me.atCompatibilityManager.LicenseKey = "00000000-0000-0000-0000-000000000000"
        Me.atCompatibilityManager.Location = New System.Drawing.Point(0, 0)
        Me.atCompatibilityManager.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.atCompatibilityManager.Name = "atCompatibilityManager"
        Me.atCompatibilityManager.NodesConnector = Me.NodeConnector1
        Me.atCompatibilityManager.NodeStyle = Me.ElementStyle1
        Me.atCompatibilityManager.PathSeparator = ";"
        Me.atCompatibilityManager.Size = New System.Drawing.Size(557, 325)
        Me.atCompatibilityManager.Styles.Add(Me.ElementStyle1)
        Me.atCompatibilityManager.Styles.Add(Me.ElementStyle2)
        Me.atCompatibilityManager.TabIndex = 224
        '
        'chEXEFile
        '
        Me.chEXEFile.Name = "chEXEFile"
        Me.chEXEFile.Text = "程序路径"
        Me.chEXEFile.Width.Absolute = 350
        '
        'chCompatibility
        '
        Me.chCompatibility.Name = "chCompatibility"
        Me.chCompatibility.Text = "键值"
        Me.chCompatibility.Width.Absolute = 150
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle2
        '
        Me.ElementStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle2.BackColorGradientAngle = 90
        Me.ElementStyle2.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderBottomWidth = 1
        Me.ElementStyle2.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle2.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderLeftWidth = 1
        Me.ElementStyle2.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderRightWidth = 1
        Me.ElementStyle2.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderTopWidth = 1
        Me.ElementStyle2.CornerDiameter = 4
        Me.ElementStyle2.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle2.Description = "Selected"
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.PaddingBottom = 1
        Me.ElementStyle2.PaddingLeft = 1
        Me.ElementStyle2.PaddingRight = 1
        Me.ElementStyle2.PaddingTop = 1
        Me.ElementStyle2.TextColor = System.Drawing.Color.Black
        '
        'btnXAdd
        '
        Me.btnXAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnXAdd.Location = New System.Drawing.Point(369, 331)
        Me.btnXAdd.Name = "btnXAdd"
        Me.btnXAdd.Size = New System.Drawing.Size(86, 30)
        Me.btnXAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXAdd.TabIndex = 225
        Me.btnXAdd.Text = "添加"
        '
        'frmCompatibleManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(557, 367)
        Me.Controls.Add(Me.btnXAdd)
        Me.Controls.Add(Me.atCompatibilityManager)
        Me.Controls.Add(Me.btnXDelete)
        Me.Controls.Add(Me.pbHelp)
        Me.Controls.Add(Me.lblTotalTip)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompatibleManager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "兼容性管理器"
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.atCompatibilityManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents lblTotalTip As Label
    Friend WithEvents pbHelp As PictureBox
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents btnXDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents atCompatibilityManager As DevComponents.AdvTree.AdvTree
    Friend WithEvents chEXEFile As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents chCompatibility As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents btnXAdd As DevComponents.DotNetBar.ButtonX
End Class
