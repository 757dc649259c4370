Imports System.IO
Imports System.Reflection
Imports 婚介管理系统

Public Class MaintenanceTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit creates a new instance for each test, so this folder is made per test and removed by
    ''' Dispose.
    ''' </summary>
    Private ReadOnly Temp As String = Path.Combine(Application.StartupPath, "maintenance")

    Public Sub New()
        Directory.CreateDirectory(Temp)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The update tests' child process runs this class too and may have removed it already.
        If Directory.Exists(Temp) Then Directory.Delete(Temp, True)
    End Sub

    ''' <summary>A member row in a database that the program has created from mydb.sql.</summary>
    Friend Shared Sub AddMember(ByVal num As Integer, ByVal name As String, ByVal mobile As String)
        ' Only id_num, name, sex 'f' and mobile are set; the other columns take the table's
        ' defaults.
        Harness.Scalar("insert into members_user (id_num, id_truename, id_sex, id_sj) values (" & num & ", '" & name & "', 'f', '" & mobile & "')")
    End Sub

    ''' <summary>Answers the next showing of Mono's file dialog with this full path and its OK button.</summary>
    Private Shared Sub ChooseFile(ByVal dialog As FileDialog, ByVal file As String)
        ' Must be called before the click that opens the dialog. FileName is set up front, and the
        ' timer polls every 50 ms until Mono's private OK button is visible, then disposes itself
        ' before clicking so that it fires only once.
        dialog.FileName = file
        Dim ok = CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not ok.Visible Then Return
                               t.Dispose()
                               ok.PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Works like Harness.Scalar but on any SQLite file, such as an exported database.
    ''' </summary>
    Private Shared Function ScalarIn(ByVal file As String, ByVal sql As String) As Object
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            conn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub BackupThenRestoreBringsBackADeletedMember()
        Harness.FreshDatabase()
        AddMember(101, "张三", "13800000001")
        Dim backup As String = Path.Combine(Temp, "mydb.bak")
        Dim back As New data_back
        back.Show()
        ' The save dialog that Button1 opens is answered with the backup path before the click.
        ChooseFile(back.SaveFileDialog1, backup)
        back.Button1.PerformClick()
        ' Members are deleted after the backup so that only a working restore can bring 张三 back.
        Harness.Scalar("delete from members_user")
        Dim restore As New data_restore
        restore.Show()
        ChooseFile(restore.OpenFileDialog1, backup)
        restore.Button1.PerformClick()
        ' The restore confirmation names the chosen file and is answered with the harness's
        ' default OK, which lets the restore go ahead.
        Assert.Equal({"数据库备份成功！", "您确定要用" & backup & "还原数据库吗？当前数据将被覆盖。", "数据库还原成功！请重新启动本软件。"}, Harness.Messages)
        Assert.Equal("张三", Harness.Scalar("select id_truename from members_user where id_num=101"))
    End Sub

    <Fact>
    Public Sub RestoreIsCancelledWhenTheUserSaysNo()
        Harness.FreshDatabase()
        AddMember(101, "张三", "13800000001")
        ' An empty file will do here, because the Cancel answer must stop the restore before the
        ' file is used.
        File.WriteAllText(Path.Combine(Temp, "other.bak"), "")
        Dim restore As New data_restore
        restore.Show()
        ChooseFile(restore.OpenFileDialog1, Path.Combine(Temp, "other.bak"))
        Harness.Answer = DialogResult.Cancel
        restore.Button1.PerformClick()
        ' Only the confirmation appears, and the member count stays at 1.
        Assert.Single(Harness.Messages)
        Assert.Equal(1L, Harness.Scalar("select count(*) from members_user"))
    End Sub

    <Fact>
    Public Sub CompactingKeepsEveryRow()
        Harness.FreshDatabase()
        ' Members 101 to 120 get mobiles such as "1380000" & 1001 = "13800001001"; deleting those
        ' above 110 leaves 10 rows and freed space for compacting.
        For i As Integer = 1 To 20
            AddMember(100 + i, "会员" & i, "1380000" & (1000 + i))
        Next
        Harness.Scalar("delete from members_user where id_num > 110")
        Dim before As Object = Harness.Scalar("select group_concat(id_num || id_truename) from members_user")
        Dim f As New data_Compressed
        f.Show()
        f.Button1.PerformClick()
        Assert.Equal({"您确定要压缩数据库吗？", "数据库压缩成功！"}, Harness.Messages)
        Assert.Equal(before, Harness.Scalar("select group_concat(id_num || id_truename) from members_user"))
        Assert.Equal(1L, Harness.Scalar("select count(*) from members_admin"))
        ' Compacting must keep every member and the single admin row, and must leave no .bak file
        ' in the database folder.
        Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(Harness.DatabaseFile), "*.bak"))
    End Sub

    ''' <summary>Opens the export with only 姓名 and 手机 checked, format by radio button.</summary>
    Private Function Export(ByVal format As RadioButton, ByVal form As data_out_member, ByVal file As String, Optional ByVal joinDate As Boolean = False) As data_out_member
        ' Button2 runs before the boxes are set; items 1 and 9 are checked, and item 11, the join
        ' date, only when joinDate is True. ChooseFile is armed before Button4 opens the save
        ' dialog.
        form.Button2.PerformClick()
        form.CheckedListBox1.SetItemChecked(1, True)
        form.CheckedListBox1.SetItemChecked(9, True)
        form.CheckedListBox1.SetItemChecked(11, joinDate)
        format.Checked = True
        ChooseFile(form.SaveFileDialog1, file)
        form.Button4.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub AccessExportHoldsTheChosenMembersAndColumns()
        Harness.FreshDatabase()
        AddMember(101, "张三", "13800000001")
        AddMember(102, "李四", "13800000002")
        Dim file As String = Path.Combine(Temp, "members.mdb")
        ' Any earlier output is deleted so that the export must create the file itself.
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim f As New data_out_member
        f.Show()
        Export(f.RadioButton1, f, file, True)
        Assert.Equal({"数据导出成功！"}, Harness.Messages)
        Assert.Equal("I_id,姓名,手机,入会时间,id_end", ScalarIn(file, "select group_concat(name) from pragma_table_info('会员表')"))
        ' AddMember sets no join date, and both exported rows carry null there.
        Assert.Equal(2L, ScalarIn(file, "select count(*) from 会员表 where 入会时间 is null"))
        ' Both rows keep their names and mobiles in insertion order, with id_end set to 1.
        Assert.Equal("张三 13800000001 1,李四 13800000002 1", ScalarIn(file, "select group_concat(姓名 || ' ' || 手机 || ' ' || id_end) from 会员表"))
    End Sub

    <Fact>
    Public Sub ExcelExportWritesTheHeaderAndRows()
        Harness.FreshDatabase()
        AddMember(101, "张三", "13800000001")
        Dim file As String = Path.Combine(Temp, "members.xls")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim f As New data_out_member
        f.Show()
        Export(f.RadioButton2, f, file)
        Assert.Equal({"Excel文件导出成功！"}, Harness.Messages)
        Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(stream).GetSheetAt(0)
            ' Every cell is read as a string, so the id header and its value "1" are text.
            Assert.Equal({"id", "姓名", "手机"}, sheet.GetRow(0).Cells.Select(Function(c) c.StringCellValue))
            Assert.True(sheet.GetRow(0).GetCell(1).CellStyle.GetFont(sheet.Workbook).IsBold)
            ' LastRowNum is zero-based, so 1 means the header plus exactly one member row.
            Assert.Equal({"1", "张三", "13800000001"}, sheet.GetRow(1).Cells.Select(Function(c) c.StringCellValue))
            Assert.Equal(1, sheet.LastRowNum)
        End Using
    End Sub

    <Fact>
    Public Sub TextExportHoldsTheChineseName()
        Harness.FreshDatabase()
        AddMember(101, "张三", "13800000001")
        Dim file As String = Path.Combine(Temp, "members.txt")
        Dim f As New data_out_member
        f.Show()
        Export(f.RadioButton3, f, file)
        Assert.Equal({"文本文件导出成功！"}, Harness.Messages)
        ' The text export separates columns with a tab and keeps the Chinese name readable.
        Assert.Contains("张三" & vbTab & "13800000001", IO.File.ReadAllText(file))
    End Sub

    ''' <summary>
    ''' Runs the action with the update service stand-in on port 8766 offering version and the file
    ''' update9/readme.txt, and the program's ServerUrl pointed at it; puts everything back after.
    ''' </summary>
    Private Sub WithUpdateService(ByVal version As String, ByVal action As Action)
        ' The service folder offers version.txt and the file NewFiles/update9/readme.txt.
        Dim folder As String = Path.Combine(Temp, "update")
        Directory.CreateDirectory(Path.Combine(folder, "NewFiles", "update9"))
        File.WriteAllText(Path.Combine(folder, "version.txt"), version)
        File.WriteAllText(Path.Combine(folder, "NewFiles", "update9", "readme.txt"), "新版本")
        ' The stub executable is found five directory levels above the startup path.
        Dim stub As String = Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..", "bin", "stubs", "WebServices.exe")
        Dim config As String = Path.Combine(Application.StartupPath, "婚介管理系统.exe.config")
        Dim original As String = File.ReadAllText(config)
        Dim service As Process = Process.Start(New ProcessStartInfo("mono", """" & stub & """ Port=8766 ""UpdateFolder=" & folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Blocks until the stub's first output line says it is listening, so the program never
            ' contacts a service that is not yet up.
            Assert.Contains("listening", service.StandardOutput.ReadLine())
            ' The regex keeps the key and its opening quote through ${1} and replaces only the old
            ' URL value.
            File.WriteAllText(config, Text.RegularExpressions.Regex.Replace(original, "(key=""ServerUrl"" value="")[^""]*", "${1}http://127.0.0.1:8766"))
            Directory.CreateDirectory(Path.Combine(Application.StartupPath, "bak"))
            action()
        Finally
            ' The service is killed, the config restored, and the downloaded folder and
            ' bak/mydb.mdb removed, even when the action fails.
            service.Kill()
            service.WaitForExit()
            File.WriteAllText(config, original)
            If Directory.Exists(Path.Combine(Application.StartupPath, "update9")) Then Directory.Delete(Path.Combine(Application.StartupPath, "update9"), True)
            File.Delete(Path.Combine(Application.StartupPath, "bak", "mydb.mdb"))
        End Try
    End Sub

    ''' <summary>Runs the named test of this class again in a child process, as ProcUpdate ends its process after an update.</summary>
    Private Sub InChild(ByVal test As String)
        ' Runs this assembly under mono, limited to the one test method, with UPDATE_TEST_CHILD=1
        ' so the test takes its child branch.
        Dim info As New ProcessStartInfo("mono", """" & Assembly.GetExecutingAssembly().Location & """ -method " & GetType(MaintenanceTests).FullName & "." & test)
        info.UseShellExecute = False
        info.EnvironmentVariables("UPDATE_TEST_CHILD") = "1"
        Using child As Process = Process.Start(info)
            ' Waits up to 60 s; a child still running is killed, and the test fails on the timeout
            ' or on a nonzero exit code.
            Dim ended As Boolean = child.WaitForExit(60000)
            If Not ended Then child.Kill()
            Assert.True(ended)
            Assert.Equal(0, child.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheckFindsTheNewerVersionAndDownloadsTheOfferedFile()
        ' The child branch only runs ProcUpdate; the parent sets up the service and Config.VER,
        ' then checks what the child left behind.
        If Environment.GetEnvironmentVariable("UPDATE_TEST_CHILD") = "1" Then
            Call New FrmUpdate().ProcUpdate()
            Return
        End If
        Harness.FreshDatabase()
        WithUpdateService("10.0", Sub()
                                      Config.VER = "9.0"
                                      InChild("UpdateCheckFindsTheNewerVersionAndDownloadsTheOfferedFile")
                                      ' After the child exits, the offered file must be
                                      ' downloaded, the version raised to 10.0, DataBaseNew set to
                                      ' "1", and the database copied into bak.
                                      Assert.Equal("新版本", File.ReadAllText(Path.Combine(Application.StartupPath, "update9", "readme.txt")))
                                      Assert.Equal("10.0", Config.VER)
                                      Assert.Equal("1", Config.DataBaseNew)
                                      Assert.True(File.Exists(Path.Combine(Application.StartupPath, "bak", "mydb.mdb")))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckKeepsTheVersionWhenADownloadFails()
        If Environment.GetEnvironmentVariable("UPDATE_TEST_CHILD") = "1" Then
            ' The child recreates the database for itself before running the update.
            Harness.FreshDatabase()
            Call New FrmUpdate().ProcUpdate()
            Return
        End If
        Harness.FreshDatabase()
        Dim before As String = Config.VER
        WithUpdateService("10.0", Sub()
                                      ' A directory named readme.txt sits where the download must
                                      ' write the file, so the download fails and Config.VER must
                                      ' keep its earlier value.
                                      Directory.CreateDirectory(Path.Combine(Application.StartupPath, "update9", "readme.txt"))
                                      InChild("UpdateCheckKeepsTheVersionWhenADownloadFails")
                                      Assert.Equal(before, Config.VER)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckWithTheSameVersionSaysTheProgramIsUpToDate()
        Harness.FreshDatabase()
        ' With no update to install, ProcUpdate runs in this process; the labels must show the
        ' server's version and the up-to-date text, and no message box may appear.
        WithUpdateService(Config.VER, Sub()
                                          Dim f As New FrmUpdate
                                          f.ProcUpdate()
                                          Assert.Equal(Config.VER, f.L_服务器版本.Text)
                                          Assert.Equal("您的版本是最新版本，无须更新。。。", f.l_info.Text)
                                      End Sub)
        Assert.Empty(Harness.Messages)
    End Sub

    <Fact>
    Public Sub UpgradeAddsMembersOrderBookToAnOlderDatabase()
        Harness.FreshDatabase()
        ' Dropping members_order_book mimics an older database that lacks the table.
        Harness.Scalar("drop table members_order_book")
        Dim tool As New 数据库设置.Form1
        tool.Show()
        tool.Button4.PerformClick()
        Assert.Equal({"数据库升级成功。"}, Harness.Messages)
        Assert.Equal("id,id_num,id_name,id_sex,id_age,id_sj,id_hn,id_bz,id_date,id_user", Harness.Scalar("select group_concat(name) from pragma_table_info('members_order_book')"))
        Harness.Scalar("insert into members_order_book (id_name) values ('王五')")
        ' The first row inserted gets id 1, so the recreated id column numbers rows itself,
        ' starting at 1.
        Assert.Equal(1L, Harness.Scalar("select id from members_order_book where id_name='王五'"))
    End Sub
End Class
