<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModernApps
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
    Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
    Me.Images = New System.Windows.Forms.ImageList(Me.components)
    Me.AppsList = New System.Windows.Forms.ListView()
    Me.SuspendLayout()
    '
    'Tips
    '
    Me.Tips.AutomaticDelay = 200
    Me.Tips.AutoPopDelay = 30000
    Me.Tips.InitialDelay = 200
    Me.Tips.ReshowDelay = 40
    '
    'Images
    '
    Me.Images.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
    Me.Images.ImageSize = New System.Drawing.Size(32, 32)
    Me.Images.TransparentColor = System.Drawing.Color.Transparent
    '
    'AppsList
    '
    Me.AppsList.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.AppsList.Dock = System.Windows.Forms.DockStyle.Fill
    Me.AppsList.LargeImageList = Me.Images
    Me.AppsList.Location = New System.Drawing.Point(0, 0)
    Me.AppsList.Name = "livModernApps"
    Me.AppsList.ShowItemToolTips = True
    Me.AppsList.Size = New System.Drawing.Size(646, 489)
    Me.AppsList.TabIndex = 1
    Me.AppsList.UseCompatibleStateImageBehavior = False
    '
    'frmModernApps
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.ClientSize = New System.Drawing.Size(646, 489)
    Me.Controls.Add(Me.AppsList)
    Me.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
    Me.Name = "frmModernApps"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Tips As System.Windows.Forms.ToolTip
  Friend WithEvents Images As System.Windows.Forms.ImageList
  Friend WithEvents AppsList As System.Windows.Forms.ListView
End Class
