' Event handlers for the member detail form. Most toolbar and button clicks open a modal child
' form built from the shared MemberId, after passing it through SetMid; the print button first
' checks basic.right_print. ComboBox27, ComboBox28 and ComboBox29 form a cascade: choosing a node
' in one queries members_ads for that node's children and binds them to the next box, with a
' leading "--不限--" row whose NodeID is 0. Paired check boxes enable or disable the controls they
' govern and turn blue while checked. The remaining handlers position the scroll bar and panel,
' run the bgwLogin worker so that WholeLogin executes on the form's thread, and pass text boxes
' through basic.ToDBC when they lose focus.
Imports System.ComponentModel

Partial Public Class MemberInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses in this file attach to these controls, and
    ''' assigning a different control to one of these fields moves its handlers to that control.
    ''' </summary>
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckedListBox9 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Only a return value of exactly 1 opens the print form. Any other value, such as 0 or a
        ' negative number, falls through to the message box and no form is created.
        If basic.right_print(Login_UserId) = 1 Then
            Dim nextForm As member_print = New member_print(MemberId)
            SetMid(nextForm)
            nextForm.ShowDialog()
        Else
            MessageBox.Show("您没有打印功能权限!", "Contoso婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton6.Click
        Me.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' As in the other click handlers here, the child form receives MemberId through its
        ' constructor and is shown modally, so this handler returns only after the user closes
        ' that form.
        Dim nextForm As member_party = New member_party(MemberId)
        SetMid(nextForm)
        nextForm.ShowDialog()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Dim nextForm As SMS_SendMessage = New SMS_SendMessage(MemberId)
        SetMid(nextForm)
        nextForm.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim nextForm As memberinfo_SMS = New memberinfo_SMS(MemberId)
        SetMid(nextForm)
        nextForm.ShowDialog()
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim nextForm As member_log = New member_log(MemberId)
        SetMid(nextForm)
        nextForm.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim nextForm As member_yj_user = New member_yj_user(MemberId)
        SetMid(nextForm)
        nextForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills the second level of the cascade from the NodeID chosen in ComboBox27, querying
    ''' members_ads for the rows whose parentid equals that NodeID.
    ''' </summary>
    Private Sub ComboBox27_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox27.SelectedIndexChanged
        Dim SqlConnection As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim DataAdapter As OleDb.OleDbDataAdapter
        Dim DataSet3 As DataSet
        Dim strSql As String = ""
        ' Choosing the NodeID 0 placeholder skips the query. ComboBox28 is unbound and given a
        ' single "--不限--" text item, and the connection created above is never opened on this
        ' path.
        If ComboBox27.SelectedValue = 0 Then
            ComboBox28.DataSource = Nothing
            ComboBox28.Items.Insert(0, "--不限--")
            ComboBox28.SelectedIndex = 0
            Exit Sub
        End If
        SqlConnection.Open()

        ' Node_class ascending fixes the order in which the child nodes are listed.
        strSql = "select * from members_ads where parentid=? order by Node_class asc"
        '取数据源
        DataAdapter = New OleDb.OleDbDataAdapter(strSql, SqlConnection)
        ' OleDb binds parameters by position rather than by name, so the single ? receives the
        ' selected NodeID whatever name is passed here.
        DataAdapter.SelectCommand.Parameters.AddWithValue("?", ComboBox27.SelectedValue)
        DataSet3 = New DataSet()
        ' Fill creates f_diqu as the only table in the new DataSet, so Tables(0) below and dt
        ' refer to the same table.
        DataAdapter.Fill(DataSet3, "f_diqu")

        Dim dt As New DataTable 'Dtable不要遗漏
        Dim dr As DataRow
        dt = DataSet3.Tables("f_diqu")
        ' The placeholder row takes the table's own schema, so the query must return NodeID and
        ' NodeName columns or these assignments throw.
        dr = DataSet3.Tables(0).NewRow
        dr.Item("NodeID") = 0
        dr.Item("NodeName") = "--不限--"
        ' The string "0" converts to index 0, so the placeholder comes first and becomes the
        ' initial selection once bound. For example, children A and B give rows [--不限--, A, B]
        ' with values [0, A's NodeID, B's NodeID].
        DataSet3.Tables(0).Rows.InsertAt(dr, "0")

        ' DisplayMember and ValueMember are set before DataSource so the binding uses NodeName as
        ' text and NodeID as SelectedValue from the start. Binding can raise ComboBox28's
        ' SelectedIndexChanged; with the placeholder selected, that handler stops at its 0 check.
        ComboBox28.DisplayMember = "NodeName"
        ComboBox28.ValueMember = "NodeID"
        ComboBox28.DataSource = dt
        SqlConnection.Close()
    End Sub

    ''' <summary>
    ''' Third level of the cascade: it runs the same query for the NodeID chosen in ComboBox28 and
    ''' binds the result, with its own placeholder row, to ComboBox29.
    ''' </summary>
    Private Sub ComboBox28_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox28.SelectedIndexChanged
        Dim SqlConnection As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim DataAdapter As OleDb.OleDbDataAdapter
        Dim DataSet3 As DataSet
        Dim strSql As String = ""
        ' Unlike the ComboBox27 handler, a 0 selection returns without touching ComboBox29, which
        ' keeps the rows it last held.
        If ComboBox28.SelectedValue = 0 Then
            Exit Sub
        End If
        SqlConnection.Open()

        strSql = "select * from members_ads where parentid=? order by Node_class asc"
        '取数据源
        DataAdapter = New OleDb.OleDbDataAdapter(strSql, SqlConnection)
        DataAdapter.SelectCommand.Parameters.AddWithValue("?", ComboBox28.SelectedValue)
        DataSet3 = New DataSet()
        DataAdapter.Fill(DataSet3, "f_diqu")

        Dim dt As New DataTable 'Dtable不要遗漏
        Dim dr As DataRow
        dt = DataSet3.Tables("f_diqu")
        dr = DataSet3.Tables(0).NewRow
        dr.Item("NodeID") = 0
        dr.Item("NodeName") = "--不限--"
        DataSet3.Tables(0).Rows.InsertAt(dr, "0")

        ComboBox29.DisplayMember = "NodeName"
        ComboBox29.ValueMember = "NodeID"
        ComboBox29.DataSource = dt
        SqlConnection.Close()
    End Sub

    ''' <summary>
    ''' Handlers of this shape keep the governed controls' Enabled state equal to the check box's
    ''' Checked state, and colour the check box blue when checked and black otherwise. Here
    ''' CheckBox6 governs TextBox26 and TextBox27.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            TextBox26.Enabled = True
            TextBox27.Enabled = True
            CheckBox6.ForeColor = Color.Blue
        Else
            TextBox26.Enabled = False
            TextBox27.Enabled = False
            CheckBox6.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' CheckBox2 governs TextBox24 and TextBox25, which are also passed through ToDBC when focus
    ''' leaves them.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            TextBox24.Enabled = True
            TextBox25.Enabled = True
            CheckBox2.ForeColor = Color.Blue
        Else
            TextBox24.Enabled = False
            TextBox25.Enabled = False
            CheckBox2.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            ComboBox26.Enabled = True
            CheckBox3.ForeColor = Color.Blue
        Else
            ComboBox26.Enabled = False
            CheckBox3.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' CheckBox13 changes only its own colour and enables or disables no control here.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked Then
            CheckBox13.ForeColor = Color.Blue
        Else
            CheckBox13.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked Then
            ComboBox25.Enabled = True
            CheckBox14.ForeColor = Color.Blue
        Else
            ComboBox25.Enabled = False
            CheckBox14.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            ComboBox24.Enabled = True
            CheckBox4.ForeColor = Color.Blue
        Else
            ComboBox24.Enabled = False
            CheckBox4.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            CheckedListBox1.Enabled = True
            CheckBox5.ForeColor = Color.Blue
        Else
            CheckedListBox1.Enabled = False
            CheckBox5.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        If CheckBox17.Checked Then
            CheckedListBox2.Enabled = True
            CheckBox17.ForeColor = Color.Blue
        Else
            CheckedListBox2.Enabled = False
            CheckBox17.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckedListBox3.Enabled = True
            CheckBox7.ForeColor = Color.Blue
        Else
            CheckedListBox3.Enabled = False
            CheckBox7.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            CheckedListBox4.Enabled = True
            CheckBox8.ForeColor = Color.Blue
        Else
            CheckedListBox4.Enabled = False
            CheckBox8.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            CheckedListBox5.Enabled = True
            CheckBox9.ForeColor = Color.Blue
        Else
            CheckedListBox5.Enabled = False
            CheckBox9.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then
            CheckedListBox6.Enabled = True
            CheckBox10.ForeColor = Color.Blue
        Else
            CheckedListBox6.Enabled = False
            CheckBox10.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked Then
            CheckedListBox7.Enabled = True
            CheckBox11.ForeColor = Color.Blue
        Else
            CheckedListBox7.Enabled = False
            CheckBox11.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            CheckedListBox8.Enabled = True
            CheckBox12.ForeColor = Color.Blue
        Else
            CheckedListBox8.Enabled = False
            CheckBox12.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' CheckBox15 switches all three cascade levels together, so one level is never editable while
    ''' another is locked.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked Then
            ComboBox27.Enabled = True
            ComboBox28.Enabled = True
            ComboBox29.Enabled = True
            CheckBox15.ForeColor = Color.Blue
        Else
            ComboBox27.Enabled = False
            ComboBox28.Enabled = False
            ComboBox29.Enabled = False
            CheckBox15.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If CheckBox16.Checked Then
            CheckedListBox9.Enabled = True
            CheckBox16.ForeColor = Color.Blue
        Else
            CheckedListBox9.Enabled = False
            CheckBox16.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Keeps VScrollBar1 at the right edge. Its x is the client width minus 17 and its y stays at
    ''' 25, so a client width of 800 places it at (783, 25).
    ''' </summary>
    Private Sub MemberInfo_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        VScrollBar1.Location = New Point(Me.ClientSize.Width - 17, 25)
    End Sub

    Private Sub bgwLogin_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwLogin.DoWork
        Dim bgWorker As BackgroundWorker
        ' TryCast yields Nothing instead of throwing when sender is not a BackgroundWorker, and
        ' WholeLogin would then receive Nothing. Control.Invoke is synchronous, so the worker
        ' thread waits here until WholeLogin has finished on the form's thread.
        bgWorker = TryCast(sender, BackgroundWorker)
        ' A ToolStripProgressBar's Value must lie between its Minimum and Maximum, or the
        ' assignment throws. 160 therefore needs a Maximum of at least 160.
        ' The controls are filled on the form's own thread: Mono's controls are not thread-safe.
        Me.Invoke(Sub()
                      ToolStripProgressBar1.Value = 160
                      Call WholeLogin(bgWorker)
                  End Sub)
    End Sub

    Private Sub bgwLogin_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwLogin.ProgressChanged
        ' The bar shows count + 1 and ignores e.ProgressPercentage. count + 1 must lie between the
        ' bar's Minimum and Maximum for this assignment to succeed.
        ToolStripProgressBar1.Value = count + 1
    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        ' Moves Panel1 opposite to the scroll position. A NewValue of 120 sets Top to -120, which
        ' lifts the panel 120 pixels and brings its lower part into view.
        Panel1.Top = 0 - e.NewValue
    End Sub

    ''' <summary>
    ''' Opens the photo from the first row the reader returns with id_class 1 for this member. If no
    ''' row matches, nothing is shown and no message appears.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim sqlConnection As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim objCmd As OleDb.OleDbCommand
        Dim objDr As OleDb.OleDbDataReader
        Dim strSql As String = ""
        sqlConnection.Open()

        strSql = "select id from members_photo where id_class=1 and id_num=?"
        objCmd = New OleDb.OleDbCommand(strSql, sqlConnection)
        objCmd.Parameters.AddWithValue("?", MemberId)

        objDr = objCmd.ExecuteReader()

        If objDr.Read Then
            Dim id As Integer
            id = CInt(objDr(0))
            ' ViewPhoto receives both the photo's id from the query and the member's id.
            Dim nextform As ViewPhoto = New ViewPhoto(id, MemberId)
            SetMid(nextform)
            nextform.ShowDialog()

        End If
        ' The connection is closed only after ViewPhoto's modal dialog returns, so it stays open
        ' while the photo is on screen.
        sqlConnection.Close()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim nextform As member_order = New member_order(MemberId)
        SetMid(nextform)
        nextform.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Dim nextform As caiwu_person = New caiwu_person(MemberId)
        SetMid(nextform)
        nextform.ShowDialog()
    End Sub

    ''' <summary>
    ''' When focus leaves each of these text boxes, its text is replaced by the result of
    ''' basic.ToDBC, so any later read of Text sees the converted value. A disabled box cannot take
    ''' focus, so TextBox24 to TextBox27 are converted only while CheckBox2 or CheckBox6 has them
    ''' enabled.
    ''' </summary>
    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox3.Leave
        TextBox3.Text = basic.ToDBC(TextBox3.Text)
    End Sub

    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.Leave
        TextBox2.Text = basic.ToDBC(TextBox2.Text)
    End Sub

    Private Sub TextBox12_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox12.Leave
        TextBox12.Text = basic.ToDBC(TextBox12.Text)
    End Sub

    Private Sub TextBox13_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox13.Leave
        TextBox13.Text = basic.ToDBC(TextBox13.Text)
    End Sub

    Private Sub TextBox11_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox11.Leave
        TextBox11.Text = basic.ToDBC(TextBox11.Text)
    End Sub

    Private Sub TextBox10_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox10.Leave
        TextBox10.Text = basic.ToDBC(TextBox10.Text)
    End Sub

    Private Sub TextBox15_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox15.Leave
        TextBox15.Text = basic.ToDBC(TextBox15.Text)
    End Sub

    Private Sub TextBox26_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox26.Leave
        TextBox26.Text = basic.ToDBC(TextBox26.Text)
    End Sub

    Private Sub TextBox27_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox27.Leave
        TextBox27.Text = basic.ToDBC(TextBox27.Text)
    End Sub

    Private Sub TextBox24_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox24.Leave
        TextBox24.Text = basic.ToDBC(TextBox24.Text)
    End Sub

    Private Sub TextBox25_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox25.Leave
        TextBox25.Text = basic.ToDBC(TextBox25.Text)
    End Sub
End Class
