' Stand-in for the DevComponents DotNetBar suite (a commercial control library that no registry
' here serves): the balloon help tips and the toast messages.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Hovering a control shows its caption and text in a Balloon; leaving it hides the balloon.</summary>
    Public Class BalloonTip
        Inherits Component
        Private ReadOnly captions As New Dictionary(Of Control, String)
        Private ReadOnly texts As New Dictionary(Of Control, String)
        Private current As Balloon

        ''' <summary>Raised with the balloon as sender just before it shows, so a handler can style it.</summary>
        Public Event BalloonDisplaying(sender As Object, e As EventArgs)

        Public Sub SetBalloonCaption(control As Control, caption As String)
            Watch(control)
            captions(control) = caption
        End Sub
        Public Sub SetBalloonText(control As Control, text As String)
            Watch(control)
            texts(control) = text
        End Sub
        Public Function GetBalloonCaption(control As Control) As String
            Return If(captions.ContainsKey(control), captions(control), Nothing)
        End Function
        Public Function GetBalloonText(control As Control) As String
            Return If(texts.ContainsKey(control), texts(control), Nothing)
        End Function

        Private Sub Watch(control As Control)
            If captions.ContainsKey(control) OrElse texts.ContainsKey(control) Then Return
            AddHandler control.MouseHover, AddressOf ShowBalloon
            AddHandler control.MouseLeave, AddressOf HideBalloon
        End Sub

        Private Sub ShowBalloon(sender As Object, e As EventArgs)
            Dim control As Control = DirectCast(sender, Control)
            Dim caption As String = GetBalloonCaption(control)
            Dim text As String = GetBalloonText(control)
            If String.IsNullOrEmpty(caption) AndAlso String.IsNullOrEmpty(text) Then Return
            HideBalloon(Nothing, Nothing)
            current = New Balloon(caption, text)
            RaiseEvent BalloonDisplaying(current, EventArgs.Empty)
            current.ShowUnder(control)
        End Sub

        Private Sub HideBalloon(sender As Object, e As EventArgs)
            If current Is Nothing Then Return
            current.Close()
            current = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then HideBalloon(Nothing, Nothing)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The balloon window: a borderless box with the caption in bold over the text.</summary>
    Public Class Balloon
        Inherits Form
        Private Const MaxTextWidth As Integer = 320
        Private Const Edge As Integer = 8
        Private ReadOnly caption As String

        Friend Sub New(caption As String, text As String)
            Me.caption = If(caption, "")
            Me.Text = If(text, "")
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            TopMost = True
            BackColor = SystemColors.Info
            ForeColor = SystemColors.InfoText
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Private Function CaptionSize(bold As Font) As Size
            If caption = "" Then Return Size.Empty
            Return TextRenderer.MeasureText(caption, bold, New Size(MaxTextWidth, 0), TextFormatFlags.WordBreak)
        End Function

        Private Function BodySize() As Size
            If Text = "" Then Return Size.Empty
            Return TextRenderer.MeasureText(Text, Font, New Size(MaxTextWidth, 0), TextFormatFlags.WordBreak)
        End Function

        ''' <summary>Sizes the balloon to its texts (in the fonts a handler may have set) and shows it below the control.</summary>
        Friend Sub ShowUnder(control As Control)
            Dim captionArea, body As Size
            Using bold As New Font(Font, FontStyle.Bold)
                captionArea = CaptionSize(bold)
            End Using
            body = BodySize()
            Dim gap As Integer = If(captionArea.IsEmpty OrElse body.IsEmpty, 0, 4)
            Dim boxSize As New Size(Math.Max(captionArea.Width, body.Width) + 2 * Edge, captionArea.Height + gap + body.Height + 2 * Edge)
            Dim place As Point = control.PointToScreen(New Point(0, control.Height + 2))
            Dim area As Rectangle = Screen.FromControl(control).WorkingArea
            place.X = Math.Max(area.Left, Math.Min(place.X, area.Right - boxSize.Width))
            If place.Y + boxSize.Height > area.Bottom Then place.Y = control.PointToScreen(Point.Empty).Y - boxSize.Height - 2
            Bounds = New Rectangle(place, boxSize)
            Show(control.FindForm())
        End Sub

        ''' <summary>
        ''' Paints a plain rectangle with a one-pixel border, while DotNetBar's Balloon draws a
        ''' rounded shape with a tip pointing at the control.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y As Integer = Edge
            Using bold As New Font(Font, FontStyle.Bold)
                Dim captionArea As Size = CaptionSize(bold)
                If Not captionArea.IsEmpty Then
                    TextRenderer.DrawText(e.Graphics, caption, bold, New Rectangle(Edge, y, captionArea.Width, captionArea.Height), ForeColor, TextFormatFlags.WordBreak)
                    y += captionArea.Height + 4
                End If
            End Using
            Dim body As Size = BodySize()
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(Edge, y, body.Width, body.Height), ForeColor, TextFormatFlags.WordBreak)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDarkDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A short message laid over a window for some time.</summary>
    Public Class ToastNotification
        ''' <summary>Shows the message (and image) over parent at the position for timeoutMilliseconds; a click closes it sooner.</summary>
        Public Shared Sub Show(parent As Control, message As String, image As Image, timeoutMilliseconds As Integer, position As eToastPosition)
            If parent Is Nothing Then Return
            Dim toast As New Label With {
                .AutoSize = False,
                .Text = message,
                .Image = image,
                .ImageAlign = ContentAlignment.MiddleLeft,
                .TextAlign = ContentAlignment.MiddleCenter,
                .BackColor = Color.FromArgb(64, 64, 64),
                .ForeColor = Color.White,
                .Font = parent.Font
            }
            Dim textSize As Size = TextRenderer.MeasureText(message, toast.Font, New Size(Math.Max(100, parent.ClientSize.Width - 80), 0), TextFormatFlags.WordBreak)
            Dim imageWidth As Integer = If(image Is Nothing, 0, image.Width + 8)
            toast.Size = New Size(textSize.Width + imageWidth + 40, Math.Max(textSize.Height, If(image Is Nothing, 0, image.Height)) + 24)
            Dim x As Integer = (parent.ClientSize.Width - toast.Width) \ 2
            Dim y As Integer = (parent.ClientSize.Height - toast.Height) \ 2
            If position = eToastPosition.TopCenter Then y = 20
            If position = eToastPosition.BottomCenter Then y = parent.ClientSize.Height - toast.Height - 20
            toast.Location = New Point(x, y)
            parent.Controls.Add(toast)
            toast.BringToFront()
            Dim timer As New System.Windows.Forms.Timer With {.Interval = Math.Max(1, timeoutMilliseconds)}
            Dim close As EventHandler = Sub(sender, e)
                                            timer.Dispose()
                                            toast.Dispose()
                                        End Sub
            AddHandler timer.Tick, close
            AddHandler toast.Click, close
            timer.Start()
        End Sub
    End Class

End Namespace
