<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDevices
    Inherits Form

#Region " Designer Code "

    'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.DeviceList = New System.Windows.Forms.ListView()
        Me.DeviceIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.DeviceToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'DeviceList
        '
        Me.DeviceList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeviceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DeviceList.LargeImageList = Me.DeviceIcons
        Me.DeviceList.Location = New System.Drawing.Point(0, 0)
        Me.DeviceList.Name = "livDevice"
        Me.DeviceList.ShowItemToolTips = True
        Me.DeviceList.Size = New System.Drawing.Size(646, 489)
        Me.DeviceList.TabIndex = 0
        Me.DeviceList.UseCompatibleStateImageBehavior = False
        '
        'DeviceIcons
        '
        Me.DeviceIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.DeviceIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.DeviceIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'DeviceToolTip
        '
        Me.DeviceToolTip.AutomaticDelay = 200
        Me.DeviceToolTip.AutoPopDelay = 30000
        Me.DeviceToolTip.InitialDelay = 200
        Me.DeviceToolTip.ReshowDelay = 40
        '
        'frmDevices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.DeviceList)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "frmDevices"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DeviceList As System.Windows.Forms.ListView
    Friend WithEvents DeviceIcons As System.Windows.Forms.ImageList
    Friend WithEvents DeviceToolTip As System.Windows.Forms.ToolTip

#End Region

End Class
