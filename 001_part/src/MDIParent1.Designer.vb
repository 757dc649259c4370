Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.订单OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.订单管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.订单查询ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.短信ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.发送短信ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.接收短信ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.短信ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.短信管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.短信帐号与设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改短信密码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.查询短信余额ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.财务SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.财务管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.财务充值ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.代金券管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.跟单管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.会员查询ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.约见查询ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.统计分析ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.电脑红娘配对ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.矫正时间ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.数据库ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.downToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.备份数据库ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.restoreToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.导出会员数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.基本数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.等级设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.职业ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.居住地ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.工作地ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.学历ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.收入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.住房情况ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.备车情况ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.民族ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.子女情况ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.相貌自评ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.性格类型ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.订单设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.支付方式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.服务项目ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.工具栏ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.状态栏ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.层叠窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.软件注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.怎么获得正式版ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.重要提示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.软件使用手册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.联系我们ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.访问红豆主页ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.许可协议ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于本系统ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.检查更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.订单OToolStripMenuItem, Me.ViewMenu, Me.短信ToolStripMenuItem, Me.财务SToolStripMenuItem, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.窗口ToolStripMenuItem, Me.帮助HToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.窗口ToolStripMenuItem
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(866, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(59, 20)
        Me.FileMenu.Text = "操作(O)"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.ShowShortcutKeys = False
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.NewToolStripMenuItem.Text = "操作导航(&W)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SaveToolStripMenuItem.Text = "更改密码(&P)"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SaveAsToolStripMenuItem.Text = "更改用户(&U)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem1.Text = "锁定用户(&L)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(174, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ExitToolStripMenuItem.Text = "退出系统(&X)"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripSeparator6, Me.RedoToolStripMenuItem, Me.CutToolStripMenuItem, Me.ToolStripSeparator7, Me.PasteToolStripMenuItem, Me.SelectAllToolStripMenuItem, Me.ToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(59, 20)
        Me.EditMenu.Text = "会员(&M)"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.UndoToolStripMenuItem.Text = "会员管理(&M)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(222, 6)
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RedoToolStripMenuItem.Text = "添加会员档案(&A)"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CutToolStripMenuItem.Text = "打开会员档案(&O)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(222, 6)
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.PasteToolStripMenuItem.Text = "会员档案查询(&Q)"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.SelectAllToolStripMenuItem.Text = "联谊活动通知管理(&N)"
        '
        'ToolStripMenuItem
        '
        Me.ToolStripMenuItem.Name = "ToolStripMenuItem"
        Me.ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem.Text = "会员生日提醒(&B)"
        '
        '订单OToolStripMenuItem
        '
        Me.订单OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.订单管理ToolStripMenuItem, Me.订单查询ToolStripMenuItem})
        Me.订单OToolStripMenuItem.Name = "订单OToolStripMenuItem"
        Me.订单OToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.订单OToolStripMenuItem.Text = "订单(O)"
        '
        '订单管理ToolStripMenuItem
        '
        Me.订单管理ToolStripMenuItem.Name = "订单管理ToolStripMenuItem"
        Me.订单管理ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.订单管理ToolStripMenuItem.Text = "订单管理"
        '
        '订单查询ToolStripMenuItem
        '
        Me.订单查询ToolStripMenuItem.Name = "订单查询ToolStripMenuItem"
        Me.订单查询ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.订单查询ToolStripMenuItem.Text = "订单查询"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.ToolStripSeparator5, Me.StatusBarToolStripMenuItem, Me.ToolStripMenuItemEdit})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ViewMenu.Size = New System.Drawing.Size(59, 20)
        Me.ViewMenu.Text = "约见(&I)"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ToolBarToolStripMenuItem.Text = "约见管理(&I)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(139, 6)
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.StatusBarToolStripMenuItem.Text = "添加约见(&A)"
        '
        'ToolStripMenuItemEdit
        '
        Me.ToolStripMenuItemEdit.Name = "ToolStripMenuItemEdit"
        Me.ToolStripMenuItemEdit.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItemEdit.Text = "查看约见记录"
        '
        '短信ToolStripMenuItem
        '
        Me.短信ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.发送短信ToolStripMenuItem, Me.接收短信ToolStripMenuItem, Me.短信ToolStripMenuItem1, Me.短信管理ToolStripMenuItem})
        Me.短信ToolStripMenuItem.Name = "短信ToolStripMenuItem"
        Me.短信ToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.短信ToolStripMenuItem.Text = "短信(M)"
        '
        '发送短信ToolStripMenuItem
        '
        Me.发送短信ToolStripMenuItem.Name = "发送短信ToolStripMenuItem"
        Me.发送短信ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.发送短信ToolStripMenuItem.Text = "发送短信"
        '
        '接收短信ToolStripMenuItem
        '
        Me.接收短信ToolStripMenuItem.Name = "接收短信ToolStripMenuItem"
        Me.接收短信ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.接收短信ToolStripMenuItem.Text = "接收短信"
        '
        '短信ToolStripMenuItem1
        '
        Me.短信ToolStripMenuItem1.Name = "短信ToolStripMenuItem1"
        Me.短信ToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.短信ToolStripMenuItem1.Text = "短信发送记录与查询"
        '
        '短信管理ToolStripMenuItem
        '
        Me.短信管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.短信帐号与设置ToolStripMenuItem, Me.修改短信密码ToolStripMenuItem, Me.查询短信余额ToolStripMenuItem})
        Me.短信管理ToolStripMenuItem.Name = "短信管理ToolStripMenuItem"
        Me.短信管理ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.短信管理ToolStripMenuItem.Text = "短信管理"
        '
        '短信帐号与设置ToolStripMenuItem
        '
        Me.短信帐号与设置ToolStripMenuItem.Name = "短信帐号与设置ToolStripMenuItem"
        Me.短信帐号与设置ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.短信帐号与设置ToolStripMenuItem.Text = "短信帐号与设置"
        '
        '修改短信密码ToolStripMenuItem
        '
        Me.修改短信密码ToolStripMenuItem.Name = "修改短信密码ToolStripMenuItem"
        Me.修改短信密码ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.修改短信密码ToolStripMenuItem.Text = "修改短信密码"
        '
        '查询短信余额ToolStripMenuItem
        '
        Me.查询短信余额ToolStripMenuItem.Name = "查询短信余额ToolStripMenuItem"
        Me.查询短信余额ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.查询短信余额ToolStripMenuItem.Text = "查询短信余额"
        '
        '财务SToolStripMenuItem
        '
        Me.财务SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.财务管理ToolStripMenuItem, Me.财务充值ToolStripMenuItem, Me.代金券管理ToolStripMenuItem, Me.跟单管理ToolStripMenuItem})
        Me.财务SToolStripMenuItem.Name = "财务SToolStripMenuItem"
        Me.财务SToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.财务SToolStripMenuItem.Text = "财务(D)"
        '
        '财务管理ToolStripMenuItem
        '
        Me.财务管理ToolStripMenuItem.Name = "财务管理ToolStripMenuItem"
        Me.财务管理ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.财务管理ToolStripMenuItem.Text = "财务管理"
        '
        '财务充值ToolStripMenuItem
        '
        Me.财务充值ToolStripMenuItem.Name = "财务充值ToolStripMenuItem"
        Me.财务充值ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.财务充值ToolStripMenuItem.Text = "预付款充值"
        '
        '代金券管理ToolStripMenuItem
        '
        Me.代金券管理ToolStripMenuItem.Name = "代金券管理ToolStripMenuItem"
        Me.代金券管理ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.代金券管理ToolStripMenuItem.Text = "代金券管理"
        '
        '跟单管理ToolStripMenuItem
        '
        Me.跟单管理ToolStripMenuItem.Name = "跟单管理ToolStripMenuItem"
        Me.跟单管理ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.跟单管理ToolStripMenuItem.Text = "跟单管理"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.会员查询ToolStripMenuItem, Me.约见查询ToolStripMenuItem, Me.统计分析ToolStripMenuItem, Me.电脑红娘配对ToolStripMenuItem, Me.ToolStripSeparator9, Me.矫正时间ToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(59, 20)
        Me.ToolsMenu.Text = "工具(&T)"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.OptionsToolStripMenuItem.Text = "会员相册(&O)"
        '
        '会员查询ToolStripMenuItem
        '
        Me.会员查询ToolStripMenuItem.Name = "会员查询ToolStripMenuItem"
        Me.会员查询ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.会员查询ToolStripMenuItem.Text = "会员查询"
        '
        '约见查询ToolStripMenuItem
        '
        Me.约见查询ToolStripMenuItem.Name = "约见查询ToolStripMenuItem"
        Me.约见查询ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.约见查询ToolStripMenuItem.Text = "约见查询"
        '
        '统计分析ToolStripMenuItem
        '
        Me.统计分析ToolStripMenuItem.Name = "统计分析ToolStripMenuItem"
        Me.统计分析ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.统计分析ToolStripMenuItem.Text = "统计分析"
        '
        '电脑红娘配对ToolStripMenuItem
        '
        Me.电脑红娘配对ToolStripMenuItem.Name = "电脑红娘配对ToolStripMenuItem"
        Me.电脑红娘配对ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.电脑红娘配对ToolStripMenuItem.Text = "电脑红娘配对"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(139, 6)
        '
        '矫正时间ToolStripMenuItem
        '
        Me.矫正时间ToolStripMenuItem.Name = "矫正时间ToolStripMenuItem"
        Me.矫正时间ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.矫正时间ToolStripMenuItem.Text = "校正时间"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(59, 20)
        Me.WindowsMenu.Text = "打印(&P)"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.NewWindowToolStripMenuItem.Text = "打印入会登记表(&N)"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CascadeToolStripMenuItem.Text = "打印会员公开档案(&C)"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.ToolStripSeparator8, Me.数据库ToolStripMenuItem, Me.基本数据ToolStripMenuItem, Me.ToolStripMenuItem2, Me.订单设置ToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(59, 20)
        Me.HelpMenu.Text = "系统(&S)"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ContentsToolStripMenuItem.Text = "系统信息基本设置(&C)"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.IndexToolStripMenuItem.Text = "用户与权限(&I)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(181, 6)
        '
        '数据库ToolStripMenuItem
        '
        Me.数据库ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.downToolStripMenuItem, Me.备份数据库ToolStripMenuItem, Me.restoreToolStripMenuItem1, Me.导出会员数据ToolStripMenuItem})
        Me.数据库ToolStripMenuItem.Name = "数据库ToolStripMenuItem"
        Me.数据库ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.数据库ToolStripMenuItem.Text = "数据库"
        '
        'downToolStripMenuItem
        '
        Me.downToolStripMenuItem.Name = "downToolStripMenuItem"
        Me.downToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.downToolStripMenuItem.Text = "压缩数据库"
        '
        '备份数据库ToolStripMenuItem
        '
        Me.备份数据库ToolStripMenuItem.Name = "备份数据库ToolStripMenuItem"
        Me.备份数据库ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.备份数据库ToolStripMenuItem.Text = "备份数据库"
        '
        'restoreToolStripMenuItem1
        '
        Me.restoreToolStripMenuItem1.Name = "restoreToolStripMenuItem1"
        Me.restoreToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.restoreToolStripMenuItem1.Text = "还原数据库"
        '
        '导出会员数据ToolStripMenuItem
        '
        Me.导出会员数据ToolStripMenuItem.Name = "导出会员数据ToolStripMenuItem"
        Me.导出会员数据ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.导出会员数据ToolStripMenuItem.Text = "导出会员数据"
        '
        '基本数据ToolStripMenuItem
        '
        Me.基本数据ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.等级设置ToolStripMenuItem, Me.职业ToolStripMenuItem, Me.居住地ToolStripMenuItem, Me.工作地ToolStripMenuItem, Me.学历ToolStripMenuItem, Me.收入ToolStripMenuItem, Me.住房情况ToolStripMenuItem, Me.备车情况ToolStripMenuItem, Me.民族ToolStripMenuItem, Me.子女情况ToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.相貌自评ToolStripMenuItem, Me.性格类型ToolStripMenuItem})
        Me.基本数据ToolStripMenuItem.Name = "基本数据ToolStripMenuItem"
        Me.基本数据ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.基本数据ToolStripMenuItem.Text = "基本数据"
        '
        '等级设置ToolStripMenuItem
        '
        Me.等级设置ToolStripMenuItem.Name = "等级设置ToolStripMenuItem"
        Me.等级设置ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.等级设置ToolStripMenuItem.Text = "类型设置"
        '
        '职业ToolStripMenuItem
        '
        Me.职业ToolStripMenuItem.Name = "职业ToolStripMenuItem"
        Me.职业ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.职业ToolStripMenuItem.Text = "职业"
        '
        '居住地ToolStripMenuItem
        '
        Me.居住地ToolStripMenuItem.Name = "居住地ToolStripMenuItem"
        Me.居住地ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.居住地ToolStripMenuItem.Text = "居住地"
        '
        '工作地ToolStripMenuItem
        '
        Me.工作地ToolStripMenuItem.Name = "工作地ToolStripMenuItem"
        Me.工作地ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.工作地ToolStripMenuItem.Text = "工作地"
        '
        '学历ToolStripMenuItem
        '
        Me.学历ToolStripMenuItem.Name = "学历ToolStripMenuItem"
        Me.学历ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.学历ToolStripMenuItem.Text = "学历"
        '
        '收入ToolStripMenuItem
        '
        Me.收入ToolStripMenuItem.Name = "收入ToolStripMenuItem"
        Me.收入ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.收入ToolStripMenuItem.Text = "月收入"
        '
        '住房情况ToolStripMenuItem
        '
        Me.住房情况ToolStripMenuItem.Name = "住房情况ToolStripMenuItem"
        Me.住房情况ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.住房情况ToolStripMenuItem.Text = "住房情况"
        '
        '备车情况ToolStripMenuItem
        '
        Me.备车情况ToolStripMenuItem.Name = "备车情况ToolStripMenuItem"
        Me.备车情况ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.备车情况ToolStripMenuItem.Text = "备车情况"
        '
        '民族ToolStripMenuItem
        '
        Me.民族ToolStripMenuItem.Name = "民族ToolStripMenuItem"
        Me.民族ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.民族ToolStripMenuItem.Text = "民族"
        '
        '子女情况ToolStripMenuItem
        '
        Me.子女情况ToolStripMenuItem.Name = "子女情况ToolStripMenuItem"
        Me.子女情况ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.子女情况ToolStripMenuItem.Text = "子女情况"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem3.Text = "家庭成员"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem4.Text = "体型"
        '
        '相貌自评ToolStripMenuItem
        '
        Me.相貌自评ToolStripMenuItem.Name = "相貌自评ToolStripMenuItem"
        Me.相貌自评ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.相貌自评ToolStripMenuItem.Text = "相貌自评"
        '
        '性格类型ToolStripMenuItem
        '
        Me.性格类型ToolStripMenuItem.Name = "性格类型ToolStripMenuItem"
        Me.性格类型ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.性格类型ToolStripMenuItem.Text = "性格类型"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem2.Text = "数据库设置"
        '
        '订单设置ToolStripMenuItem
        '
        Me.订单设置ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.支付方式ToolStripMenuItem, Me.服务项目ToolStripMenuItem})
        Me.订单设置ToolStripMenuItem.Name = "订单设置ToolStripMenuItem"
        Me.订单设置ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.订单设置ToolStripMenuItem.Text = "订单设置"
        '
        '支付方式ToolStripMenuItem
        '
        Me.支付方式ToolStripMenuItem.Name = "支付方式ToolStripMenuItem"
        Me.支付方式ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.支付方式ToolStripMenuItem.Text = "支付方式"
        '
        '服务项目ToolStripMenuItem
        '
        Me.服务项目ToolStripMenuItem.Name = "服务项目ToolStripMenuItem"
        Me.服务项目ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.服务项目ToolStripMenuItem.Text = "服务项目"
        '
        '窗口ToolStripMenuItem
        '
        Me.窗口ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.工具栏ToolStripMenuItem, Me.状态栏ToolStripMenuItem, Me.ToolStripSeparator10, Me.层叠窗口ToolStripMenuItem, Me.ToolStripSeparator11})
        Me.窗口ToolStripMenuItem.Name = "窗口ToolStripMenuItem"
        Me.窗口ToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.窗口ToolStripMenuItem.Text = "窗口(&W)"
        '
        '工具栏ToolStripMenuItem
        '
        Me.工具栏ToolStripMenuItem.Name = "工具栏ToolStripMenuItem"
        Me.工具栏ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.工具栏ToolStripMenuItem.Text = "工具栏"
        '
        '状态栏ToolStripMenuItem
        '
        Me.状态栏ToolStripMenuItem.Name = "状态栏ToolStripMenuItem"
        Me.状态栏ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.状态栏ToolStripMenuItem.Text = "状态栏"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(115, 6)
        '
        '层叠窗口ToolStripMenuItem
        '
        Me.层叠窗口ToolStripMenuItem.Name = "层叠窗口ToolStripMenuItem"
        Me.层叠窗口ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.层叠窗口ToolStripMenuItem.Text = "层叠窗口"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(115, 6)
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.软件注册ToolStripMenuItem, Me.怎么获得正式版ToolStripMenuItem, Me.ToolStripSeparator12, Me.重要提示ToolStripMenuItem, Me.软件使用手册ToolStripMenuItem, Me.ToolStripSeparator13, Me.联系我们ToolStripMenuItem, Me.访问红豆主页ToolStripMenuItem, Me.ToolStripSeparator14, Me.许可协议ToolStripMenuItem, Me.关于本系统ToolStripMenuItem, Me.检查更新ToolStripMenuItem})
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        Me.帮助HToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.帮助HToolStripMenuItem.Text = "帮助(&H)"
        '
        '软件注册ToolStripMenuItem
        '
        Me.软件注册ToolStripMenuItem.Name = "软件注册ToolStripMenuItem"
        Me.软件注册ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.软件注册ToolStripMenuItem.Text = "软件注册"
        '
        '怎么获得正式版ToolStripMenuItem
        '
        Me.怎么获得正式版ToolStripMenuItem.Name = "怎么获得正式版ToolStripMenuItem"
        Me.怎么获得正式版ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.怎么获得正式版ToolStripMenuItem.Text = "怎么获得正式版"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(151, 6)
        '
        '重要提示ToolStripMenuItem
        '
        Me.重要提示ToolStripMenuItem.Name = "重要提示ToolStripMenuItem"
        Me.重要提示ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.重要提示ToolStripMenuItem.Text = "重要提示"
        '
        '软件使用手册ToolStripMenuItem
        '
        Me.软件使用手册ToolStripMenuItem.Name = "软件使用手册ToolStripMenuItem"
        Me.软件使用手册ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.软件使用手册ToolStripMenuItem.Text = "软件使用手册"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(151, 6)
        '
        '联系我们ToolStripMenuItem
        '
        Me.联系我们ToolStripMenuItem.Name = "联系我们ToolStripMenuItem"
        Me.联系我们ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.联系我们ToolStripMenuItem.Text = "联系我们"
        '
        '访问红豆主页ToolStripMenuItem
        '
        Me.访问红豆主页ToolStripMenuItem.Name = "访问红豆主页ToolStripMenuItem"
        Me.访问红豆主页ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.访问红豆主页ToolStripMenuItem.Text = "访问星桥主页"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(151, 6)
        '
        '许可协议ToolStripMenuItem
        '
        Me.许可协议ToolStripMenuItem.Name = "许可协议ToolStripMenuItem"
        Me.许可协议ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.许可协议ToolStripMenuItem.Text = "许可协议"
        '
        '关于本系统ToolStripMenuItem
        '
        Me.关于本系统ToolStripMenuItem.Name = "关于本系统ToolStripMenuItem"
        Me.关于本系统ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.关于本系统ToolStripMenuItem.Text = "关于本系统"
        '
        '检查更新ToolStripMenuItem
        '
        Me.检查更新ToolStripMenuItem.Name = "检查更新ToolStripMenuItem"
        Me.检查更新ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.检查更新ToolStripMenuItem.Text = "检查更新"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(53, 49)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6, Me.ToolStripSeparator1, Me.ToolStripButton1, Me.ToolStripSeparator15, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripSeparator16, Me.ToolStripButton5, Me.ToolStripSeparator17, Me.ToolStripButton12, Me.ToolStripSeparator18, Me.ToolStripButton2, Me.ToolStripSeparator19, Me.ToolStripButton8, Me.ToolStripSeparator20, Me.ToolStripButton13, Me.ToolStripSeparator24, Me.ToolStripButton9, Me.ToolStripSeparator21, Me.ToolStripButton7, Me.ToolStripSeparator22, Me.ToolStripButton11, Me.ToolStripSeparator23, Me.ToolStripButton10})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(866, 56)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton6.Text = "操作导航"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton1.Text = "会员管理"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton3.Text = "活动通知"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton4.Text = "生日提醒"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton5.Text = "约见管理"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton12.Text = "会员相册"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton2.Text = "会员查询"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton8.Text = "约见查询"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton13.Text = "订单管理"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton9.Text = "统计分析"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton7.Text = "电脑红娘"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton11.Text = "切换用户"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(57, 53)
        Me.ToolStripButton10.Text = "退出系统"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 507)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(866, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel.Text = "状态"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(131, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(131, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(866, 529)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.Text = "星桥婚介管理系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 会员查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 约见查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 统计分析ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 电脑红娘配对ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
