' Shows the mingzu table in a read-only grid sorted by id_order, and lets the user add, edit,
' delete and reorder its rows. load_data is the one place that queries and formats the grid. Each
' action that changes the table calls it again, so the grid matches the stored rows. Add and edit
' open modal dialogs and reload only when those dialogs return OK. Reordering reads id_num and
' id_order from the selected grid row and rewrites id_order in the database, so the grid order and
' the stored id_order values must stay in step.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_mingzu

    ''' <summary>
    ''' Fills the grid as soon as the form opens, so every button acts on rows loaded from the
    ''' table.
    ''' </summary>
    Private Sub data_mingzu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call load_data()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch each time it is called. A new DataSet is filled and bound,
    ''' replacing the previous binding, and then the display settings and column headers are applied
    ''' again.
    ''' </summary>
    Sub load_data()

        Dim myConnection As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim myDataAdapter As OleDbDataAdapter
        Dim mySql As String = ""
        Dim myDataSet As DataSet

        myConnection.Open()
        ' The ascending id_order sort is the display order that the move-up and move-down buttons
        ' change.
        mySql = "select id_num,id_name,id_order from mingzu order by id_order asc"
        myDataAdapter = New OleDbDataAdapter(mySql, myConnection)
        myDataSet = New DataSet
        myDataAdapter.Fill(myDataSet)
        DataGridView1.DataSource = myDataSet.Tables(0)
        myConnection.Close()

        ' Adding rows in the grid is turned off, so RowCount counts only table rows, and the
        ' buttons use RowCount to detect an empty table.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        DataGridView1.Columns("id_num").HeaderText = "编号"
        ' The widths are given as string literals, which Visual Basic converts to Integer
        ' implicitly.
        DataGridView1.Columns("id_num").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = "民族"
        DataGridView1.Columns("id_name").Width = "90"
        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order is hidden but still bound, so the move buttons can still read it from the
        ' current row's cells.
        DataGridView1.Columns("id_order").Visible = False

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Skips everything when the grid is empty, so CurrentRow is never read without a row.
        If DataGridView1.RowCount > 0 Then
            Dim myConnection As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim mySql As String
            Dim myCmd As OleDbCommand
            Dim myDataReader As OleDbDataReader
            Dim tansuo As Integer = 0
            Dim mytanan As DialogResult
            mytanan = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If mytanan = DialogResult.Yes Then
                Dim idnum As Integer
                idnum = DataGridView1.CurrentRow.Cells("id_num").Value

                myConnection.Open()
                ' Counts the members_user rows that refer to this id. The reader returns a single
                ' row, so tansuo becomes that count, and it stays 0 if nothing is read.
                mySql = "select count(*) from members_user where id_mingzu=" & idnum & ""
                myCmd = New OleDbCommand(mySql, myConnection)
                myDataReader = myCmd.ExecuteReader()
                If myDataReader.Read() Then
                    tansuo = myDataReader(0)
                End If
                myConnection.Close()

                ' The row is deleted only when no member refers to it. Otherwise the user is told,
                ' and nothing is written.
                If tansuo = 0 Then
                    myConnection.Open()
                    mySql = "delete from mingzu where id_num=" & idnum & ""
                    myCmd = New OleDbCommand(mySql, myConnection)
                    myCmd.ExecuteNonQuery()
                    myConnection.Close()
                    Call load_data()
                Else
                    MessageBox.Show("此民族已经在会员数据库中使用，请先调整会员民族再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The add dialog works out the new id and order itself; this form only reloads when the
        ' dialog returns OK.
        Dim _add As New data_mingzu_add
        SetMid(_add)
        If _add.ShowDialog = DialogResult.OK Then
            Call load_data()
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If DataGridView1.RowCount > 0 Then
            Dim idnum As Integer
            idnum = DataGridView1.CurrentRow.Cells("id_num").Value
            ' The edit dialog receives the selected id_num through its constructor.
            Dim _edit As New data_mingzu_edit(idnum)
            SetMid(_edit)
            If _edit.ShowDialog = DialogResult.OK Then
                Call load_data()
            End If
        End If

    End Sub

    '上移
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Swaps the current row with the row above it, which holds the largest id_order below
        ' idorder.
        If DataGridView1.RowCount > 0 Then
            Dim myConnection As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim mySql As String
            Dim myCmd As OleDbCommand
            Dim myDataReader As OleDbDataReader

            Dim idnum, idorderneigh, idorder, idmin As Integer
            idnum = DataGridView1.CurrentRow.Cells("id_num").Value
            idorder = DataGridView1.CurrentRow.Cells("id_order").Value
            ' The neighbour's order is looked up before any update, so it comes from the stored
            ' values as they are now.
            idorderneigh = NeighbourOrder("mingzu", idorder, True)
            ' idmin keeps 1 when min(id_order) comes back null.
            idmin = 1

            myConnection.Open()
            mySql = "select min(id_order) from mingzu"
            myCmd = New OleDbCommand(mySql, myConnection)
            myDataReader = myCmd.ExecuteReader()
            If myDataReader.Read() Then
                If myDataReader.IsDBNull(0) Then
                Else
                    idmin = myDataReader(0)
                End If
            End If
            myConnection.Close()

            ' A row that already holds the smallest id_order is left alone, and nothing is
            ' written.
            If idorder = idmin Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                myConnection.Open()
                ' The current row is parked at 10000 first, so the next update, which matches on
                ' the neighbour's order, cannot change it. Example: with idorder 5 and neighbour
                ' 3, the current row goes from 5 to 10000, the neighbour from 3 to 4, then the
                ' current row from 10000 to 3, so it now sorts before the neighbour.
                mySql = "Update mingzu  set id_order=10000 where id_order=" & idorder & ""
                myCmd = New OleDbCommand(mySql, myConnection)
                myCmd.ExecuteNonQuery()

                ' The neighbour moves to one past its old value, not to idorder, so the two rows
                ' end up next to each other even when there was a gap between their orders.
                mySql = "Update  mingzu set id_order=id_order+1 where id_order=" & idorderneigh & ""
                myCmd = New OleDbCommand(mySql, myConnection)
                myCmd.ExecuteNonQuery()

                ' Gives the row parked in the first step the neighbour's old order.
                mySql = "Update  mingzu set id_order=" & idorderneigh & " where id_order=10000"
                myCmd = New OleDbCommand(mySql, myConnection)
                myCmd.ExecuteNonQuery()

                myConnection.Close()
                Call load_data()
            End If
        End If
    End Sub

    '下移
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Mirror of moving up: swaps with the row below, which holds the smallest id_order above
        ' idorder.
        If DataGridView1.RowCount > 0 Then
            Dim myConnection As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim mySql As String
            Dim myCmd As OleDbCommand
            Dim myDataReader As OleDbDataReader

            Dim idnum, idorderneigh, idorder, idmax As Integer
            idnum = DataGridView1.CurrentRow.Cells("id_num").Value
            idorder = DataGridView1.CurrentRow.Cells("id_order").Value
            idorderneigh = NeighbourOrder("mingzu", idorder, False)
            ' idmax keeps 1 when max(id_order) comes back null.
            idmax = 1

            myConnection.Open()
            mySql = "select max(id_order) from mingzu"
            myCmd = New OleDbCommand(mySql, myConnection)
            myDataReader = myCmd.ExecuteReader()
            If myDataReader.Read() Then
                If myDataReader.IsDBNull(0) Then
                Else
                    idmax = myDataReader(0)
                End If
            End If
            myConnection.Close()

            ' A row that already holds the largest id_order stays where it is.
            If idorder = idmax Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                myConnection.Open()
                ' This is the same parking step as moving up. Example: with idorder 3 and
                ' neighbour 5, the current row goes from 3 to 10000, the neighbour from 5 to 4,
                ' then the current row from 10000 to 5.
                mySql = "Update mingzu set id_order=10000 where id_order=" & idorder & ""
                myCmd = New OleDbCommand(mySql, myConnection)
                myCmd.ExecuteNonQuery()

                mySql = "Update mingzu set id_order=id_order-1 where id_order=" & idorderneigh & ""
                myCmd = New OleDbCommand(mySql, myConnection)
                myCmd.ExecuteNonQuery()

                mySql = "Update mingzu set id_order=" & idorderneigh & " where id_order=10000"
                myCmd = New OleDbCommand(mySql, myConnection)
                myCmd.ExecuteNonQuery()

                myConnection.Close()
                Call load_data()
            End If
        End If
    End Sub

End Class
