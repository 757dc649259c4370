Imports System.Drawing.Printing
Imports System.Configuration

''' <summary>
''' Print preview of a member's 入会登记表: heading members_system.id_rhbt, the member's data, the
''' statement id_rhsm and a place to sign. The toolbar's print button prints it.
''' </summary>
Public Class member_print
    Private id_num As Integer
    Private title As String = ""
    Private statement As String = ""
    Private rows As New List(Of String())

    Public Sub New(ByVal id_num As Integer)
        InitializeComponent()
        PreviewPrintButton(Me)
        Me.id_num = id_num
    End Sub

    '每次预览或打印前读取数据
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' BeginPrint runs before every preview and every print, so the member and the
        ' members_system texts are read fresh each time. ReadSheet writes the heading and the
        ' statement back through its ByRef arguments.
        rows = ReadSheet(id_num, "id_rhbt,id_rhsm", True, title, statement)
        statement = statement & vbCrLf & vbCrLf & "会员签名：                          日期：        年      月      日"
    End Sub

    ''' <summary>
    ''' Everything is drawn on one page: HasMorePages is never set, so printing ends after this
    ''' call.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintTextUnits(e.Graphics, PrintDocument1)
        DrawSheet(e.Graphics, e.MarginBounds, title, rows, statement)
    End Sub

    ''' <summary>
    ''' Reads the heading (and statement) from members_system and the member with this number as
    ''' label/value rows: two pairs a row, or one pair for long texts. full adds name and contacts.
    ''' </summary>
    Friend Shared Function ReadSheet(ByVal id_num As Integer, ByVal systemColumns As String, ByVal full As Boolean, ByRef title As String, ByRef statement As String) As List(Of String())
        ' Used only to turn the stored sex, marriage and type codes into names.
        Dim basic As New Basic
        Dim rows As New List(Of String())
        Dim conn As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDb.OleDbCommand
        Dim rs As OleDb.OleDbDataReader
        conn.Open()
        ' systemColumns is pasted into the SQL as written. The first column becomes the title, and
        ' a second column, if present, becomes the statement.
        cmd = New OleDb.OleDbCommand("select " & systemColumns & " from members_system where id=1", conn)
        rs = cmd.ExecuteReader
        If rs.Read Then
            title = rs(0).ToString
            If rs.FieldCount > 1 Then statement = rs(1).ToString
        End If
        ' This reader is closed before the member query runs on the same connection, because an
        ' OleDb connection takes only one open reader at a time.
        rs.Close()
        ' Each subselect swaps a code column for its name from the lookup table. mingzu is matched
        ' on id_num; the others are matched on id.
        cmd = New OleDb.OleDbCommand("select u.*,(select id_name from mingzu where id_num=u.id_mingzu) as n_mingzu,(select id_name from whz_edu where id=u.id_edu) as n_edu," & _
            "(select id_name from whz_work where id=u.id_work) as n_work,(select id_name from whz_money where id=u.id_money) as n_money," & _
            "(select id_name from whz_house where id=u.id_house) as n_house,(select id_name from whz_child where id=u.id_child) as n_child,(select id_name from whz_city where id=u.id_city) as n_city from members_user as u where u.id_num=?", conn)
        ' OleDb binds parameters by position, so this value fills the single ? marker and the name
        ' is not used.
        cmd.Parameters.AddWithValue("@id_num", id_num)
        rs = cmd.ExecuteReader
        ' If no member has this number, no rows are added and the sheet shows only the title and
        ' the closing text.
        If rs.Read Then
            ' DBNull becomes an empty string, Date values are formatted as yyyy-MM-dd, and
            ' anything else goes through ToString.
            Dim v = Function(name As String) If(IsDBNull(rs(name)), "", If(TypeOf rs(name) Is Date, Format(rs(name), "yyyy-MM-dd"), rs(name).ToString))
            rows.Add({"会员编号", v("id_num"), "入会时间", v("id_date")})
            ' Sex, marriage and type pass their raw field to the Basic helpers rather than through
            ' v. With full the sheet has 13 rows; without it, 9.
            If full Then rows.Add({"真实姓名", v("id_truename"), "性别", basic.GetSx_sex(rs("id_sex"))}) Else rows.Add({"性别", basic.GetSx_sex(rs("id_sex")), "婚姻状况", basic.GetSx_mar(rs("id_mar"))})
            rows.Add({"出生日期", v("id_birth"), "年龄", v("id_age")})
            rows.Add({"身高", v("id_high"), "体重", v("id_weight")})
            If full Then rows.Add({"民族", v("n_mingzu"), "婚姻状况", basic.GetSx_mar(rs("id_mar"))}) Else rows.Add({"民族", v("n_mingzu"), "居住地", v("n_city")})
            rows.Add({"学历", v("n_edu"), "职业", v("n_work")})
            rows.Add({"月收入", v("n_money"), "住房情况", v("n_house")})
            If full Then
                rows.Add({"居住地", v("n_city"), "子女情况", v("n_child")})
                rows.Add({"固定号码", v("id_tel"), "手机", v("id_sj")})
                rows.Add({"QQ号码", v("id_qq"), "邮箱", v("id_email")})
                rows.Add({"证件号码", v("id_card"), "所在单位", v("id_company")})
            Else
                rows.Add({"子女情况", v("n_child"), "会员类型", basic.NumtoClassName_CodeXML(rs("id_class"))})
            End If
            ' A row with one pair is drawn by DrawSheet as a label plus a value that spans three
            ' columns.
            rows.Add({"征友要求", v("id_txt")})
            If full Then rows.Add({"备注", v("id_bz")})
        End If
        conn.Close()
        Return rows
    End Function

    ''' <summary>
    ''' Draws the title centred, the rows as a ruled table across the area and the closing text.
    ''' </summary>
    Friend Shared Sub DrawSheet(ByVal g As Graphics, ByVal area As Rectangle, ByVal title As String, ByVal rows As List(Of String()), ByVal foot As String)
        Dim titleFont As New Font("宋体", 20, FontStyle.Bold)
        Dim font As New Font("宋体", 11)
        Dim center As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        Dim left As New StringFormat With {.LineAlignment = StringAlignment.Center}
        ' A row with two pairs fills four cells of a quarter width each, in the order label,
        ' value, label, value. For example, a margin width of 640 gives cells 160 wide.
        Dim w As Single = area.Width / 4
        Dim y As Single = area.Top
        g.DrawString(title, titleFont, Brushes.Black, New RectangleF(area.Left, y, area.Width, 50), center)
        ' The title sits in a band 50 high, and 60 is added so there is a 10-unit gap before the
        ' table.
        y += 60
        For Each r As String() In rows
            Dim h As Single = 32
            If r.Length = 2 Then h = Math.Max(h, g.MeasureString(r(1), font, CInt(w * 3 - 8)).Height + 12)
            For i As Integer = 0 To r.Length - 1
                ' Only the value cell of a one-pair row is widened to three quarters.
                Dim cell As New RectangleF(area.Left + i * w, y, If(r.Length = 2 And i = 1, w * 3, w), h)
                g.DrawRectangle(Pens.Black, cell.X, cell.Y, cell.Width, cell.Height)
                ' The border is drawn at full size first; the text then sits 4 inside it on each
                ' side.
                cell.Inflate(-4, 0)
                ' Even indexes are labels and are centred; odd indexes are values, left-aligned
                ' and vertically centred.
                g.DrawString(r(i), font, Brushes.Black, cell, If(i Mod 2 = 0, center, left))
            Next
            y += h
        Next
        ' The closing text starts 20 below the table and may use the rest of the area. An empty
        ' foot, as member_print_da passes, is skipped.
        If foot <> "" Then g.DrawString(foot, font, Brushes.Black, New RectangleF(area.Left, y + 20, area.Width, area.Bottom - y - 20))
    End Sub
End Class
