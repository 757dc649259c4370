' Stands in for the SMS gateway's SOAP service (SmsService.asmx, namespace http://tempuri.org/):
' the operations the main program calls (SendEx, GetBalance, QuerySmsEx, SetPassword), answered
' from plain text files in the state folder:
'   accounts.txt  user id TAB password TAB balance (messages left); seeded when missing
'   sent.txt      one line per message sent: number TAB text
'   sentlog.txt   batch id TAB user id TAB number TAB time TAB SendTime asked TAB paid TAB text
'   inbox.txt     messages waiting to be received: phone TAB text; QuerySmsEx hands each out once
'   received.txt  the messages handed out: UpSmsID TAB user id TAB phone TAB time TAB text
' Tabs, line breaks and backslashes inside a text are written as \t \r \n \\.
' Result codes: 0 done; -1 unknown user id or wrong password; -2 balance too low; -3 no number.
Public Class SmsGateway
    Public Const Ns As String = "http://tempuri.org/"

    Private Class Account
        Public Id As String
        Public Password As String
        Public Balance As Integer
    End Class

    Public ReadOnly Folder As String
    Private ReadOnly _seedId As String
    Private ReadOnly _seedPassword As String
    Private ReadOnly _seedBalance As Integer
    Private ReadOnly _serviceNumber As String
    Private Shared ReadOnly Utf8 As New UTF8Encoding(False)

    Public Sub New(ByVal folder As String, ByVal seedId As String, ByVal seedPassword As String, ByVal seedBalance As Integer, ByVal serviceNumber As String)
        Me.Folder = folder
        _seedId = seedId
        _seedPassword = seedPassword
        _seedBalance = seedBalance
        _serviceNumber = serviceNumber
        Accounts()
    End Sub

    Public Function Invoke(ByVal op As String, ByVal a As XmlElement, ByVal w As XmlWriter) As String
        Select Case op
            Case "SendEx"
                Return SendEx(Arg(a, "UserId"), Arg(a, "Password"), If(Arg(a, "MsgContent"), ""), If(Arg(a, "DestNumber"), ""), Arg(a, "SendTime"), Arg(a, "BatchSendID"), w)
            Case "GetBalance"
                Dim acc As Account = Find(Accounts(), Arg(a, "UserId"), Arg(a, "Password"))
                Dim balance As String = If(acc Is Nothing, "-1", CStr(acc.Balance))
                w.WriteElementString("GetBalanceResult", Ns, balance)
                Return "user=" & Arg(a, "UserId") & " -> " & balance
            Case "QuerySmsEx"
                Return QuerySmsEx(Arg(a, "UserId"), Arg(a, "Password"), w)
            Case "SetPassword"
                Dim list As List(Of Account) = Accounts()
                Dim acc As Account = Find(list, Arg(a, "UserId"), Arg(a, "OldPassword"))
                If acc IsNot Nothing Then
                    acc.Password = If(Arg(a, "NewPassword"), "")
                    Save(list)
                End If
                Dim result As String = If(acc Is Nothing, "-1", "0")
                w.WriteElementString("SetPasswordResult", Ns, result)
                Return "user=" & Arg(a, "UserId") & " -> " & result
        End Select
        Throw New SoapFault("the SMS gateway stub has no operation " & op)
    End Function

    Private Function SendEx(ByVal userId As String, ByVal password As String, ByVal text As String, ByVal dest As String, ByVal sendTime As String, ByVal batch As String, ByVal w As XmlWriter) As String
        Dim list As List(Of Account) = Accounts()
        Dim acc As Account = Find(list, userId, password)
        Dim pay As Integer = Pages(text)
        Dim result As Integer = 0
        Dim desc As String = ""
        If acc Is Nothing Then
            result = -1
            desc = "unknown user id or wrong password"
        ElseIf dest.Trim() = "" Then
            result = -3
            desc = "no destination number"
        ElseIf acc.Balance < pay Then
            result = -2
            desc = "balance " & acc.Balance & " is less than " & pay
        End If
        If result = 0 Then
            acc.Balance -= pay
            Save(list)
            If String.IsNullOrEmpty(batch) Then batch = "B" & (Lines("sentlog.txt").Count + 1).ToString("000000")
            Append("sent.txt", dest & vbTab & Esc(text))
            Append("sentlog.txt", String.Join(vbTab, batch, userId, dest, Now.ToString("yyyy-MM-dd HH:mm:ss"), Esc(sendTime), CStr(pay), Esc(text)))
        Else
            pay = 0
            batch = ""
        End If
        w.WriteStartElement("SendExResult", Ns)
        w.WriteElementString("PayCount", Ns, CStr(pay))
        w.WriteElementString("BlackWords", Ns, "")
        w.WriteElementString("ErrorMobiles", Ns, If(result = -3, dest, ""))
        w.WriteElementString("BlackMobiles", Ns, "")
        w.WriteElementString("BatchSendID", Ns, batch)
        w.WriteElementString("Result", Ns, CStr(result))
        w.WriteElementString("ErrorDesc", Ns, desc)
        w.WriteEndElement()
        Return "user=" & userId & " dest=" & dest & " -> Result " & result & " PayCount " & pay & If(acc Is Nothing, "", " balance " & acc.Balance)
    End Function

    Private Function QuerySmsEx(ByVal userId As String, ByVal password As String, ByVal w As XmlWriter) As String
        Dim acc As Account = Find(Accounts(), userId, password)
        Dim waiting As New List(Of String)
        If acc IsNot Nothing Then
            waiting = Lines("inbox.txt")
            If waiting.Count > 0 Then File.WriteAllText(Path.Combine(Folder, "inbox.txt"), "", Utf8)
        End If
        w.WriteStartElement("QuerySmsExResult", Ns)
        w.WriteElementString("Result", Ns, If(acc Is Nothing, "-1", "0"))
        w.WriteElementString("ErrorDesc", Ns, If(acc Is Nothing, "unknown user id or wrong password", ""))
        w.WriteElementString("Count", Ns, CStr(waiting.Count))
        If waiting.Count > 0 Then
            Dim firstId As Integer = Lines("received.txt").Count + 1
            w.WriteStartElement("Sms", Ns)
            For i As Integer = 0 To waiting.Count - 1
                Dim tab As Integer = waiting(i).IndexOf(vbTab)
                Dim phone As String = If(tab < 0, waiting(i), waiting(i).Substring(0, tab)).Trim()
                Dim text As String = If(tab < 0, "", waiting(i).Substring(tab + 1))
                Dim id As String = "U" & (firstId + i).ToString("000000")
                Dim time As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
                w.WriteStartElement("UpSms", Ns)
                w.WriteElementString("UpSmsID", Ns, id)
                w.WriteElementString("MobileNum", Ns, phone)
                w.WriteElementString("DestTermID", Ns, _serviceNumber)
                w.WriteElementString("SubNumber", Ns, "")
                w.WriteElementString("MsgContent", Ns, text)
                w.WriteElementString("UpSmsDate", Ns, time)
                w.WriteEndElement()
                Append("received.txt", String.Join(vbTab, id, userId, phone, time, Esc(text)))
            Next
            w.WriteEndElement()
        End If
        w.WriteEndElement()
        Return "user=" & userId & " -> Result " & If(acc Is Nothing, "-1", "0") & " Count " & waiting.Count
    End Function

    ' Billed messages for one text: 67 characters in the first, 65 in each further one.
    Private Shared Function Pages(ByVal text As String) As Integer
        If text.Length <= 67 Then Return 1
        Return 1 + CInt(Math.Ceiling((text.Length - 67) / 65))
    End Function

    ' Reads accounts.txt, writing the seed account first when the file does not exist.
    Private Function Accounts() As List(Of Account)
        If Not File.Exists(Path.Combine(Folder, "accounts.txt")) Then
            Save(New List(Of Account) From {New Account With {.Id = _seedId, .Password = _seedPassword, .Balance = _seedBalance}})
        End If
        Dim list As New List(Of Account)
        For Each line As String In Lines("accounts.txt")
            Dim f() As String = line.Split(vbTab(0))
            If f.Length >= 3 Then list.Add(New Account With {.Id = f(0), .Password = f(1), .Balance = CInt(f(2))})
        Next
        Return list
    End Function

    Private Sub Save(ByVal list As List(Of Account))
        Dim text As New StringBuilder
        For Each acc As Account In list
            text.Append(acc.Id & vbTab & acc.Password & vbTab & acc.Balance & vbLf)
        Next
        Dim file As String = Path.Combine(Folder, "accounts.txt")
        IO.File.WriteAllText(file & ".new", text.ToString(), Utf8)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        IO.File.Move(file & ".new", file)
    End Sub

    Private Shared Function Find(ByVal list As List(Of Account), ByVal id As String, ByVal password As String) As Account
        For Each acc As Account In list
            If acc.Id = id AndAlso acc.Password = password Then Return acc
        Next
        Return Nothing
    End Function

    ' The file's non-empty lines (none when it does not exist).
    Private Function Lines(ByVal name As String) As List(Of String)
        Dim list As New List(Of String)
        Dim file As String = Path.Combine(Folder, name)
        If Not IO.File.Exists(file) Then Return list
        For Each line As String In IO.File.ReadAllLines(file, Utf8)
            If line.Trim() <> "" Then list.Add(line)
        Next
        Return list
    End Function

    Private Sub Append(ByVal name As String, ByVal line As String)
        File.AppendAllText(Path.Combine(Folder, name), line & vbLf, Utf8)
    End Sub

    Private Shared Function Esc(ByVal text As String) As String
        If text Is Nothing Then Return ""
        Return text.Replace("\", "\\").Replace(vbTab, "\t").Replace(vbCr, "\r").Replace(vbLf, "\n")
    End Function
End Class
