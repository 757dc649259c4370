Imports System.Data.OleDb
''' <summary>
''' Shows the notification scope of one activity: who its invitee list (members_partyxx) covers,
''' by sex, age and member type, read from the invitees' member records.
''' </summary>
Public Class party_fanwei
    ''' <summary>
    ''' MemberId holds the activity id passed to the constructor, not a member id. All three
    ''' activity queries in the Load handler use it as their parameter.
    ''' </summary>
    Public MemberId As Integer

    Public Sub New(ByVal partyId As Integer)
        InitializeComponent()
        MemberId = partyId
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub party_fanwei_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DNS As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim CMD As OleDbCommand
        Dim rs As OleDbDataReader
        Dim classes As New Dictionary(Of Integer, String)
        Dim counts As New Dictionary(Of String, Integer)
        Dim title As String = ""
        ' The variable all counts every invitee row. The variables man and woman count only the
        ' invitees matched in members_user, so their sum can be less than all: 10 invitee rows
        ' with 8 matches gives all = 10 and man + woman = 8.
        Dim all, man, woman, minAge, maxAge As Integer
        DNS.Open()
        CMD = New OleDbCommand("select id_title,id_open_date from members_party where id=?", DNS)
        CMD.Parameters.AddWithValue("@id", MemberId)
        rs = CMD.ExecuteReader
        ' With no matching activity row, title stays empty and the label shows only the caption.
        If rs.Read Then title = rs(0).ToString & "（" & Format(rs(1), "yyyy-MM-dd HH:mm") & "）"
        CMD = New OleDbCommand("select id,id_name from members_dj", DNS)
        rs = CMD.ExecuteReader
        While rs.Read
            ' Maps each member type id to its display name. The invitee loop uses this map to turn
            ' id_class into a name.
            classes(rs(0)) = rs(1).ToString
        End While
        CMD = New OleDbCommand("select count(*) from members_partyxx where id_id=?", DNS)
        CMD.Parameters.AddWithValue("@id_id", MemberId)
        all = CMD.ExecuteScalar()
        CMD = New OleDbCommand("select u.id_sex,u.id_age,u.id_class from members_partyxx x inner join members_user u on x.id_num=u.id_num where x.id_id=?", DNS)
        CMD.Parameters.AddWithValue("@id_id", MemberId)
        rs = CMD.ExecuteReader
        While rs.Read
            ' Any sex value other than "m", including an empty one, is counted as a woman.
            If rs(0).ToString = "m" Then man += 1 Else woman += 1
            If Not IsDBNull(rs(1)) Then
                ' Zero means no age has been seen yet. Ages 30, 25 and 40 give minAge 25 and
                ' maxAge 40. If no invitee has an age, both stay 0 and the label reads 0 to 0.
                If minAge = 0 OrElse rs(1) < minAge Then minAge = rs(1)
                If rs(1) > maxAge Then maxAge = rs(1)
            End If
            Dim name As String = "其他"
            ' A null type, or one missing from members_dj, is counted under 其他. This puts every
            ' matched invitee in exactly one bucket.
            If Not IsDBNull(rs(2)) AndAlso classes.ContainsKey(rs(2)) Then name = classes(rs(2))
            Dim n As Integer
            ' TryGetValue leaves n at 0 for a new name, so the first member of a type stores 1.
            counts.TryGetValue(name, n)
            counts(name) = n + 1
        End While
        DNS.Close()

        Label1.Text = "活动：" & title & vbLf & vbLf
        Label1.Text = Label1.Text & "本次通知的会员人数：" & all & vbLf & vbLf
        Label1.Text = Label1.Text & "性别：男 " & man & " 人，女 " & woman & " 人" & vbLf & vbLf
        Label1.Text = Label1.Text & "年龄：" & minAge & " 岁 到 " & maxAge & " 岁" & vbLf & vbLf
        Label1.Text = Label1.Text & "会员类型："
        For Each k As KeyValuePair(Of String, Integer) In counts
            Label1.Text = Label1.Text & k.Key & " " & k.Value & " 人  "
        Next
    End Sub
End Class
