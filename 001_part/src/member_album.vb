' Shows one member's photo album as a large-icon list, and lets a permitted user view photos,
' delete them and choose a default photo, all through OLE DB queries on the connection string
' named DNS. On load the form checks the logged-in user's permission, then Load_pics rebuilds the
' list from members_photo. When the member_pic dialog returns OK, the newest photo is appended to
' the list; deleting a photo or choosing a default writes to the database and then calls Load_pics
' again. Each list item keeps the photo's database id in its second subitem, which the buttons
' read back. PhotoIndex carries the next image index from Load_pics to the append step.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Graphics
Imports System.Configuration
Imports System.Drawing.Image


Public Class member_album
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Member whose album is shown; it is set only by the constructor, used as the id_num filter in
    ''' every query, and passed to the child dialogs.
    ''' </summary>
    Public MemberId As Integer
    Dim basicObj As Basic = New Basic
    ''' <summary>
    ''' Byte buffer shared by the loaders; it is overwritten for each row read, so afterwards it
    ''' holds only the last photo decoded.
    ''' </summary>
    Dim image_1() As Byte
    Public Sub New(ByVal txtValue As Integer)
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        MemberId = txtValue
        '在 InitializeComponent() 调用之后添加任何初始化。
    End Sub

    Private Sub member_album_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Deletes the temp folder under the startup path recursively; any exception, such as the
    ''' folder not existing, is swallowed so closing always goes ahead.
    ''' </summary>
    Private Sub member_album_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Directory.Delete(Application.StartupPath & "\temp\", True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads id_a8 from the current login's members_admin row. A missing row or a value of 0 leaves
    ''' add_flag at 0, so the form shows a message and closes before any photo is loaded.
    ''' </summary>
    Private Sub member_album_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sConnectionString As String = ConfigurationManager.ConnectionStrings("DNS").ConnectionString
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim objConnection As OleDbConnection = New OleDbConnection(sConnectionString)
        Dim sql As String = ""
        Dim add_flag As Integer = 0
        objConnection.Open()
        sql = "select id_a8 from members_admin where id=@id"
        cmd = New OleDbCommand(sql, objConnection)
        cmd.Parameters.AddWithValue("@id", Login_UserId)
        dr = cmd.ExecuteReader
        If dr.Read Then
            add_flag = dr.Item(0)
        End If
        objConnection.Close()
        If add_flag = 0 Then
            MessageBox.Show("个人相册权限不够！", "示例程序", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
        Load_pics()

    End Sub

    ''' <summary>
    ''' Opens the member_pic dialog for this member and, only on OK, appends the newest stored photo
    ''' to the list instead of reloading everything.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Dialog_result As DialogResult
        Dim member_pic1 As member_pic = New member_pic(MemberId)
        SetMid(member_pic1)

        Dialog_result = member_pic1.ShowDialog()
        If Dialog_result = System.Windows.Forms.DialogResult.OK Then
            Dim sConnectionString As String = ConfigurationManager.ConnectionStrings("DNS").ConnectionString
            Dim cmd As OleDbCommand
            Dim dr As OleDbDataReader
            Dim objConnection As OleDbConnection = New OleDbConnection(sConnectionString)
            Dim sql As String = ""
            Dim img As Image
            Dim imgWidth As Integer = 150
            Dim imgHeight As Integer = 125
            objConnection.Open()
            ' The row with the highest id for this member is taken to be the photo just saved by
            ' the dialog.
            sql = "select top 1 * from members_photo where id_num=@id_num order by id desc"

            cmd = New OleDbCommand(sql, objConnection)
            cmd.Parameters.AddWithValue("@id_num", MemberId)
            dr = cmd.ExecuteReader
            If dr.Read Then
                image_1 = dr.Item("id_sam_pic")
                Dim ms As New MemoryStream(image_1)
                ms.Write(image_1, 0, image_1.Length)
                img = Image.FromStream(ms)
                Dim thumbImg As Bitmap = New Bitmap(img)
                img.Dispose()

                ImageList1.Images.Add(thumbImg)

                Dim objListItem As ListViewItem = New ListViewItem
                objListItem.Text = PhotoIndex.ToString

                ' After Load_pics, PhotoIndex equals the number of images already in ImageList1.
                ' For example, after three photos it is 3, so the new item points at the image
                ' just added at index 3; it is then increased for the next append.
                objListItem.ImageIndex = PhotoIndex
                objListItem.Text = dr("id_txt")
                objListItem.SubItems.Add(dr.Item("id"))
                ListView1.Items.Add(objListItem)
                PhotoIndex = PhotoIndex + 1
            End If
            objConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Any selection change enables the delete, view and default buttons; each handler still checks
    ''' that an item is actually selected.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Dialog_result As DialogResult
        Dim cmd As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim photo_class As Integer
        Dim dr As OleDbDataReader
        Dim sql As String
        Dim photo_id As Integer


        If ListView1.Items.Count > 0 Then
            Dialog_result = MessageBox.Show("您确定将选定的照片删除吗？ ", "示例程序", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If Dialog_result = System.Windows.Forms.DialogResult.OK Then
                objConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                sql = ""
                photo_class = 0
                If ListView1.SelectedIndices.Count > 0 Then
                    ' The second subitem holds the photo's database id, which was stored when the
                    ' list item was built; the text is converted to Integer here.
                    photo_id = ListView1.SelectedItems(0).SubItems.Item(1).Text
                    objConnection.Open()
                    ' The photo's class is read before the delete because the row is gone
                    ' afterwards; a class of 1 marks the member's default photo.
                    sql = "select id_class from members_photo where id=@id"
                    cmd = New OleDbCommand(sql, objConnection)
                    cmd.Parameters.AddWithValue("@id", photo_id)
                    dr = cmd.ExecuteReader
                    If dr.Read Then
                        photo_class = dr.Item("id_class")
                    End If
                    objConnection.Close()

                    objConnection.Open()
                    sql = "delete from members_photo where id=@id"
                    cmd = New OleDbCommand(sql, objConnection)
                    cmd.Parameters.AddWithValue("@id", photo_id)
                    cmd.ExecuteNonQuery()
                    objConnection.Close()
                    ' Deleting the default photo also blanks the photo copied into the member
                    ' record and resets its two photo status fields to 0.
                    If photo_class = 1 Then
                        objConnection.Open()
                        sql = "update members_user set id_photo='',id_photo_zt=0,id_photo_dj=0 where id_num=@id_num"
                        cmd = New OleDbCommand(sql, objConnection)
                        cmd.Parameters.AddWithValue("@id_num", MemberId)
                        cmd.ExecuteNonQuery()
                        objConnection.Close()
                    End If
                    ' Reloading rebuilds the list, so image indexes and PhotoIndex match the rows
                    ' that remain.
                    Load_pics()
                Else
                    MsgBox("请选择要删除的照片", , "示例程序")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the ViewPhoto dialog for the selected photo's id and this member; nothing happens if
    ''' no item is selected.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListView1.SelectedIndices.Count > 0 Then
            Dim photo_id As Integer = ListView1.SelectedItems(0).SubItems.Item(1).Text
            Dim viewPhotoForm As ViewPhoto = New ViewPhoto(photo_id, MemberId)
            SetMid(viewPhotoForm)
            viewPhotoForm.ShowDialog()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Dialog_result As DialogResult
        Dim cmd As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim dr As OleDbDataReader
        Dim sql As String
        Dim photo_dj As Integer
        Dim photo_id As String
        Dim photo_pic() As Byte
        If ListView1.Items.Count > 0 Then
            objConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            sql = ""
            Dialog_result = MessageBox.Show("您确定将选定的照片作为缺省的照片吗？", "提示", MessageBoxButtons.OKCancel)
            If Dialog_result = System.Windows.Forms.DialogResult.OK Then
                If ListView1.SelectedIndices.Count > 0 Then
                    photo_id = ListView1.SelectedItems(0).SubItems.Item(1).Text
                    objConnection.Open()
                    ' Clearing id_class for all of this member's photos before setting it on the
                    ' chosen id leaves at most one default. If the id does not belong to MemberId,
                    ' the second update matches nothing and the member has no default.
                    sql = "update members_photo set id_class=0 where id_num=@id_num"
                    cmd = New OleDbCommand(sql, objConnection)
                    cmd.Parameters.AddWithValue("@id_num", MemberId)
                    cmd.ExecuteNonQuery()
                    sql = "update members_photo set id_class=1 where id_num=@id_num and id=@id"
                    cmd = New OleDbCommand(sql, objConnection)
                    cmd.Parameters.AddWithValue("@id_num", MemberId)
                    cmd.Parameters.AddWithValue("@id", CInt(photo_id))
                    cmd.ExecuteNonQuery()
                    objConnection.Close()
                    photo_dj = 0
                    photo_pic = Nothing
                    objConnection.Open()
                    ' Reads the chosen photo's bytes and its id_dj value so they can be copied
                    ' into members_user; if no row is found, photo_pic stays Nothing and photo_dj
                    ' stays 0.
                    sql = "select * from members_photo where id=@id"
                    cmd = New OleDbCommand(sql, objConnection)
                    cmd.Parameters.AddWithValue("@id", CInt(photo_id))
                    dr = cmd.ExecuteReader
                    If dr.Read Then
                        photo_pic = dr.Item("id_sam_pic")
                        photo_dj = dr.Item("id_dj")
                    End If
                    objConnection.Close()
                    objConnection.Open()
                    ' The default photo's bytes and grade are copied into the member record, and
                    ' id_photo_zt is set to 3.
                    sql = "update members_user set id_photo=@id_photo,id_photo_zt=3,id_photo_dj=@id_photo_dj  where id_num=@id_num"
                    cmd = New OleDbCommand(sql, objConnection)
                    ' The parameter is declared as VarBinary so the byte array is sent as binary
                    ' data rather than inferred from the value.
                    cmd.Parameters.Add(New OleDbParameter("@id_photo", OleDbType.VarBinary))
                    cmd.Parameters("@id_photo").Value = photo_pic
                    cmd.Parameters.AddWithValue("@id_photo_dj", photo_dj)
                    cmd.Parameters.AddWithValue("@id_num", MemberId)
                    cmd.ExecuteNonQuery()
                    objConnection.Close()
                    Load_pics()
                Else
                    MsgBox("请选择要设置缺省的照片", , "示例程序")
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list and the image list from every photo of MemberId in ascending id order, and
    ''' leaves PhotoIndex equal to the number of images loaded.
    ''' </summary>
    Public Sub Load_pics()
        Dim objConnection As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim sql As String = ""
        Dim img As Image
        Dim sci As Integer = 0
        Dim imgWidth As Integer = 150
        Dim imgHeight As Integer = 125
        Me.ListView1.Clear()
        Me.ImageList1.Images.Clear()
        '设定列表视图中数据能不能滚动显示，如果必须滚动才能看到完整数据，设定为滚动后在右侧会出现通用风格的滚动条
        Me.ListView1.Scrollable = True
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        ' ImageList1 scales every added bitmap to 150 by 125 pixels, so stored images of other
        ' sizes are stretched to fit.
        Me.ImageList1.ImageSize = New System.Drawing.Size(imgWidth, imgHeight)
        '设定显示的样式，有列表，详细信息等样式，可以通过菜单的帮助查看具体的定义的参数内容
        Me.ListView1.View = System.Windows.Forms.View.LargeIcon
        objConnection.Open()
        ' The Finally block closes the connection even if a row fails to decode or the image file
        ' cannot be read.
        Try
        sql = "select * from members_photo where id_num=@id_num order by id asc"
        cmd = New OleDbCommand(sql, objConnection)
        cmd.Parameters.AddWithValue("@id_num", MemberId)
        dr = cmd.ExecuteReader

        While dr.Read
            image_1 = dr.Item("id_sam_pic")
            Dim ms As New MemoryStream(image_1)
            ms.Write(image_1, 0, image_1.Length)
            img = Image.FromStream(ms)
            ' For the default photo, the image from the pic folder is drawn at its own size in the
            ' bottom-right corner. For example, a 150 by 125 photo and a 40 by 20 mark give a
            ' rectangle at (110, 105), 40 wide and 20 high.
            If dr.Item("id_class") = 1 Then
                Dim wmImg As Image = System.Drawing.Bitmap.FromFile(Application.StartupPath() & "/pic/shuiyin.jpg")
                Dim img_temp As Image = img
                Dim g As Graphics = Graphics.FromImage(img_temp)
                g.DrawImage(wmImg, New Rectangle(img_temp.Width - wmImg.Width, img_temp.Height - wmImg.Height, wmImg.Width, wmImg.Height), 0, 0, wmImg.Width, wmImg.Height, GraphicsUnit.Pixel)
                g.Dispose()
                wmImg.Dispose()
                ' A Bitmap copy is made before the source image is disposed, so the image list
                ' holds an image that no longer depends on the stream.
                Dim thumbImg_ As Bitmap = New Bitmap(img_temp)
                img_temp.Dispose()
                Me.ImageList1.Images.Add(thumbImg_)
            Else
                Dim thumbImg As Bitmap = New Bitmap(img)
                img.Dispose()
                Me.ImageList1.Images.Add(thumbImg)
            End If
            Dim objListItem As ListViewItem = New ListViewItem
            ' sci counts rows, so each item's ImageIndex matches the position of the image just
            ' added; for example, the third row gets index 2.
            objListItem.ImageIndex = sci
            objListItem.Text = dr("id_txt")
            objListItem.SubItems.Add(dr.Item("id"))
            Me.ListView1.Items.Add(objListItem)
            sci = sci + 1
        End While
        Finally
            objConnection.Close()
        End Try
        ' This hands the count to the append step in Button1_Click, which uses it as the next
        ' image index.
        PhotoIndex = sci
    End Sub

    ''' <summary>
    ''' Closes the form with a DialogResult of OK.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
