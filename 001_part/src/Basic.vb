Imports System.Data.OleDb
Imports System.Configuration
Imports System.Xml

''' <summary>
''' Shared helpers of the forms: operator rights, code-to-name lookups for grid display, SMS
''' segment count, ledger numbers and full-width input clean-up.
''' </summary>
Public Class Basic
#Region "规范录入数据"
    ''' <summary>
    ''' Full-width characters (U+FF01 to U+FF5E) become their half-width forms and the ideographic
    ''' space becomes a plain space. Shared, because reg calls it through a field it never assigns.
    ''' </summary>
    Public Shared Function ToDBC(ByVal input As String) As String
        If input Is Nothing Then
            Return ""
        End If
        Dim c As Char() = input.ToCharArray()
        For i As Integer = 0 To c.Length - 1
            If AscW(c(i)) = &H3000 Then
                c(i) = ChrW(32)
            ElseIf AscW(c(i)) >= &HFF01 And AscW(c(i)) <= &HFF5E Then
                c(i) = ChrW(AscW(c(i)) - &HFEE0)
            End If
        Next
        Return New String(c)
    End Function
#End Region
#Region "权限"
    ''' <summary>
    ''' 1 when the operator may print (members_admin.id_a1, 打印报表); 0 when not or no such operator.
    ''' </summary>
    Function right_print(ByVal userId As Integer) As Integer
        Return AdminFlag("id_a1", userId)
    End Function
    ''' <summary>
    ''' 1 when the operator hears the interface sounds. Kept in members_admin.id_a14, the first of
    ''' the flags the database upgrade adds that no rights box uses.
    ''' </summary>
    Function Listen_right(ByVal userId As Integer) As Integer
        Return AdminFlag("id_a14", userId)
    End Function
    Private Function AdminFlag(ByVal column As String, ByVal userId As Integer) As Integer
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        AdminFlag = 0
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        cmd = New OleDb.OleDbCommand("select " & column & " from members_admin where id=?", conn)
        cmd.Parameters.AddWithValue("@id", userId)
        reader = cmd.ExecuteReader
        If reader.Read Then
            If Not reader.IsDBNull(0) Then
                AdminFlag = reader(0)
            End If
        End If
        conn.Close()
    End Function
#End Region
#Region "代码转名称"
    ''' <summary>
    ''' 红娘 name: members_admin.admin_name of the operator id; "" when unknown.
    ''' </summary>
    Function ManageNumToName_Code(ByVal id As Object) As String
        Return TableName("select admin_name from members_admin where id=?", id)
    End Function
    ''' <summary>
    ''' Member type name from xml\ClassList.xml (members_dj, rewritten at every Main load).
    ''' </summary>
    Function NumtoClassName_CodeXML(ByVal id As Object) As String
        Return XmlName("ClassList.xml", id)
    End Function
    ''' <summary>
    ''' Payment name from xml\orderpay.xml (order_pay).
    ''' </summary>
    Function NumtopayName_CodeXML(ByVal id As Object) As String
        Return XmlName("orderpay.xml", id)
    End Function
    ''' <summary>
    ''' Service name from xml\orderservice.xml (order_service).
    ''' </summary>
    Function NumtoServiceName_CodeXML(ByVal id As Object) As String
        Return XmlName("orderservice.xml", id)
    End Function
    ''' <summary>
    ''' Member status name. No program writes a status list file, so it is read from whz_pass.
    ''' </summary>
    Function NumtoStateName_CodeXML(ByVal id As Object) As String
        Return TableName("select id_name from whz_pass where id=?", id)
    End Function
    ''' <summary>
    ''' 'm' 男, 'f' 女; anything else is shown as it is.
    ''' </summary>
    Function GetSx_sex(ByVal sex As Object) As String
        Select Case Convert.ToString(sex)
            Case "m"
                Return "男"
            Case "f"
                Return "女"
        End Select
        Return Convert.ToString(sex)
    End Function
    ''' <summary>
    ''' Marriage name from whz_mar.
    ''' </summary>
    Function GetSx_mar(ByVal id As Object) As String
        Return TableName("select id_name from whz_mar where id=?", id)
    End Function
    ''' <summary>
    ''' Order state name from order_zt (1 进行中, 3 成功).
    ''' </summary>
    Function OrderState_Code(ByVal id As Object) As String
        Return TableName("select id_name from order_zt where id=?", id)
    End Function
    ''' <summary>
    ''' 处理情况 of a meeting (members_yj.id_all_zt): 0 none yet, 1 under way, 2 both agreed,
    ''' 3 ended by a refusal.
    ''' </summary>
    Function NumtoyjztName_Code(ByVal st As Integer) As String
        Select Case st
            Case 0
                Return "未处理"
            Case 1
                Return "处理中"
            Case 2
                Return "约见成功"
            Case 3
                Return "约见结束"
        End Select
        Return ""
    End Function
    Private Function TableName(ByVal sql As String, ByVal id As Object) As String
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        TableName = ""
        If IsDBNull(id) Or id Is Nothing Then
            Exit Function
        End If
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        cmd = New OleDb.OleDbCommand(sql, conn)
        cmd.Parameters.AddWithValue("@id", CInt(id))
        reader = cmd.ExecuteReader
        If reader.Read Then
            If Not reader.IsDBNull(0) Then
                TableName = reader(0)
            End If
        End If
        conn.Close()
    End Function
    ''' <summary>
    ''' Reads info of the list element whose id matches, from a GB2312 file under xml\ of the
    ''' startup folder; "" when the id is not listed.
    ''' </summary>
    Private Function XmlName(ByVal file As String, ByVal id As Object) As String
        Dim xmlDoc As New XmlDocument()
        XmlName = ""
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Application.StartupPath & "\xml\" & file)
        For Each node As XmlElement In xmlDoc.SelectNodes("//list")
            If node.GetAttribute("id") = Convert.ToString(id) Then
                Return node.GetAttribute("info")
            End If
        Next
    End Function
#End Region
#Region "短信"
    ''' <summary>
    ''' Number of SMS a text costs: the first holds 67 characters, each further one 65.
    ''' </summary>
    Function getPageCount(ByVal text As String) As Integer
        Dim n As Integer = Len(text)
        If n <= 67 Then
            Return 1
        End If
        Return 1 + Math.Ceiling((n - 67) / 65)
    End Function
    ''' <summary>
    ''' Next order_uu.id_no: today's yyyyMMdd followed by a four-digit count, as member_order's
    ''' Card_id does for members_order.
    ''' </summary>
    Function Card_id_uu() As Double
        Dim strSQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim reader As OleDb.OleDbDataReader
        Dim strDate As String
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        strDate = Format(Date.Today, "yyyy''MM''dd")
        Card_id_uu = CDbl(strDate & "0001")
        conn.Open()
        strSQL = "select max(id_no) from order_uu"
        cmd = New OleDb.OleDbCommand(strSQL, conn)
        reader = cmd.ExecuteReader
        If reader.Read Then
            If Not reader.IsDBNull(0) Then
                If Strings.Left(CStr(reader(0)), 8) = strDate Then
                    Card_id_uu = reader(0) + 1
                End If
            End If
        End If
        conn.Close()
    End Function
#End Region
End Class
