<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModernSettings
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.AppList = New System.Windows.Forms.ListView()
        Me.IconImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'AppList
        '
        Me.AppList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AppList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AppList.LargeImageList = Me.IconImageList
        Me.AppList.Location = New System.Drawing.Point(0, 0)
        Me.AppList.Name = "livModernSettings"
        Me.AppList.ShowItemToolTips = True
        Me.AppList.Size = New System.Drawing.Size(646, 489)
        Me.AppList.TabIndex = 1
        Me.AppList.UseCompatibleStateImageBehavior = False
        '
        'IconImageList
        '
        Me.IconImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.IconImageList.ImageSize = New System.Drawing.Size(32, 32)
        Me.IconImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmModernSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.AppList)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmModernSettings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AppList As ListView
    Friend WithEvents IconImageList As ImageList
End Class
