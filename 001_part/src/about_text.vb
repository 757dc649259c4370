''' <summary>
''' Read-only text with a close button: the 帮助 dialogs (联系我们, 许可协议, 关于本系统,
''' 怎么获得正式版) are this form with their caption and text.
''' </summary>
Public Class about_text
    ' The contact lines the status bar shows (MDIParent1.Startup.vb).
    Protected Const contact_text As String = "手机：555 0100 0000" & vbLf & "QQ：10000000（注明是星缘婚介软件）" & vbLf & "主页：http://www.xingyuan.example"

    Protected Sub New(ByVal caption As String, ByVal text As String)
        InitializeComponent()
        Me.Text = caption
        RichTextBox1.Text = text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
