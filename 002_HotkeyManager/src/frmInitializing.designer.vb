<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInitializing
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
        Me.lblInitializing = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblInitializing
        '
        Me.lblInitializing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInitializing.Location = New System.Drawing.Point(0, 0)
        Me.lblInitializing.Name = "lblInitializing"
        Me.lblInitializing.Size = New System.Drawing.Size(240, 70)
        Me.lblInitializing.TabIndex = 0
        Me.lblInitializing.Text = "Initializing, please wait..."
        Me.lblInitializing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmInitializing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 70)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblInitializing)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmInitializing"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Initializing"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInitializing As System.Windows.Forms.Label
End Class
