''' <summary>
''' What reg (添加会员) and MemberInfo (会员档案) share: the members_user columns both forms hold, in
''' the order of their Held() controls, and reading/writing a control's value.
''' </summary>
Friend Module MemberRecord
    Friend ReadOnly MemberColumns() As String = {"id_class", "id_from_date", "id_end_date", "id_pass", "id_my_star", _
        "id_login_user", "id_photo_sh", "id_high", "id_weight", "id_mingzu", "id_mar", "id_edu", "id_work", "id_money", _
        "id_ads", "id_city", "id_city1", "id_city2", "id_ads2", "id_body", "id_face", "id_xg", "id_house", "id_child", _
        "id_family", "id_car", "id_truename", "id_lx", "id_card", "id_mail_all", "id_yb", "id_company", "id_school", _
        "id_sj", "id_tel", "id_qq", "id_MSN", "id_email", "id_party_day", "id_party_time", "id_txt", "id_ms_txt"}

    ''' <summary>CheckBox 1/0, DateTimePicker its date, ComboBox its id (0 when none), else the trimmed text.</summary>
    Friend Function FieldValue(ByVal c As Control) As Object
        If TypeOf c Is CheckBox Then Return If(CType(c, CheckBox).Checked, 1, 0)
        If TypeOf c Is DateTimePicker Then Return CType(c, DateTimePicker).Value
        If TypeOf c Is ComboBox Then Return CInt(Val(CType(c, ComboBox).SelectedValue & ""))
        Return Trim(c.Text)
    End Function

    ''' <summary>The reverse of FieldValue; a ComboBox without that id selects nothing.</summary>
    Friend Sub SetField(ByVal c As Control, ByVal v As Object)
        If TypeOf c Is CheckBox Then
            CType(c, CheckBox).Checked = (Val(v & "") = 1)
        ElseIf TypeOf c Is DateTimePicker Then
            If IsDate(v) Then CType(c, DateTimePicker).Value = v
        ElseIf TypeOf c Is ComboBox Then
            Dim b As ComboBox = c
            Dim k As Integer = -1
            For i As Integer = 0 To b.Items.Count - 1
                If TypeOf b.Items(i) Is DataRowView AndAlso CStr(b.Items(i)(b.ValueMember)) = CStr(CInt(Val(v & ""))) Then k = i : Exit For
            Next
            b.SelectedIndex = k
        Else
            c.Text = v & ""
        End If
    End Sub

    ''' <summary>征友要求 as one text (members_user.id_DNA): the controls' values joined by "|", a checked list as its checked ids joined by ",".</summary>
    Friend Function Wishes(ByVal cs() As Control) As String
        Dim s As New List(Of String)
        For Each c As Control In cs
            If TypeOf c Is CheckedListBox Then
                Dim l As CheckedListBox = c
                s.Add(String.Join(",", l.CheckedItems.Cast(Of DataRowView).Select(Function(r) CStr(r(l.ValueMember)))))
            Else
                s.Add(CStr(FieldValue(c)))
            End If
        Next
        Return String.Join("|", s)
    End Function

    Friend Sub SetWishes(ByVal cs() As Control, ByVal text As String)
        Dim s() As String = Split(text, "|")
        For i As Integer = 0 To Math.Min(cs.Length, s.Length) - 1
            If TypeOf cs(i) Is CheckedListBox Then
                Dim l As CheckedListBox = cs(i)
                For k As Integer = 0 To l.Items.Count - 1
                    l.SetItemChecked(k, Array.IndexOf(Split(s(i), ","), CStr(l.Items(k)(l.ValueMember))) >= 0)
                Next
            Else
                SetField(cs(i), s(i))
            End If
        Next
    End Sub

    ''' <summary>Age in years as Main computes id_age.</summary>
    Friend Function MemberAge(ByVal birth As Date) As Integer
        Return Fix(DateDiff(DateInterval.Day, birth, Now) / 365.24219)
    End Function

    ''' <summary>属相 of the birth year.</summary>
    Friend Function Shuxiang(ByVal birth As Date) As String
        Return Mid("猴鸡狗猪鼠牛虎兔龙蛇马羊", (birth.Year Mod 12) + 1, 1)
    End Function

    ''' <summary>星座 of the birth day.</summary>
    Friend Function Xingzuo(ByVal birth As Date) As String
        Dim n As Integer = birth.Month * 100 + birth.Day
        Dim i As Integer = Array.FindAll(New Integer() {120, 219, 321, 420, 521, 622, 723, 823, 923, 1024, 1123, 1222}, Function(b) n >= b).Length
        Return Mid("摩羯水瓶双鱼白羊金牛双子巨蟹狮子处女天秤天蝎射手摩羯", i * 2 + 1, 2)
    End Function

    ''' <summary>
    ''' Binds a lookup list to a query (parent: the value of its one parameter, if it has one);
    ''' first, when given, is a row of value 0 put on top.
    ''' </summary>
    Friend Sub FillList(ByVal c As ListControl, ByVal sql As String, Optional ByVal first As String = Nothing, Optional ByVal value As String = "id", Optional ByVal text As String = "id_name", Optional ByVal parent As Object = Nothing)
        Dim t As New DataTable
        Dim da As New OleDb.OleDbDataAdapter(sql, New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString))
        If parent IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("?", parent)
        da.Fill(t)
        If first IsNot Nothing Then
            Dim r As DataRow = t.NewRow()
            r(value) = 0
            r(text) = first
            t.Rows.InsertAt(r, 0)
        End If
        c.DisplayMember = text
        c.ValueMember = value
        c.DataSource = t
    End Sub

    ''' <summary>Runs an insert or update with its values as parameters, in order.</summary>
    Friend Sub RunMemberSql(ByVal sql As String, ByVal values As List(Of Object))
        Dim conn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As New OleDb.OleDbCommand(sql, conn)
        For Each v As Object In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
    End Sub
End Module
