Imports 婚介管理系统

''' <summary>会员 › 会员生日提醒 (member_birth).</summary>
Public Class BirthdayTests
    Private Shared Function Day(ByVal days As Integer) As String
        Return Date.Today.AddDays(days).ToString("MM-dd")
    End Function

    Private Shared Function Birthdays() As member_birth
        Drive.FreshDatabase()
        For i As Integer = 0 To 2
            Drive.Member(201 + i, "寿星" & i, "1985-" & Day(i))
        Next
        Drive.Member(209, "别日", "1990-" & Day(10))
        Dim f As New member_birth
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TabsListTodaysTomorrowsAndTheDayAftersBirthdays()
        Dim f As member_birth = Birthdays()
        Assert.Equal("今日过生日的会员，总共有 1 位", f.Label6.Text)
        Dim row As DataGridViewRow = f.DataGridView1.Rows(0)
        Assert.Equal({"未发", "201", "寿星0", "男", "1985年" & Day(0).Replace("-", "月") & "日"},
                     {"id_uu", "id_num", "id_truename", "id_sex", "id_birth"}.Select(Function(c) CStr(row.Cells(c).FormattedValue)))
        f.TabControl1.SelectedIndex = 1
        Assert.Equal("明天过生日的会员，总共有 1 位", f.Label7.Text)
        Assert.Equal(202, f.DataGridView2.Rows(0).Cells("id_num").Value)
        f.TabControl1.SelectedIndex = 2
        Assert.Equal("后天过生日的会员，总共有 1 位", f.Label8.Text)
        Assert.Equal(203, f.DataGridView3.Rows(0).Cells("id_num").Value)
        Assert.Equal(203, Drive.Opened(Of MemberInfo)(AddressOf f.Button1.PerformClick).MemberId)
        Assert.Equal(Day(2), Drive.Opened(Of member_birth_SMS)(AddressOf f.Button4.PerformClick).birth)
    End Sub

    <Fact>
    Public Sub ChosenDayNeedsMonthAndDayAndListsThatDaysBirthdays()
        Dim f As member_birth = Birthdays()
        f.TabControl1.SelectedIndex = 3
        f.Button3.PerformClick()
        f.ComboBox1.SelectedItem = Day(10).Substring(0, 2)
        f.Button3.PerformClick()
        Assert.Equal({"请选择日期-月", "请选择日期-日"}, Harness.Messages)
        f.ComboBox2.SelectedItem = Day(10).Substring(3)
        f.Button3.PerformClick()
        Assert.Equal("生日为" & Day(10).Replace("-", "月") & "日 的会员有 1 位", f.Label9.Text)
        Assert.Equal(209, Drive.Opened(Of MemberInfo)(AddressOf f.Button1.PerformClick).MemberId)
    End Sub
End Class
