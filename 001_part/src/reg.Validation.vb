Imports System.data.oledb
Imports System.Text.RegularExpressions

Partial Public Class reg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The five controls are declared WithEvents so that the Handles clauses below can attach their
    ''' Validating handlers, which run as a control is about to lose focus.
    ''' </summary>
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox

    '检查 ： 预约客户联系方式-----籍贯-----市
    Private Sub ComboBox9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox9.Validating
        ' With only one item in the city list there is nothing to choose, so the check is skipped;
        ' the county list below is skipped only when it is empty.
        If ComboBox9.Items.Count = 1 Then
            ' Leaving here shows no message, whatever value the single item holds.
            Exit Sub
        End If
        Dim selectedCode As String
        ' Trim turns SelectedValue into a string before CDbl reads it back as a number, so values
        ' such as "0" and " 0 " both count as no choice.
        selectedCode = Trim(ComboBox9.SelectedValue)
        ' SelectedValue must convert to a number, and a code of 0 means no city has been chosen.
        If CDbl(selectedCode) = 0 Then
            ' Every handler in this class only shows a message and never sets e.Cancel, so focus
            ' still moves on after a failed check.
            MessageBox.Show("请选择【籍贯--市】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub
    '检查 ： 预约客户联系方式-----籍贯-----县
    Private Sub ComboBox10_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox10.Validating
        ' Unlike the city list, a county list with a single item is still checked.
        If ComboBox10.Items.Count = 0 Then
            Exit Sub
        End If
        Dim selectedCode As String
        selectedCode = Trim(ComboBox10.SelectedValue)
        ' A county code of 0 means no county has been chosen.
        If CDbl(selectedCode) = 0 Then
            MessageBox.Show("请选择【籍贯--县】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub


    '检查 ： 预约客户联系方式-----真实姓名
    Private Sub TextBox4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox4.Validating
        Dim inputText As String
        Dim textLength As Integer
        ' Trimming first means surrounding spaces do not count toward the length, so an entry of
        ' only spaces gives length 0 and the missing-name message.
        inputText = Trim(TextBox4.Text)
        textLength = Len(inputText)
        ' The name is required, unlike the contact fields below, which may be left blank.
        If textLength = 0 Then
            MessageBox.Show("系统未检测到你的真实姓名输入！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf textLength < 2 Or textLength > 6 Then
            ' Reached for one character, or for seven or more. Lengths 2 to 6 pass, so a
            ' two-character name with Len 2 is accepted.
            MessageBox.Show("真实姓名输入格式不正确！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub
    '检查 ： 预约客户联系方式-----QQ号码
    Private Sub TextBox10_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox10.Validating
        Dim inputText As String
        Dim textLength As Integer
        Dim myRegex As Regex
        inputText = Trim(TextBox10.Text)
        textLength = Len(inputText)
        ' Anchored, so the whole entry must be 4 to 15 digits: "12345" passes, "123" fails.
        myRegex = New Regex("^[0-9]{4,15}$")
        ' A blank QQ number is accepted without any message.
        If textLength = 0 Then
            Exit Sub
        ElseIf IsNumeric(inputText) = False Then
            ' IsNumeric is looser than the pattern, so entries such as "12.5" or "-1234" get past
            ' this test and are rejected by the regex below with the second message.
            MessageBox.Show("QQ号码输入不符合规范！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf myRegex.Match(inputText).Value.Trim().Length = 0 Then
            ' When nothing matches, Match returns an empty Value, so a zero length means the
            ' pattern failed.
            MessageBox.Show("QQ号码输入格式不正确！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub
    '检查 ： 预约客户联系方式-----MSN
    Private Sub TextBox11_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox11.Validating
        Dim inputText As String
        Dim textLength As Integer
        Dim myRegex As Regex
        inputText = Trim(TextBox11.Text)
        textLength = Len(inputText)
        myRegex = New Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
        If textLength = 0 Then
            Exit Sub
        ElseIf myRegex.Match(inputText).Value.Trim().Length = 0 Then
            MessageBox.Show("MSN输入格式不正确！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub
    '检查 ： 预约客户联系方式-----邮箱
    Private Sub TextBox15_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox15.Validating
        Dim inputText As String
        Dim textLength As Integer
        Dim myRegex As Regex
        inputText = Trim(TextBox15.Text)
        textLength = Len(inputText)
        ' Uses the same unanchored address pattern as the MSN check, so the same partial matches
        ' pass here.
        myRegex = New Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
        If textLength = 0 Then
            Exit Sub
        ElseIf myRegex.Match(inputText).Value.Trim().Length = 0 Then
            MessageBox.Show("邮箱输入格式不正确！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub
    '检查 ： 预约客户联系方式-----固定号码
    Private Sub TextBox13_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox13.Validating
        Dim inputText As String
        Dim textLength As Integer
        Dim myRegex As Regex
        inputText = Trim(TextBox13.Text)
        textLength = Len(inputText)
        ' Unanchored, so only entries shorter than 7 characters fail; longer entries still match
        ' their first 20 characters.
        myRegex = New Regex(".{7,20}")
        ' A blank landline number is accepted, as are the other optional contact fields.
        If textLength = 0 Then
            Exit Sub
        ElseIf IsNumeric(inputText) = False Then
            ' A number written with a separator, such as "010-1234567", fails IsNumeric and is
            ' rejected here before the length pattern runs.
            MessageBox.Show("固定号码格式输入不符合规范！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf myRegex.Match(inputText).Value.Trim().Length = 0 Then
            ' For example, "123456" (six characters) reaches this message, while "0101234567"
            ' passes.
            MessageBox.Show("固定号码格式不正确！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub
    '检查 ： 预约客户联系方式-----手机
    Private Sub TextBox12_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox12.Validating
        Dim inputText As String
        Dim textLength As Integer
        Dim myRegex As Regex
        inputText = Trim(TextBox12.Text)
        textLength = Len(inputText)
        ' 11 digits beginning with 13, 15 or 18.
        myRegex = New Regex("^13[0-9]{1}[0-9]{8}$|^15[0-9]{1}[0-9]{8}$|^18[0-9]{1}[0-9]{8}$")
        ' A blank mobile number is accepted.
        If textLength = 0 Then
            Exit Sub
        ElseIf IsNumeric(inputText) = False Then
            MessageBox.Show("手机号输入不符合规范！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf myRegex.Match(inputText).Value.Trim().Length = 0 Then
            ' "12012345678" is numeric and has 11 digits but starts with 12, so it fails the
            ' pattern and gets the same message as non-numeric input.
            MessageBox.Show("手机号输入不符合规范！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Exit Sub
        End If
    End Sub

End Class
