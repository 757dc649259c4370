Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' One member's money records: orders (members_order), ledger rows charged or credited to the
''' member (order_uu.id_to) and the member's vouchers (members_vouchers).
''' </summary>
Public Class caiwu_person
    ''' <summary>
    ''' MemberId is set by the constructor before Load runs, and Fill and the ledger query both
    ''' filter by it.
    ''' </summary>
    Public MemberId As Integer
    Dim basic As New Basic

    Public Sub New(ByVal id_num As Integer)
        InitializeComponent()
        MemberId = id_num
    End Sub

    Private Sub caiwu_person_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDbCommand
        Dim reader As OleDbDataReader
        cn.Open()
        cmd = New OleDbCommand("select id_truename from members_user where id_num=?", cn)
        cmd.Parameters.AddWithValue("@id_num", MemberId)
        reader = cmd.ExecuteReader
        If reader.Read Then
            ' The title shows the member's real name only when a members_user row is found;
            ' otherwise the designer title stays.
            Me.Text = reader(0) & "__个人财务"
        End If
        cn.Close()

        ' Mono rebuilds a grid's columns when its handle is made, for a hidden tab when it is first
        ' shown: the grids get their handles before they are filled.
        For Each grid As DataGridView In {DataGridView1, DataGridView2, DataGridView3}
            Dim made As IntPtr = grid.Handle
        Next
        ' Fill binds MemberId as its only parameter, so each query passed to it must have exactly
        ' one "?".
        Dim orders As DataTable = Fill(DataGridView1, "select id_no,id_date,id_pay,id_pay_class,id_money,id_zt from members_order where id_num=? order by id_date desc", _
            {"id_no", "订单编号", "id_date", "下单时间", "id_pay", "支付方式", "id_pay_class", "服务项目", "id_money", "金额", "id_zt", "状态"})
        Dim pars As New List(Of OleDbParameter)
        pars.Add(New OleDbParameter("@id_to", MemberId))
        ' Passing the member id to the shared ledger filler gives grid 2 the same headers, widths
        ' and class names as the ledger form.
        Dim ledger As DataTable = caiwu_manage.FillLedger(DataGridView2, "select id_no,id_date,id_class,id_uu1,id_uu2,id_to,id_fb_num,id_txt from order_uu where id_to=? order by id desc", pars)
        Dim vouchers As DataTable = Fill(DataGridView3, "select id,id_money,id_date1,id_date2,id_zt from members_vouchers where id_class=0 and id_num=? order by id desc", _
            {"id", "编号", "id_money", "金额", "id_date1", "发放时间", "id_date2", "到期时间", "id_zt", "已使用"})

        Dim money, uu1, uu2, vmoney As Double
        For Each row As DataRow In orders.Rows
            money = money + row("id_money")
        Next
        For Each row As DataRow In ledger.Rows
            ' The split matches caiwu_manage.LoadData: id_class 1 adds to top-ups and any other
            ' class adds to SMS charges, both from id_uu1.
            If row("id_class") = 1 Then uu1 = uu1 + row("id_uu1") Else uu2 = uu2 + row("id_uu1")
        Next
        For Each row As DataRow In vouchers.Rows
            vmoney = vmoney + row("id_money")
        Next
        Label1.Text = "订单" & orders.Rows.Count & "笔，共计" & Format(money, "0.00") & "元；充值" & Format(uu1, "0.00") & "元，短信扣费" & Format(uu2, "0.00") & "元；" _
            & "代金券" & vouchers.Rows.Count & "张，共计" & Format(vmoney, "0.00") & "元。"
    End Sub

    Private Function Fill(ByVal grid As DataGridView, ByVal sql As String, ByVal heads() As String) As DataTable
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim da As New OleDbDataAdapter(sql, cn)
        Dim ds As New DataSet
        ' The parameter name does not matter to OleDb, which binds by position, so the member id
        ' fills the single "?" whatever the column is called.
        da.SelectCommand.Parameters.AddWithValue("@id_num", MemberId)
        cn.Open()
        da.Fill(ds)
        cn.Close()
        grid.AllowUserToAddRows = False
        grid.ReadOnly = True
        grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grid.DataSource = ds.Tables(0)
        ' Header texts are set in pairs here, and DataGridView_CellFormatting keys on them.
        ' Renaming a header changes which formatting a column gets.
        For i As Integer = 0 To heads.Length - 1 Step 2
            grid.Columns(heads(i)).HeaderText = heads(i + 1)
        Next
        Return ds.Tables(0)
    End Function

    ''' <summary>
    ''' Grid 2 is not listed because FillLedger attaches its own formatter for the ledger columns.
    ''' </summary>
    Private Sub DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting, DataGridView3.CellFormatting
        Dim grid As DataGridView = sender
        Select Case grid.Columns(e.ColumnIndex).HeaderText
            Case "支付方式"
                e.Value = basic.NumtopayName_CodeXML(e.Value)
            Case "服务项目"
                e.Value = basic.NumtoServiceName_CodeXML(e.Value)
            Case "状态"
                e.Value = basic.OrderState_Code(e.Value)
            Case "已使用"
                ' Only a value of 1 shows as used; anything else shows 否.
                e.Value = IIf(e.Value = 1, "是", "否")
            Case "发放时间", "到期时间"
                e.Value = Format(e.Value, "yyyy-MM-dd")
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
