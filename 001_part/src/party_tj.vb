' Windows form that reports notification and attendance figures for one member id. On load it runs
' four count queries against members_partyxx, each on its own open and close of a shared
' connection, and the Finally block disposes that connection. It then writes each count and its
' share of the total into Label1. Button1 only closes the form.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Public Class party_tj
    Public MemberId As Integer
    Dim basicObj As New Basic
    ''' <summary>
    ''' The id passed here filters every count query run in Load.
    ''' </summary>
    Public Sub New(ByVal txtValue As Integer)
        InitializeComponent()
        MemberId = txtValue
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub party_tj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DNS As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim rs As OleDbDataReader
        ' Each count starts at 0, so a query that returns no row shows as 0.
        Dim al, ah, al0, allz, allx As Integer
        SQL = ""
        al = 0
        al0 = 0
        allz = 0
        ah = 0
        allx = 0

        Try
        DNS.Open()
        SQL = "select count(*) from members_partyxx where id_id=?"
        CMD = New OleDbCommand(SQL, DNS)
        ' OleDb binds "?" placeholders by position, so the parameter name given here is not what
        ' matches it.
        CMD.Parameters.AddWithValue("@id_id", MemberId)
        rs = CMD.ExecuteReader
        If rs.Read Then
            ' Option Strict Off allows the reader's Object value to convert to Integer implicitly.
            al = rs.Item(0)
        End If
        DNS.Close()

        DNS.Open()
        SQL = "select count(*) from members_partyxx where id_zt=0 and  id_id=?"
        CMD = New OleDbCommand(SQL, DNS)
        CMD.Parameters.AddWithValue("@id_id", MemberId)
        rs = CMD.ExecuteReader
        If rs.Read Then
            al0 = rs.Item(0)
        End If
        DNS.Close()
        ' Rows whose id_zt is not 0 are counted as notified. For example, with 10 total and 3
        ' unnotified, this gives 7.
        allz = al - al0

        DNS.Open()
        SQL = "select count(*) from members_partyxx where id_need=1 and  id_id=?"
        CMD = New OleDbCommand(SQL, DNS)
        CMD.Parameters.AddWithValue("@id_id", MemberId)
        rs = CMD.ExecuteReader
        If rs.Read Then
            ah = rs.Item(0)
        End If
        DNS.Close()


        DNS.Open()
        SQL = "select count(*) from members_partyxx where id_come=1 and  id_id=?"
        CMD = New OleDbCommand(SQL, DNS)
        CMD.Parameters.AddWithValue("@id_id", MemberId)
        rs = CMD.ExecuteReader
        If rs.Read Then
            allx = rs.Item(0)
        End If
        DNS.Close()
        Finally
            DNS.Dispose()
        End Try

        Label1.Text = "本次活动通知的总共人数：" & al & vbLf & vbLf
        ' Each share is the count divided by the total. For example, with 3 of 10,
        ' FormatPercent(0.3, 2) gives 30.00%.
        Label1.Text = Label1.Text & "未通知会员人数：" & al0 & "占总人数" & FormatPercent(al0 / al, 2) & vbLf & vbLf
        Label1.Text = Label1.Text & "已通知会员人数：" & allz & "占总人数" & FormatPercent(allz / al, 2) & vbLf & vbLf
        Label1.Text = Label1.Text & "愿意参加的人数：" & ah & "占总人数" & FormatPercent(ah / al, 2) & vbLf & vbLf
        Label1.Text = Label1.Text & "实际参加的人数：" & allx & "占总人数" & FormatPercent(allx / al, 2) & vbLf & vbLf

    End Sub
End Class
