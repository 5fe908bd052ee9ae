<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddedStartMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.livAddedStartMenu = New System.Windows.Forms.ListView()
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLnkPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTruePath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chUser = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chArg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chIconPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chIconIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panFind = New System.Windows.Forms.Panel()
        Me.cbCheckSearched = New System.Windows.Forms.CheckBox()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.pbFind = New System.Windows.Forms.PictureBox()
        Me.lblFound = New System.Windows.Forms.Label()
        Me.btnXOK = New DevComponents.DotNetBar.ButtonX()
        Me.btnXCancel = New DevComponents.DotNetBar.ButtonX()
        Me.TimerFindText = New System.Windows.Forms.Timer(Me.components)
        Me.panFind.SuspendLayout()
        CType(Me.pbFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'livAddedStartMenu
        '
        Me.livAddedStartMenu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chLnkPath, Me.chTruePath, Me.chUser, Me.chArg, Me.chIconPath, Me.chIconIndex})
        Me.livAddedStartMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.livAddedStartMenu.FullRowSelect = True
        Me.livAddedStartMenu.Location = New System.Drawing.Point(0, 0)
        Me.livAddedStartMenu.MultiSelect = False
        Me.livAddedStartMenu.Name = "livAddedStartMenu"
        Me.livAddedStartMenu.Size = New System.Drawing.Size(591, 397)
        Me.livAddedStartMenu.SmallImageList = Me.ImageList1
        Me.livAddedStartMenu.TabIndex = 0
        Me.livAddedStartMenu.UseCompatibleStateImageBehavior = False
        Me.livAddedStartMenu.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "Name"
        Me.chName.Width = 400
        '
        'chLnkPath
        '
        Me.chLnkPath.Text = "Lnk Path"
        Me.chLnkPath.Width = 0
        '
        'chTruePath
        '
        Me.chTruePath.DisplayIndex = 3
        Me.chTruePath.Text = "Program Path"
        Me.chTruePath.Width = 0
        '
        'chUser
        '
        Me.chUser.DisplayIndex = 2
        Me.chUser.Text = "User"
        Me.chUser.Width = 150
        '
        'chArg
        '
        Me.chArg.Text = "Arguments"
        Me.chArg.Width = 0
        '
        'chIconPath
        '
        Me.chIconPath.Text = "Icon Path"
        Me.chIconPath.Width = 0
        '
        'chIconIndex
        '
        Me.chIconIndex.Text = "Icon Index"
        Me.chIconIndex.Width = 0
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'panFind
        '
        Me.panFind.BackColor = System.Drawing.Color.Transparent
        Me.panFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panFind.Controls.Add(Me.cbCheckSearched)
        Me.panFind.Controls.Add(Me.txtFind)
        Me.panFind.Controls.Add(Me.pbFind)
        Me.panFind.Controls.Add(Me.lblFound)
        Me.panFind.Location = New System.Drawing.Point(7, 406)
        Me.panFind.Name = "panFind"
        Me.panFind.Size = New System.Drawing.Size(169, 24)
        Me.panFind.TabIndex = 2
        '
        'cbCheckSearched
        '
        Me.cbCheckSearched.AutoEllipsis = True
        Me.cbCheckSearched.Location = New System.Drawing.Point(148, 5)
        Me.cbCheckSearched.Name = "cbCheckSearched"
        Me.cbCheckSearched.Size = New System.Drawing.Size(15, 14)
        Me.cbCheckSearched.TabIndex = 2
        Me.cbCheckSearched.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(21, -1)
        Me.txtFind.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(86, 23)
        Me.txtFind.TabIndex = 0
        '
        'pbFind
        '
        Me.pbFind.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbFind.Enabled = False
        Me.pbFind.Location = New System.Drawing.Point(1, 1)
        Me.pbFind.Name = "pbFind"
        Me.pbFind.Size = New System.Drawing.Size(19, 19)
        Me.pbFind.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbFind.TabIndex = 43
        Me.pbFind.TabStop = False
        '
        'lblFound
        '
        Me.lblFound.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFound.ForeColor = System.Drawing.Color.DarkRed
        Me.lblFound.Location = New System.Drawing.Point(110, 0)
        Me.lblFound.Name = "lblFound"
        Me.lblFound.Size = New System.Drawing.Size(32, 20)
        Me.lblFound.TabIndex = 1
        Me.lblFound.Text = "..."
        Me.lblFound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnXOK
        '
        Me.btnXOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXOK.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnXOK.Location = New System.Drawing.Point(405, 403)
        Me.btnXOK.Name = "btnXOK"
        Me.btnXOK.Size = New System.Drawing.Size(87, 30)
        Me.btnXOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXOK.TabIndex = 3
        Me.btnXOK.Text = "OK"
        '
        'btnXCancel
        '
        Me.btnXCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnXCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnXCancel.Location = New System.Drawing.Point(498, 403)
        Me.btnXCancel.Name = "btnXCancel"
        Me.btnXCancel.Size = New System.Drawing.Size(87, 30)
        Me.btnXCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXCancel.TabIndex = 4
        Me.btnXCancel.Text = "Cancel"
        '
        'frmAddedStartMenu
        '
        Me.AcceptButton = Me.btnXOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.btnXCancel
        Me.ClientSize = New System.Drawing.Size(591, 438)
        Me.Controls.Add(Me.btnXCancel)
        Me.Controls.Add(Me.btnXOK)
        Me.Controls.Add(Me.panFind)
        Me.Controls.Add(Me.livAddedStartMenu)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddedStartMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StartMenu Manager "
        Me.panFind.ResumeLayout(False)
        Me.panFind.PerformLayout()
        CType(Me.pbFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents livAddedStartMenu As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLnkPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents chUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents chTruePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents panFind As System.Windows.Forms.Panel
    Friend WithEvents cbCheckSearched As System.Windows.Forms.CheckBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents pbFind As System.Windows.Forms.PictureBox
    Friend WithEvents lblFound As System.Windows.Forms.Label
    Friend WithEvents btnXOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TimerFindText As System.Windows.Forms.Timer
    Friend WithEvents chArg As System.Windows.Forms.ColumnHeader
    Friend WithEvents chIconPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents chIconIndex As System.Windows.Forms.ColumnHeader
End Class
