' Runs a caller-supplied SQL query when the form loads, adds up five count columns over every
' returned row, and shows each total with its share of the total headcount in Label1. The
' constructor must store the query and message first, since Load reads both.
Imports System.Data.OleDb
Imports System.Configuration
Public Class party_hztj

    Public sql, msg As String

    Private basic As New Basic

    Public Sub New(ByVal txtValue As String, ByVal txtmsg As String)

        '此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        sql = txtValue
        msg = txtmsg

    End Sub

    Private Sub party_hztj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection string is read from the "DNS" entry in the configuration file.
        Dim cnn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim DataReader As OleDbDataReader = Nothing
        RichTextBox1.Text = msg

        Dim all_man, all_no, all_yes, all_need, all_come As Integer

        all_man = 0
        all_no = 0
        all_yes = 0
        all_need = 0
        all_come = 0

        Try
        cnn.Open()
        Dim cmd As New OleDbCommand(sql, cnn)

        ' Each row must supply id_all_man, id_all_no, id_all_yes, id_all_need and id_all_come, and
        ' every row's values are added in.
        DataReader = cmd.ExecuteReader()
        While DataReader.Read()
            all_man += DataReader.Item("id_all_man")
            all_no += DataReader.Item("id_all_no")
            all_yes += DataReader.Item("id_all_yes")
            all_need += DataReader.Item("id_all_need")
            all_come += DataReader.Item("id_all_come")
        End While
        Finally
            ' Closes the reader and connection even when the query throws; the exception still
            ' leaves Load.
            If DataReader IsNot Nothing Then DataReader.Close()
            cnn.Close()
        End Try

        ' A zero total prints the captions without numbers, so no percentage divides by zero.
        If all_man = 0 Then
            Label1.Text = "活动总共人数：" & vbLf & vbLf
            Label1.Text &= "未通知会员人数：" & vbLf & vbLf
            Label1.Text &= "已通知会员人数：" & vbLf & vbLf
            Label1.Text &= "愿意参加的人数：" & vbLf & vbLf
            Label1.Text &= "实际参加的人数：" & vbLf
        Else
            Label1.Text = "活动总共人数：" & all_man & vbLf & vbLf
            ' For example, 3 of 12 members formats as 25.00%.
            Label1.Text &= "未通知会员人数：" & all_no & "占总人数" & FormatPercent(all_no / all_man, 2) & vbLf & vbLf
            Label1.Text &= "已通知会员人数：" & all_yes & "占总人数" & FormatPercent(all_yes / all_man, 2) & vbLf & vbLf
            Label1.Text &= "愿意参加的人数：" & all_need & "占总人数" & FormatPercent(all_need / all_man, 2) & vbLf & vbLf
            Label1.Text &= "实际参加的人数：" & all_come & "占总人数" & FormatPercent(all_come / all_man, 2) & vbLf & vbLf

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
