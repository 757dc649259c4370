Imports System.IO
Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 会员相册: thumbnails of the members' photos (all, or the default ones, of everyone or of one
''' member number), the selected photo at a larger size, auto-play, and from there ViewPhoto,
''' the member's album and the member's record.
''' </summary>
Public Class photo

    Private Sub photo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDbCommand
        Dim add_flag As Integer = 0
        objConnection.Open()
        ' id_a8 on the logged-in administrator's row controls access. A missing row leaves
        ' add_flag at 0, which closes the form.
        cmd = New OleDbCommand("select id_a8 from members_admin where id=?", objConnection)
        cmd.Parameters.AddWithValue("@id", Login_UserId)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        If dr.Read Then
            add_flag = dr.Item(0)
        End If
        objConnection.Close()
        If add_flag = 0 Then
            MessageBox.Show("个人相册权限不够！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            ' Close does not end this handler, so without Exit Sub the list would still load.
            Exit Sub
        End If
        Load_pics()
    End Sub

    ''' <summary>
    ''' Each item's SubItems(1) is the photo id, SubItems(2) the member number.
    ''' </summary>
    Public Sub Load_pics()
        Dim objConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' The "1=1" lets each optional filter be appended with " and". The left join keeps photos
        ' that have no member row, and those items show an empty name.
        Dim sql As String = "select p.id,p.id_num,p.id_sam_pic,u.id_truename from members_photo p left join members_user u on p.id_num=u.id_num where 1=1"
        Dim str As String = Trim(TextBox1.Text)
        If CheckBox1.Checked Then
            ' When checked, only photos with id_class 1 are listed.
            sql &= " and p.id_class=1"
        End If
        ' An empty search box adds no number filter, so all members' photos are listed.
        If IsNumeric(str) Then
            sql &= " and p.id_num=?"
        End If
        Dim cmd As New OleDbCommand(sql & " order by p.id desc", objConnection)
        ' This repeats the test above, so a parameter is added exactly when the placeholder was
        ' appended.
        If IsNumeric(str) Then
            cmd.Parameters.AddWithValue("@id_num", CInt(str))
        End If
        ListView1.Clear()
        ' The images are cleared together with the items, so each item's ImageIndex stays equal to
        ' its position in the list.
        ImageList1.Images.Clear()
        ImageList1.ColorDepth = ColorDepth.Depth32Bit
        ' Every thumbnail is shown at 150 × 125 pixels, whatever its stored size.
        ImageList1.ImageSize = New System.Drawing.Size(150, 125)
        PictureBox1.Image = Nothing
        Label2.Text = ""
        objConnection.Open()
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        While dr.Read
            ImageList1.Images.Add(New Bitmap(Image.FromStream(New MemoryStream(CType(dr("id_sam_pic"), Byte())))))
            Dim objListItem As New ListViewItem(CStr(dr("id_num")) & " " & dr("id_truename").ToString)
            ' This points at the image just added: the third row read gets index 2.
            objListItem.ImageIndex = ImageList1.Images.Count - 1
            objListItem.SubItems.Add(dr("id"))
            objListItem.SubItems.Add(dr("id_num"))
            ListView1.Items.Add(objListItem)
        End While
        objConnection.Close()
        Label3.Text = "共有照片" & ListView1.Items.Count & "张"
        ' These buttons act on the selected item, so they stay disabled until an item is selected.
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the selection is cleared, for example by Timer1_Tick, and then
        ' there is nothing to show.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim objConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        objConnection.Open()
        Dim cmd As New OleDbCommand("select id_big_pic,id_txt from members_photo where id=?", objConnection)
        cmd.Parameters.AddWithValue("@id", CInt(ListView1.SelectedItems(0).SubItems(1).Text))
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        If dr.Read Then
            PictureBox1.Image = Image.FromStream(New MemoryStream(CType(dr("id_big_pic"), Byte())))
            ' The item text already holds the member number and name, and the photo's own text is
            ' added after it.
            Label2.Text = ListView1.SelectedItems(0).Text & "  " & dr("id_txt")
        End If
        objConnection.Close()
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
    End Sub

    '查找
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim str As String = Trim(TextBox1.Text)
        ' An empty box is allowed and lists every member.
        If str.Length > 0 AndAlso Not IsNumeric(str) Then
            MessageBox.Show("会员编号为数字", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Load_pics()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Load_pics()
    End Sub

    '全屏查看
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' This passes the photo id and the member number from the selected item's subitems.
            Dim f1 As New ViewPhoto(ListView1.SelectedItems(0).SubItems(1).Text, ListView1.SelectedItems(0).SubItems(2).Text)
            SetMid(f1)
            f1.ShowDialog()
        End If
    End Sub

    '个人相册: photos may be added, deleted or made the default there, so the list is reloaded.
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim f1 As New member_album(ListView1.SelectedItems(0).SubItems(2).Text)
            SetMid(f1)
            f1.ShowDialog()
            ' The album may have changed the photos, so the list is rebuilt, which also clears the
            ' selection.
            Load_pics()
        End If
    End Sub

    '会员档案
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim f1 As New MemberInfo(ListView1.SelectedItems(0).SubItems(2).Text)
            SetMid(f1)
            f1.ShowDialog()
        End If
    End Sub

    '自动播放
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The timer advances the selection only while auto-play is checked.
        Timer1.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ListView1.Items.Count = 0 Then Exit Sub
        Dim i As Integer = 0
        If ListView1.SelectedIndices.Count > 0 Then
            ' The next index wraps around: with 5 items and item 4 selected, (4 + 1) Mod 5 = 0.
            ' With nothing selected, play starts at item 0.
            i = (ListView1.SelectedIndices(0) + 1) Mod ListView1.Items.Count
        End If
        ' Clearing first leaves only one item selected. Selecting the new item then raises
        ' SelectedIndexChanged, which loads its large picture.
        ListView1.SelectedItems.Clear()
        ListView1.Items(i).Selected = True
        ListView1.Items(i).EnsureVisible()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
