' Stand-in for the DevComponents DotNetBar suite (a commercial control library that no registry
' here serves): the styles, buttons and items that the project's forms use.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A named look for tree rows and borders; the tree draws with its colours.</summary>
    Public Class ElementStyle
        Inherits Component
        Public Property Name As String = ""
        Public Property [Class] As String = ""
        Public Property Description As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property TextColor As Color = Color.Empty
    End Class

    ''' <summary>A push button; it stays a Button so that AcceptButton and CancelButton take it.</summary>
    Public Class ButtonX
        Inherits Button
        Private textColorValue As Color = Color.Empty
        Private textAlignmentValue As eButtonTextAlignment
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        ''' <summary>A glyph of an icon font that is not here: nothing is drawn for it.</summary>
        Public Property Symbol As String = ""
        Public Property SymbolSet As eSymbolSet
        Public Property TextAlignment As eButtonTextAlignment
            Get
                Return textAlignmentValue
            End Get
            Set(value As eButtonTextAlignment)
                textAlignmentValue = value
                Select Case value
                    Case eButtonTextAlignment.Left : TextAlign = ContentAlignment.MiddleLeft
                    Case eButtonTextAlignment.Right : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleCenter
                End Select
            End Set
        End Property
        Public Property TextColor As Color
            Get
                Return textColorValue
            End Get
            Set(value As Color)
                textColorValue = value
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property
    End Class

    Public Class BaseItem
        Inherits Component
        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property SubItems As New SubItemsCollection
    End Class

    Public Class SubItemsCollection
        Inherits List(Of BaseItem)
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Property AutoExpandOnClick As Boolean
        Public Property BeginGroup As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property Cursor As Cursor
        Public Property ForeColor As Color = Color.Empty
        Public Property HotFontUnderline As Boolean
        Public Property HotForeColor As Color = Color.Empty
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property Image As Image
    End Class

    ''' <summary>An on/off switch hosted in a tree cell: the tree draws it and a click on it toggles Value.</summary>
    Public Class SwitchButtonItem
        Inherits BaseItem
        Private valueField As Boolean
        Public Property OnText As String = "ON"
        Public Property OffText As String = "OFF"
        Public Property ButtonHeight As Integer = 20
        Public Property ItemAlignment As eItemAlignment
        ''' <summary>True when on (OnText shows).</summary>
        Public Property Value As Boolean
            Get
                Return valueField
            End Get
            Set(value As Boolean)
                valueField = value
                If Host IsNot Nothing Then Host.Invalidate()
            End Set
        End Property

        ''' <summary>The control that draws this item.</summary>
        Friend Property Host As Control

        ''' <summary>The switch's place in a cell: ButtonHeight high, wide enough for the longer text and the knob.</summary>
        Friend Function GetBounds(cell As Rectangle, font As Font) As Rectangle
            Dim h As Integer = Math.Max(4, Math.Min(ButtonHeight, cell.Height - 2))
            Dim textWidth As Integer = Math.Max(TextRenderer.MeasureText(OnText, font).Width, TextRenderer.MeasureText(OffText, font).Width)
            Dim w As Integer = Math.Max(h, Math.Min(cell.Width - 4, textWidth + h + 6))
            Dim x As Integer = cell.X + 2
            If ItemAlignment = eItemAlignment.Center Then x = cell.X + (cell.Width - w) \ 2
            If ItemAlignment = eItemAlignment.Far Then x = cell.Right - w - 2
            Return New Rectangle(x, cell.Y + (cell.Height - h) \ 2, w, h)
        End Function

        ''' <summary>A coloured track showing OnText or OffText, with the knob at the right when on and at the left when off.</summary>
        Friend Sub Draw(g As Graphics, cell As Rectangle, font As Font)
            Dim r As Rectangle = GetBounds(cell, font)
            Dim knobWidth As Integer = r.Height
            Using back As New SolidBrush(If(Value, Color.FromArgb(76, 160, 76), Color.FromArgb(150, 150, 150)))
                g.FillRectangle(back, r)
            End Using
            Dim knob As New Rectangle(If(Value, r.Right - knobWidth, r.X), r.Y, knobWidth, r.Height)
            Dim textArea As New Rectangle(If(Value, r.X, r.X + knobWidth), r.Y, r.Width - knobWidth, r.Height)
            ControlPaint.DrawButton(g, knob, ButtonState.Normal)
            TextRenderer.DrawText(g, If(Value, OnText, OffText), font, textArea, Color.White,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            g.DrawRectangle(SystemPens.ControlDarkDark, r.X, r.Y, r.Width - 1, r.Height - 1)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class ComboBoxEx
        Inherits ComboBox
    End Class

End Namespace
