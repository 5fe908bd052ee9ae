' Stand-in for the DevComponents DotNetBar suite (a commercial control library that no registry
' here serves): the panel under a title bar that expands and collapses.
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    ''' <summary>A colour given directly (Color) or as a part of the colour scheme (ColorSchemePart).</summary>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart

        ''' <summary>Color when set, else the system colour standing for the scheme part, else fallback.</summary>
        Friend Function Resolve(fallback As Color) As Color
            If Not Color.IsEmpty Then Return Color
            Select Case ColorSchemePart
                Case eColorSchemePart.PanelBackground : Return SystemColors.ControlLight
                Case eColorSchemePart.PanelBackground2 : Return SystemColors.Control
                Case eColorSchemePart.PanelBorder, eColorSchemePart.BarDockedBorder : Return SystemColors.ControlDark
                Case eColorSchemePart.ItemText : Return SystemColors.ControlText
            End Select
            Return fallback
        End Function
    End Class

    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
        Public Property Font As Font

        ''' <summary>Fills r with the BackColor1 to BackColor2 gradient and draws the border.</summary>
        Friend Sub PaintBack(g As Graphics, r As Rectangle, fallback As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim color1 As Color = BackColor1.Resolve(fallback)
            Using brush As New LinearGradientBrush(r, color1, BackColor2.Resolve(color1), GradientAngle)
                g.FillRectangle(brush, r)
            End Using
            If Border <> eBorderType.None Then
                Using pen As New Pen(BorderColor.Resolve(SystemColors.ControlDark))
                    g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A panel under a title bar (TitleHeight high, showing TitleText). Clicking the title when
    ''' ExpandOnTitleClick is set toggles Expanded: collapsed, only the title shows; expanded, the
    ''' panel takes the height of ExpandedBounds again.
    ''' </summary>
    Public Class ExpandablePanel
        Inherits Panel
        Private expandedValue As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CanvasColor As Color
        Public Property CollapseDirection As eCollapseDirection
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property ExpandOnTitleClick As Boolean
        ''' <summary>The bounds the panel had when last expanded.</summary>
        Public Property ExpandedBounds As Rectangle
        Public Property TitleHeight As Integer = 26
        Public Property TitleText As String = ""
        Public ReadOnly Property Style As New ItemStyle
        Public ReadOnly Property TitleStyle As New ItemStyle

        Public Property Expanded As Boolean
            Get
                Return expandedValue
            End Get
            Set(value As Boolean)
                If value = expandedValue Then Return
                expandedValue = value
                If value Then
                    If ExpandedBounds.Height > TitleHeight Then Height = ExpandedBounds.Height
                    ' It opens over the controls beside it.
                    BringToFront()
                Else
                    ExpandedBounds = Bounds
                    Height = TitleHeight
                End If
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property TitleBounds As Rectangle
            Get
                Return New Rectangle(0, 0, ClientSize.Width, TitleHeight)
            End Get
        End Property

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Cursor = If(ExpandOnTitleClick AndAlso TitleBounds.Contains(e.Location), Cursors.Hand, Cursors.Default)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If ExpandOnTitleClick AndAlso TitleBounds.Contains(e.Location) Then Expanded = Not Expanded
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Style.PaintBack(g, ClientRectangle, BackColor)
            Dim title As Rectangle = TitleBounds
            TitleStyle.PaintBack(g, title, SystemColors.Control)
            ' The arrow points the way the panel will move: towards the title's side when it collapses.
            Dim pointsUp As Boolean = (CollapseDirection = eCollapseDirection.TopToBottom) Xor expandedValue
            Dim cx As Integer = title.Right - 16, cy As Integer = title.Height \ 2
            Dim arrow As Point() = If(pointsUp,
                {New Point(cx - 5, cy + 3), New Point(cx + 5, cy + 3), New Point(cx, cy - 3)},
                {New Point(cx - 5, cy - 3), New Point(cx + 5, cy - 3), New Point(cx, cy + 3)})
            Dim textColor As Color = TitleStyle.ForeColor.Resolve(ForeColor)
            Using brush As New SolidBrush(textColor)
                g.FillPolygon(brush, arrow)
            End Using
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
            If TitleStyle.Alignment = StringAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            If TitleStyle.Alignment = StringAlignment.Far Then flags = flags Or TextFormatFlags.Right
            TextRenderer.DrawText(g, TitleText, If(TitleStyle.Font, Font), New Rectangle(6, 0, title.Width - 32, title.Height), textColor, flags)
        End Sub
    End Class

End Namespace
