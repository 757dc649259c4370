Imports System.IO
Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 上传图片: a photo from a file or from the camera (Cam) becomes a new members_photo row of the
''' member, with a 150x125 thumbnail (id_sam_pic, the album's size) and the full image (id_big_pic,
''' ViewPhoto). Returns OK after saving; the album then reads the newest row.
''' </summary>
Public Class member_pic
    Public MemberId As Integer
    Dim pic As Image
    Dim myCam As Cam

    Public Sub New(ByVal id_num As Integer)
        MyBase.New()
        InitializeComponent()
        MemberId = id_num
    End Sub

    ' The bytes are read first so that the file is not kept open (the album deletes temp\ on close).
    Private Sub ShowPic(ByVal file As String)
        Try
            pic = New Bitmap(Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(file))))
            PictureBox1.Image = pic
        Catch ex As Exception
            MessageBox.Show("图片格式不正确！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    '浏览
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TextBox2.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ' A path typed, browsed or captured is shown as soon as the file exists.
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If IO.File.Exists(TextBox2.Text) Then ShowPic(TextBox2.Text)
    End Sub

    '打开摄像头: the preview is a capture window inside Panel1, which covers PictureBox1 while it runs.
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            myCam = New Cam(Panel1.Handle, 0, 0, Panel1.Width, Panel1.Height)
            Panel1.Visible = True
            myCam.Start()
            Button3.Enabled = True
        Catch ex As Exception
            myCam = Nothing
            Panel1.Visible = False
            MessageBox.Show("未检测到摄像头！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    '拍照: one frame is saved as temp\cam.bmp, which becomes the photo file.
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim file As String = Path.Combine(Application.StartupPath, "temp")
        Directory.CreateDirectory(file)
        file = Path.Combine(file, "cam.bmp")
        FilePicDelete(file)
        myCam.GrabImage(file)
        myCam.Stop()
        myCam = Nothing
        Panel1.Visible = False
        Button3.Enabled = False
        If IO.File.Exists(file) Then
            TextBox2.Text = ""
            TextBox2.Text = file
        Else
            MessageBox.Show("未检测到摄像头！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    '上传
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If pic Is Nothing Then
            MessageBox.Show("请选择要上传的照片！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim big As New MemoryStream
        Dim sam As New MemoryStream
        pic.Save(big, Imaging.ImageFormat.Jpeg)
        Dim thumbImg As New Bitmap(pic, 150, 125)
        thumbImg.Save(sam, Imaging.ImageFormat.Jpeg)
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        Dim cmd As New OleDbCommand("insert into members_photo(id_num,id_class,id_txt,id_sam_pic,id_big_pic,id_dj) values(?,0,?,?,?,0)", conn)
        cmd.Parameters.AddWithValue("@id_num", MemberId)
        cmd.Parameters.AddWithValue("@id_txt", Trim(TextBox1.Text))
        cmd.Parameters.Add(New OleDbParameter("@id_sam_pic", OleDbType.VarBinary)).Value = sam.ToArray
        cmd.Parameters.Add(New OleDbParameter("@id_big_pic", OleDbType.VarBinary)).Value = big.ToArray
        cmd.ExecuteNonQuery()
        conn.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub member_pic_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If myCam IsNot Nothing Then myCam.Stop()
    End Sub
End Class
