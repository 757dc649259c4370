' Shows one member photo at full-screen size and lets the user step to the previous or next photo
' of the same member, scroll it, drag it and print it. On load, a permission value is read for
' Login_UserId. If that value is zero, or no row is found, the form closes before any photo is
' shown. Otherwise Pic_Show loads the image bytes for PId. The previous and next buttons look up
' the nearest lower or higher id with the same id_num, call Pic_Show, and then store that id back
' in PId so the next lookup pivots on it. Mouse down and mouse up together shift an accumulated
' offset that picturemove uses to redraw. Printing outputs whatever image PictureBox1 currently
' holds.
Imports System.IO
Public Class ViewPhoto
    ''' <summary>
    ''' Pivot for the previous/next queries, so it has to track the photo actually on screen.
    ''' </summary>
    Public PId As Integer '上个窗体传过来的id
    ''' <summary>
    ''' Compared with id_num so navigation never leaves this member's photos.
    ''' </summary>
    Public memberId As Integer '会员Id

    Dim basic As New Basic
    Private image_1() As Byte

    '定义控件的左上角坐标
    Private m_Leftx As Integer
    Private m_Lefty As Integer
    Private m_MousePosX As Integer
    Private m_MousePosY As Integer
    Private m_DriftX As Integer
    Private m_DriftY As Integer

    Public Sub New(ByVal txtValue As Integer, ByVal txtmemberid As Integer)
        InitializeComponent()
        PId = txtValue
        memberId = txtmemberid
    End Sub

    Private Sub ViewPhoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Srcsql As String = ""
        Dim number As Integer = 0
        Dim adcon As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '新建个人相册的查询
        adcon.Open()
        Try
        Srcsql = "select id_a8 from members_admin where id=" & Login_UserId & ""
        Dim adcom As New OleDb.OleDbCommand(Srcsql, adcon)
        Dim adread As OleDb.OleDbDataReader = adcom.ExecuteReader()
        ' With no row, number stays 0 and the check below closes the form.
        If adread.Read Then
            number = adread(0)
        End If
        Finally
            adcon.Close()
        End Try
        If number = 0 Then
            MessageBox.Show("个人相册权限不够！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
        Call Pic_Show(PId)

        ' Drag offsets start at the box's own origin.
        m_Leftx = 0
        m_Lefty = 0
    End Sub

    ''' <summary>
    ''' Resizes the form to the primary screen and then reads the row. If no row matches, the form
    ''' is still resized but the picture, scroll bar and PId-related state stay as they were.
    ''' </summary>
    Sub Pic_Show(ByVal pid As Integer) '照片显示控件
        Dim src As String = ""
        Dim adcon As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '新建个人相册的查询
        Dim wid As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim hid As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Me.Width = wid
        Me.Height = hid
        adcon.Open()
        Try
        src = "select * from members_photo where id=" & pid & ""
        Dim adcom As New OleDb.OleDbCommand(src, adcon)
        Dim adread As OleDb.OleDbDataReader = adcom.ExecuteReader()
        If adread.Read Then
            ' Keeps the raw id_big_pic bytes of the last photo loaded in the field image_1.
            image_1 = adread("id_big_pic")
            Dim stream_photo_1 As New MemoryStream(image_1)

            stream_photo_1.Write(image_1, 0, image_1.Length)
            Dim tupian As Image
            tupian = Image.FromStream(stream_photo_1)
            ' The range is only raised for tall images; for example, an image 1500 high in a
            ' 1000-high client area gives Maximum 500. A shorter image leaves the previous Maximum
            ' in place.
            If tupian.Height > Me.ClientSize.Height Then
                Me.VScrollBar1.Maximum = tupian.Height - Me.ClientSize.Height
            End If
            Me.VScrollBar1.Width = 17
            Me.VScrollBar1.Height = Me.ClientSize.Height - 25
            ' Docks the bar to the right edge, below a 25-pixel band at the top.
            Me.VScrollBar1.Location = New System.Drawing.Point(Me.ClientSize.Width - 17, 25)


            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            ' The old image is disposed only after the box points at the new one, so the box never
            ' holds a disposed image.
            Dim oldImage As Image = PictureBox1.Image
            PictureBox1.Image = tupian
            If oldImage IsNot Nothing Then oldImage.Dispose()
            PictureBox1.Width = tupian.Width
            PictureBox1.Height = tupian.Height
            ' Centers the picture in the width left of the scroll bar; for example, (1920 - 800 -
            ' 17) / 2 = 551.5, which the Integer conversion rounds to 552.
            PictureBox1.Left = (Me.Width - PictureBox1.Width - VScrollBar1.Width) / 2
            PictureBox1.Top = ToolStrip1.Height
        End If
        Finally
            adcon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' max(id) below PId gives the previous photo. A NULL result means there is none, so Previous
    ''' is disabled and Next stays enabled.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click '上一张
        Dim Findsql As String = ""
        Dim findcon As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '新建个人相册
        findcon.Open()
        Findsql = "select max(id) from members_photo where  id<" & PId & " and id_num=" & memberId & ""  '按照id号上排序
        Dim findcom As New OleDb.OleDbCommand(Findsql, findcon)
        Dim findread As OleDb.OleDbDataReader = findcom.ExecuteReader
        If findread.Read() Then
            If findread.IsDBNull(0) Then
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = True
            Else
                ' The same reader value feeds both Pic_Show and PId, so the display and the pivot
                ' stay in step.
                Pic_Show(findread(0))
                PId = findread(0)
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
            End If
        End If
        findcon.Close()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click '下一张
        Dim Findsql As String = ""
        Dim findcon As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '新建个人相册
        findcon.Open()
        ' Mirror of Previous: min(id) above PId, and a NULL result disables Next.
        Findsql = "select min(id) from members_photo where  id>" & PId & " and id_num=" & memberId & ""  '按照id号上排序
        Dim findcom As New OleDb.OleDbCommand(Findsql, findcon)
        Dim findread As OleDb.OleDbDataReader = findcom.ExecuteReader
        If findread.Read() Then
            If findread.IsDBNull(0) Then
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = False
            Else
                Pic_Show(findread(0))
                PId = findread(0)
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
            End If
        End If
        findcon.Close()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll

        ' Moves the box up by the scroll value, so a value of 200 puts Top at -200.
        PictureBox1.Top = -(e.NewValue)

    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Me.Cursor = Cursors.Hand
        ' The press point is in PictureBox1's own coordinates, the same space as e in MouseUp.
        m_MousePosX = e.X
        m_MousePosY = e.Y
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Drift is press minus release. Dragging right by 30 gives a drift of -30, which raises
        ' m_Leftx by 30.
        m_DriftX = m_MousePosX - e.X
        m_DriftY = m_MousePosY - e.Y
        m_Leftx = m_Leftx - m_DriftX  '按鼠标移动值改变坐标变量值
        m_Lefty = m_Lefty - m_DriftY
        Call picturemove(sender, e)
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies the current image and paints it directly on the control's surface, unscaled, at the
    ''' accumulated offset. This drawing is not kept by the control, so the next repaint of
    ''' PictureBox1 shows its Image again.
    ''' </summary>
    Private Sub picturemove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim picresult As Bitmap = New Bitmap(PictureBox1.Image)
        Dim pointimagexy As Graphics = PictureBox1.CreateGraphics()
        pointimagexy.Clear(Me.PictureBox1.BackColor) '必须要重绘背景，否则会划线
        pointimagexy.DrawImageUnscaled(picresult, m_Leftx, m_Lefty) '此变量是前一点的坐标
        picresult.Dispose()
        pointimagexy.Dispose()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click '打印照片
        ' Printing is allowed only when right_print returns 1; any other value shows the refusal
        ' message.
        If basic.right_print(Login_UserId) = 1 Then
            Dim dig As New PrintDialog()
            dig.Document = Me.PrintDocument1

            If dig.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    Me.PrintDocument1.Print()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' After a failed print, the controller is told to end the job so it finishes
                    ' its end-of-print handling.
                    Me.PrintDocument1.PrintController.OnEndPrint(Me.PrintDocument1, New System.Drawing.Printing.PrintEventArgs)
                End Try
            End If
        Else
            MessageBox.Show("您没有打印功能权限!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Prints at the image's own size, 20 units from the top-left of the page, so drag offsets
        ' and zoom do not affect the output.
        e.Graphics.DrawImage(PictureBox1.Image, 20, 20)
    End Sub
End Class
