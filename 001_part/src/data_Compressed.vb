' A Windows form that reports the size of the Access database file and compacts it when the user
' confirms. The app setting RegCopy picks the file: 1 means mydb.mdb in the folder named by
' RegPath, any other value means database\mydb.mdb under the startup path. Compact runs JRO's
' CompactDatabase into a timestamped .bak beside the original, copies that over the original, then
' deletes the .bak. CompactAccessDB and Compact_MDB do the same through late-bound COM, compacting
' into a temp .mdb and moving it over the target.
Imports System.IO
Imports JRO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.configuration

Public Class data_Compressed

    ''' <summary>
    ''' Size is bytes divided by 1024 as a Double, so 1500 bytes shows as 1.46484375KB.
    ''' </summary>
    Private Sub data_Compressed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Dbpath As String
        Dim RegCopy As Integer
        Me.TextBox3.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'ss'秒'")
        Me.TextBox2.Text = Login_UserName
        Dbpath = ConfigurationManager.AppSettings("RegPath")
        RegCopy = ConfigurationManager.AppSettings("RegCopy")
        If RegCopy = 1 Then
            Dim fi As FileInfo = New FileInfo(Dbpath & "\mydb.mdb")
            ' Only this branch checks that the file exists; when it is missing, TextBox1 keeps its
            ' designer text.
            If fi.Exists Then
                Dim ts As Integer = fi.Length
                TextBox1.Text = "当前数据库文件大小：" & (ts / 1024) & "KB"
            End If
        Else
            Dim fi As FileInfo = New FileInfo(Application.StartupPath & "\database\mydb.mdb")
            Dim ts As Integer = fi.Length
            TextBox1.Text = "当前数据库文件大小：" & (ts / 1024) & "KB"
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim mdbPath As String
        Dim Dbpath As String
        Dim RegCopy As Integer
        ' Only OK continues; Cancel goes to the empty Case Else and nothing happens.
        Select Case MessageBox.Show("您确定要压缩数据库吗？", "红豆婚介管理软件", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            Case System.Windows.Forms.DialogResult.OK
                mdbPath = ""
                Dbpath = ConfigurationManager.AppSettings("RegPath")
                RegCopy = ConfigurationManager.AppSettings("RegCopy")
                ' Same path rule as the Load handler, so the file compacted is the one whose size
                ' was shown.
                If RegCopy = 1 Then
                    mdbPath = Dbpath & "\mydb.mdb"
                Else
                    mdbPath = Application.StartupPath & "\database\mydb.mdb"
                End If
                Compact(mdbPath)
            Case Else
        End Select
    End Sub

    Public Sub Compact(ByVal mdbPath As String)
        '保存压缩后的数据库信息
        Dim newMdbPath As String
        '保存备份文件的信息
        Dim backupMdbPath As String
        '保存到ADO.NET连接时的连接信息
        Dim sourceCn As String
        '实例化数据库操作对象
        Dim jrc As JRO.JetEngineClass
        Try '验证的数据库是否存在
            ' A missing file returns before any JRO object is created.
            If File.Exists(mdbPath) = False Then
                MsgBox("目标数据库不存在,无法压缩")
                Exit Sub
            End If
            '为新文件命名
            newMdbPath = System.DateTime.Now.Year.ToString()
            backupMdbPath = ""
            sourceCn = ""
            ' Date parts are not zero-padded, so month 3, day 5 at 9:07:02 appends 35972 after the
            ' year.
            newMdbPath = newMdbPath & System.DateTime.Now.Month.ToString()
            newMdbPath = newMdbPath & System.DateTime.Now.Day.ToString()
            newMdbPath = newMdbPath & System.DateTime.Now.Hour.ToString()
            newMdbPath = newMdbPath & System.DateTime.Now.Minute.ToString()
            newMdbPath = newMdbPath & System.DateTime.Now.Second.ToString() + ".bak"
            '生成文件路径
            newMdbPath = mdbPath.Substring(0, mdbPath.LastIndexOf("\") + 1) & newMdbPath
            '生成连接字符串
            sourceCn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + mdbPath & ";Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            ' Only the Data Source is swapped, so the provider and password settings carry over to
            ' the compacted file.
            backupMdbPath = sourceCn.Replace("Data Source=" & mdbPath & ";", "Data Source=" & newMdbPath & ";")
            '实例化JRO对象
            jrc = New JRO.JetEngineClass()
            '执行压缩并生成新文件
            jrc.CompactDatabase(sourceCn, backupMdbPath)
            '复制生成的文件
            File.Copy(newMdbPath, mdbPath, True)
            '删除新的文件
            File.Delete(newMdbPath)
            ' Reached only after the compacted copy has overwritten the original and the .bak is
            ' gone.
            MessageBox.Show("数据库压缩成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception '捕获错误异常
            ' Any failure is shown as its message; an error before File.Copy leaves the original
            ' file untouched.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Late binding through the ProgID needs no compile-time JRO reference; the target is written
    ''' in Engine Type 5 format.
    ''' </summary>
    Public Shared Sub CompactAccessDB(ByVal connectionString As String, ByVal mdwfilename As String)
        Dim jro As Object = Activator.CreateInstance(Type.GetTypeFromProgID("JRO.JetEngine"))
        Dim tmpPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")
        jro.[GetType]().InvokeMember("CompactDatabase", Reflection.BindingFlags.InvokeMethod, Nothing, jro, New Object() {connectionString, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & tmpPath & ";Jet OLEDB:Engine Type=5"})
        ' The old file is deleted first because File.Move throws if the destination exists.
        File.Delete(mdwfilename)
        File.Move(tmpPath, mdwfilename)
        Marshal.ReleaseComObject(jro)
        jro = Nothing
    End Sub


    Private Function Compact_MDB(ByVal strFile As String) As Boolean
        Dim jro As Object
        Dim _source As Object = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Jet OLEDB:Engine Type=5"
        Dim tmp As String

        ' The .mdb name is derived from a fresh temp file name, giving a destination path that
        ' compaction can create.
        tmp = System.IO.Path.GetTempFileName.Replace(".tmp", ".mdb")

        ' Two elements, source and destination connection strings, passed as CompactDatabase's
        ' argument array.
        Dim CompactSQL As Object() = New Object(1) {}

        CompactSQL(0) = String.Format(_source, strFile)
        CompactSQL(1) = String.Format(_source, tmp)

        jro = Activator.CreateInstance(Type.GetTypeFromProgID("JRO.JetEngine"))

        jro.GetType().InvokeMember("CompactDatabase", Reflection.BindingFlags.InvokeMethod, Nothing, jro, CompactSQL)

        File.Delete(strFile)
        File.Move(tmp, strFile)

        Marshal.ReleaseComObject(jro)


        jro = Nothing
        ' True is returned only when no step throws; exceptions reach the caller.
        Return True
    End Function

End Class
