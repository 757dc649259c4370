''' <summary>
''' Reminder popup: a borderless, always-on-top window the size of its background bitmap that
''' slides up at the bottom right of the screen, stays, and slides down again. The title, the text
''' and the close picture are drawn on the background; clicking the title or the text raises
''' TitleClick or TextClick with the notifier as sender.
''' </summary>
Public Class TaskBarNotifier
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both events are raised from OnMouseUp, with the notifier as sender and EventArgs.Empty.
    ''' </summary>
    Public Event TitleClick As EventHandler
    Public Event TextClick As EventHandler

    ''' <summary>
    ''' These rectangles are in client coordinates and serve both for drawing and for hit-testing,
    ''' so the hover and click areas match the drawn text.
    ''' </summary>
    Public TitleRectangle As Rectangle
    Public TextRectangle As Rectangle
    Public NormalTitleColor As Color = Color.Black
    Public HoverTitleColor As Color = Color.Red
    Public NormalContentColor As Color = Color.Black
    Public HoverContentColor As Color = Color.Blue
    ''' <summary>
    ''' When set, the close picture is hit-tested on hover and click, and clicking it hides the
    ''' popup at once.
    ''' </summary>
    Public CloseButtonClickEnabled As Boolean = True
    Public DrawTextFocusRect As Boolean = True
    ''' <summary>
    ''' Off by default: the title then never takes the hover colour and never raises TitleClick.
    ''' </summary>
    Public TitleClickEnabled As Boolean = False
    ''' <summary>
    ''' While the pointer is over the popup, the stay phase does not end; it restarts after the
    ''' pointer leaves.
    ''' </summary>
    Public KeepVisibleOnMouseOver As Boolean = True
    ''' <summary>
    ''' When set, entering the popup while it slides down turns it back to sliding up.
    ''' </summary>
    Public ReShowOnMouseOver As Boolean = False

    Private BackgroundBitmap As Bitmap
    Private CloseBitmap As Bitmap
    Private CloseRectangle As Rectangle
    Private titleText As String = ""
    Private contentText As String = ""
    Private WithEvents timer1 As New System.Windows.Forms.Timer()
    ' 0 hidden, 1 sliding up, 2 staying, 3 sliding down
    Private state As Integer = 0
    ''' <summary>
    ''' The number of pixels moved per 10 ms tick; Show computes these from the window height and
    ''' the requested durations.
    ''' </summary>
    Private showStep As Integer = 1
    Private hideStep As Integer = 1
    ''' <summary>
    ''' The stay duration in ms, which also serves as the timer interval while the state is 2.
    ''' </summary>
    Private stayTime As Integer = 1000
    Private overTitle As Boolean = False
    Private overText As Boolean = False
    Private overClose As Boolean = False
    Private overPopup As Boolean = False

    Public Sub New()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.StartPosition = FormStartPosition.Manual
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' Double buffering keeps the Invalidate on every mouse move from flickering.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        timer1.Interval = 10
    End Sub

    ''' <summary>
    ''' The window takes the bitmap's size; pixels of transparencyColor are left see-through.
    ''' </summary>
    Public Sub SetBackgroundBitmap(ByVal file As String, ByVal transparencyColor As Color)
        ' The window size comes from the bitmap, so call this before Show, whose step sizes depend
        ' on Me.Height.
        BackgroundBitmap = New Bitmap(file)
        Me.Size = BackgroundBitmap.Size
        ' BackColor equals the key, so any area the bitmap leaves unpainted also becomes
        ' see-through.
        Me.BackColor = transparencyColor
        Me.TransparencyKey = transparencyColor
    End Sub

    Public Sub SetCloseBitmap(ByVal file As String, ByVal transparencyColor As Color, ByVal position As Point)
        CloseBitmap = New Bitmap(file)
        CloseBitmap.MakeTransparent(transparencyColor)
        ' The position is in client coordinates; the close picture's hit area is exactly the
        ' bitmap's size at that point.
        CloseRectangle = New Rectangle(position, CloseBitmap.Size)
    End Sub

    ''' <summary>
    ''' Returning True means the popup appears without taking focus from the window the user is
    ''' working in.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Shows title and content: slides up in timeToShow ms, stays timeToStay ms, slides down in
    ''' timeToHide ms. Called again while visible, it takes the new text and starts the stay anew.
    ''' </summary>
    Public Overloads Sub Show(ByVal title As String, ByVal content As String, ByVal timeToShow As Integer, ByVal timeToStay As Integer, ByVal timeToHide As Integer)
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        titleText = title
        contentText = content
        stayTime = Math.Max(timeToStay, 1)
        ' Example: height 120 and timeToShow 500 give 120*10/500 = 2.4, rounded up to 3 pixels per
        ' tick, so about 40 ticks. Math.Max keeps a zero or negative time from dividing by zero.
        showStep = Math.Max(1, CInt(Math.Ceiling(Me.Height * 10.0 / Math.Max(timeToShow, 1))))
        hideStep = Math.Max(1, CInt(Math.Ceiling(Me.Height * 10.0 / Math.Max(timeToHide, 1))))
        ' State 1, already sliding up, just continues with the new text. State 2 renews the stay,
        ' and state 3 turns back to sliding up from the current position.
        Select Case state
            Case 0
                ' The popup starts just below the working area's bottom edge, right-aligned with a
                ' one-pixel margin, so it slides into view.
                Me.Location = New Point(area.Right - Me.Width - 1, area.Bottom)
                MyBase.Show()
                state = 1
                timer1.Interval = 10
            Case 2
                timer1.Interval = stayTime
            Case 3
                state = 1
                timer1.Interval = 10
        End Select
        ' Stop followed by Start restarts the interval count, so a renewed stay lasts the full
        ' stayTime.
        timer1.Stop()
        timer1.Start()
        Me.Invalidate()
    End Sub

    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Select Case state
            Case 1
                ' The last step snaps the popup to exactly area.Bottom − Height instead of
                ' overshooting the resting position.
                If Me.Top - showStep <= area.Bottom - Me.Height Then
                    Me.Top = area.Bottom - Me.Height
                    state = 2
                    timer1.Interval = stayTime
                Else
                    Me.Top = Me.Top - showStep
                End If
            Case 2
                ' In state 2, one tick means the stay has elapsed. With the pointer over the popup
                ' and KeepVisibleOnMouseOver set, the popup keeps waiting another stayTime per
                ' tick.
                If Not (KeepVisibleOnMouseOver And overPopup) Then
                    state = 3
                    timer1.Interval = 10
                End If
            Case 3
                ' The popup is hidden once its top would reach the working area's bottom edge.
                If Me.Top + hideStep >= area.Bottom Then
                    HidePopup()
                Else
                    Me.Top = Me.Top + hideStep
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Resetting to state 0 makes the next Show place the window below the screen edge again.
    ''' </summary>
    Private Sub HidePopup()
        timer1.Stop()
        state = 0
        MyBase.Hide()
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If BackgroundBitmap Is Nothing Then
            MyBase.OnPaintBackground(e)
        Else
            ' The background is drawn unscaled at the origin; the window already has the bitmap's
            ' size.
            e.Graphics.DrawImage(BackgroundBitmap, 0, 0, BackgroundBitmap.Width, BackgroundBitmap.Height)
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The hover flags set in OnMouseMove choose between the normal and hover colours.
        Dim titleColor As Color = If(overTitle, HoverTitleColor, NormalTitleColor)
        Dim textColor As Color = If(overText, HoverContentColor, NormalContentColor)
        If Not CloseBitmap Is Nothing Then
            e.Graphics.DrawImage(CloseBitmap, CloseRectangle)
        End If
        ' The bold title font is created for each paint and disposed right away.
        Using f As New Font(Me.Font, FontStyle.Bold)
            TextRenderer.DrawText(e.Graphics, titleText, f, TitleRectangle, titleColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Using
        TextRenderer.DrawText(e.Graphics, contentText, Me.Font, TextRectangle, textColor, TextFormatFlags.WordBreak Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        If DrawTextFocusRect And overText Then
            ControlPaint.DrawFocusRectangle(e.Graphics, TextRectangle)
        End If
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        MyBase.OnMouseEnter(e)
        overPopup = True
        If ReShowOnMouseOver And state = 3 Then
            state = 1
            timer1.Interval = 10
        End If
    End Sub

    ''' <summary>
    ''' Leaving clears every hover flag. In state 2 it restarts the timer, so the popup stays a full
    ''' stayTime after the pointer leaves.
    ''' </summary>
    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        MyBase.OnMouseLeave(e)
        overPopup = False
        overTitle = False
        overText = False
        overClose = False
        Me.Cursor = Cursors.Default
        If state = 2 Then
            timer1.Stop()
            timer1.Interval = stayTime
            timer1.Start()
        End If
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' The title and the close picture count as hovered only when their click is enabled; the
        ' text area always does.
        overTitle = TitleClickEnabled And TitleRectangle.Contains(e.Location)
        overText = TextRectangle.Contains(e.Location)
        overClose = CloseButtonClickEnabled And CloseRectangle.Contains(e.Location)
        If overTitle Or overText Or overClose Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Return
        End If
        ' Close is checked first, then the title, then the text, so where the rectangles overlap,
        ' the earlier one wins.
        If CloseButtonClickEnabled And CloseRectangle.Contains(e.Location) Then
            HidePopup()
        ElseIf TitleClickEnabled And TitleRectangle.Contains(e.Location) Then
            RaiseEvent TitleClick(Me, EventArgs.Empty)
        ElseIf TextRectangle.Contains(e.Location) Then
            RaiseEvent TextClick(Me, EventArgs.Empty)
        End If
    End Sub
End Class
