' Extends the MDI parent form with the fields its menus and toolbar need, a notifier popup set up
' at construction, an IPv4 TCP socket and a few integer counters. The constructor calls
' InitializeComponent first and only then builds and configures the notifier, so the designer's
' controls exist before the popup is set up.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handlers in the partial class can attach to these items through
    ''' Handles clauses; renaming a field breaks any clause that names it.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 基本数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 等级设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 职业ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 居住地ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工作地ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 学历ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 收入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 住房情况ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 备车情况ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 民族ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 子女情况ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 相貌自评ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 性格类型ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 订单设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 支付方式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 服务项目ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 订单OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 订单管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 订单查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 财务SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 财务管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 财务充值ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 代金券管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 跟单管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 检查更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the fields above, this one is assigned in the constructor rather than by the
    ''' designer, so it stays Nothing until New has run.
    ''' </summary>
    Private WithEvents taskbarNotifier3 As TaskBarNotifier

    Dim basic As New Basic()

    ''' <summary>
    ''' Created as an IPv4 TCP stream socket when the form is constructed; nothing in this file
    ''' connects it.
    ''' </summary>
    Dim ClientSocket As New System.Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)

    ''' <summary>
    ''' Four counters declared on one line, each starting at zero.
    ''' </summary>
    Dim a1 As Integer = 0, a2 As Integer = 0, a3 As Integer = 0, a4 As Integer = 0
    Private m_ChildFormNumber As Integer = 0
    Public Sub New()
        InitializeComponent()

        taskbarNotifier3 = New TaskBarNotifier()

        ' The same color value is passed to both bitmap calls, keeping the background and
        ' close-button settings consistent.
        taskbarNotifier3.SetBackgroundBitmap("skin3.bmp", Color.FromArgb(255, 0, 255))
        taskbarNotifier3.SetCloseBitmap("close.bmp", Color.FromArgb(255, 0, 255), New Point(280, 57))
        ' The title area covers x 150 to 275 and y 57 to 85, so it ends just left of the close
        ' button at x 280 and shares its top edge of 57.
        taskbarNotifier3.TitleRectangle = New Rectangle(150, 57, 125, 28)
        ' The text area covers x 75 to 290 and y 92 to 147, starting below the title's bottom edge
        ' at 85.
        taskbarNotifier3.TextRectangle = New Rectangle(75, 92, 215, 55)
    End Sub
End Class
