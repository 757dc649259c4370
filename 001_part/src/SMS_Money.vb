' Shows the SMS account balance when the form loads. If a network is available, it reads the SMS
' user id, password and business type from the settings row of members_system. It passes them to
' the SMS web service's GetBalance and puts the returned string into Label2 as it is. Any
' exception, from the database or the service, ends in one generic error message. Button1 closes
' the form.
Option Explicit On

Imports System.Data.OleDb
Imports System.configuration

Public Class SMS_Money

    Private Sub SMS_Money_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable = True Then
                Dim mycmd As OleDbCommand
                Dim mydr As OleDbDataReader

                '连接数据库
                Dim myconn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

                Dim RData, sms_userid, sms_psd As String
                Dim strsql As String = "" '声明SQL语句并赋值

                sms_userid = ""
                sms_psd = ""
                strsql = ""
                Dim sms_biztype As Integer = 0
                Using myconn
                myconn.Open()

                ' Only row id=1 is read. SMS_SubNumber and SMS_Update_userID are selected but not
                ' used, so the reader indexes 0, 1 and 3 depend on this column order.
                strsql = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType,SMS_Update_userID from members_system where id=1"
                mycmd = New OleDbCommand(strsql, myconn)
                mydr = mycmd.ExecuteReader()
                Using mydr
                If mydr.Read Then
                    ' A NULL column keeps the empty-string or zero default set above, so
                    ' GetBalance is still called, then with blank credentials.
                    If mydr.IsDBNull(0) Then
                    Else : sms_userid = mydr(0)
                    End If
                    If mydr.IsDBNull(1) Then
                    Else : sms_psd = mydr(1)
                    End If
                    If mydr.IsDBNull(3) Then
                    Else : sms_biztype = mydr(3)
                    End If
                End If
                End Using
                myconn.Close()
                End Using
                Dim sms As New com._jalvobex.sms.SmsService
                RData = sms.GetBalance(sms_userid, sms_psd, sms_biztype)
                Me.Label2.Text = RData
            Else
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("短信操作出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
