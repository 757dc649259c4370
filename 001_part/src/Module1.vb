' Shared helpers for a Windows Forms program that keeps its data in an Access database. They cover
' the login state and the counters held in public module fields, hashing text to hex digests,
' centring forms, printing under Mono, deleting image files, finding the neighbouring id_order
' row, and running code on the UI thread. Any form can read and write the public fields, so values
' set by one form stay visible to the others until they are overwritten.
Imports System.Data.OleDb

Module Module1
    ''' <summary>
    ''' Login state starts empty or zero. It holds values only after some code assigns them.
    ''' </summary>
    Public Login_UserName As String = ""
    Public Login_UserClass As Integer = 0
    Public Login_UserId As Integer = 0

    Public UserReg_Num As Integer = 0

    Public PhotoIndex As Integer = 0

    Public member_listdata_cell As Integer = 0
    Public member_listdata_cell_str As String = CStr(0)
    Public member_yjdata_cell As Integer = 0

    Public member_tongjidata_yj As Integer = 0
    Public member_tongjidata_class_all As Integer = 0
    Public member_tongjidata_class_man As Integer = 0
    Public member_tongjidata_class_woman As Integer = 0
    Public member_tongjidata_age_all As Integer = 0
    Public member_tongjidata_age_man As Integer = 0
    Public member_tongjidata_age_woman As Integer = 0
    Public member_tongjidata_mar_all As Integer = 0
    Public member_tongjidata_mar_man As Integer = 0
    Public member_tongjidata_mar_woman As Integer = 0
    Public member_tongjidata_edu_all As Integer = 0
    Public member_tongjidata_edu_man As Integer = 0
    Public member_tongjidata_edu_woman As Integer = 0
    Public member_tongjidata_money_all As Integer = 0
    Public member_tongjidata_money_man As Integer = 0
    Public member_tongjidata_money_woman As Integer = 0
    Public member_tongjidata_house_all As Integer = 0
    Public member_tongjidata_house_man As Integer = 0
    Public member_tongjidata_house_woman As Integer = 0
    Public member_tongjidata_member_all As Integer = 0

    ''' <summary>
    ''' Builds an unopened connection to mydb.mdb, found through the |DataDirectory| substitution.
    ''' The caller must open and close it.
    ''' </summary>
    Function getAccessConnection() As OleDbConnection
        Dim access_connStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\database\mydb.mdb;Persist Security Info=true"
        Dim access_conn As OleDbConnection = New OleDbConnection(access_connStr)
        Try

        Catch e As Exception
        End Try
        Return access_conn
    End Function
    Public Function MD5(ByVal strSource As String, ByVal Code As Short) As String ' code is 16 or 32
        ' UTF-8 keeps every character apart, so Chinese text gives its own digest; ASCII text gives
        ' the same bytes, and the stored digests of ASCII passwords still match.
        Dim buffer() As Byte = New System.Text.UTF8Encoding().GetBytes(strSource)
        Dim md5Buffer() As Byte = CType(System.Security.Cryptography.CryptoConfig.CreateFromName("MD5"), System.Security.Cryptography.HashAlgorithm).ComputeHash(buffer)

        Dim result As String = ""
        ' Case 16 keeps the middle eight bytes, 4 to 11, giving 16 hex characters. Case 32 and any
        ' other code give all 16 bytes as 32 characters.
        Select Case Code
            Case 16
                For r As Integer = 4 To 11
                    ' PadLeft keeps one-digit bytes at two characters, so 0x0A becomes "0a" and
                    ' not "a"; every digest therefore has a fixed length.
                    result += Hex(md5Buffer(r)).PadLeft(2, "0"c).ToLower()
                Next r
            Case 32
                For r As Integer = 0 To 15
                    result += Hex(md5Buffer(r)).PadLeft(2, "0"c).ToLower()
                Next r
            Case Else
                For r As Integer = 0 To 15
                    result += Hex(md5Buffer(r)).PadLeft(2, "0"c).ToLower()
                Next r
        End Select
        Return result
    End Function

    Public Sub SetMid(ByVal form As System.Windows.Forms.Form)
        ' Centres the form on the screen that contains it. With a screen 1920 wide and a form 800
        ' wide, x = 960 - 400 = 560. Only the location changes, not the size.
        form.SetBounds(CInt(Screen.GetBounds(form).Width / 2 - form.Width / 2), CInt(Screen.GetBounds(form).Height / 2 - form.Height / 2), form.Width, form.Height, BoundsSpecified.Location)
    End Sub

    '打印预览的打印按钮在默认打印机上打印：Mono 的按钮（Tag 0）只写 "do print here"，且文档仍挂着预览的 PrintController
    Public Sub PreviewPrintButton(ByVal dlg As PrintPreviewDialog)
        ' The toolbar is taken to be the dialog's first control. If it is not a ToolBar, the
        ' dialog is left as it is.
        Dim bar As ToolBar = TryCast(dlg.Controls(0), ToolBar)
        If bar Is Nothing Then Return
        AddHandler bar.ButtonClick, Sub(s, e)
                                        If Not Equals(e.Button.Tag, 0) Then Return
                                        ' Swapping in StandardPrintController sends Print to the
                                        ' printer instead of back into the preview.
                                        dlg.Document.PrintController = New Drawing.Printing.StandardPrintController
                                        dlg.Document.Print()
                                    End Sub
    End Sub

    'Mono 在打印机上按“点”摆放文字（线条按 1/100 英寸），文字因而偏出、被裁掉：改以点为单位并缩放 0.72
    Public Sub PrintTextUnits(ByVal g As Graphics, ByVal doc As Drawing.Printing.PrintDocument)
        ' Runs only under Mono when the output goes to a real printer. The preview and other
        ' runtimes keep their normal units.
        If Type.GetType("Mono.Runtime") Is Nothing OrElse doc.PrintController.IsPreview Then Return
        g.PageUnit = GraphicsUnit.Point
        ' One point is 1/72 inch, so a coordinate given in hundredths of an inch times 0.72 gives
        ' the same distance in points. For example, 100 becomes 72 points, one inch.
        g.ScaleTransform(0.72F, 0.72F)
    End Sub

    '删除path指定的图片文件
    Public Function FilePicDelete(ByVal path As String) As Boolean
        Dim bSuccess As Boolean = False
        Dim file As New IO.FileInfo(path)
        ' A missing file returns False without an error. Errors raised by Delete reach the caller.
        If file.Exists Then
            file.Delete()
            bSuccess = True
        End If
        Return bSuccess
    End Function

    ''' <summary>
    ''' The id_order next to order in table: the largest one below it when up is True, else the smallest
    ''' one above it. Gaps left by deletes are skipped. With no such row it returns order - 1 or order + 1.
    ''' </summary>
    Public Function NeighbourOrder(ByVal table As String, ByVal order As Integer, ByVal up As Boolean) As Integer
        Dim conn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' With rows 2, 3 and 7 and order 5, up gives max below 5 = 3, and down gives min above 5 =
        ' 7.
        Dim cmd As New OleDbCommand(If(up, "select max(id_order) from " & table & " where id_order<?", "select min(id_order) from " & table & " where id_order>?"), conn)
        cmd.Parameters.AddWithValue("@order", order)
        Try
            conn.Open()
            Dim found As Object = cmd.ExecuteScalar()
            Return If(IsDBNull(found), If(up, order - 1, order + 1), CInt(found))
        Finally
            ' Finally closes the connection even when Return or ExecuteScalar leaves the Try.
            conn.Close()
        End Try
    End Function

    ''' <summary>Runs a on the thread that owns c: an update thread may not set controls itself.</summary>
    Public Sub OnUiThread(ByVal c As Control, ByVal a As MethodInvoker)
        If c.InvokeRequired Then
            ' Invoke waits until a has finished on the UI thread, so the caller goes on only after
            ' the control is updated.
            c.Invoke(a)
        Else
            a()
        End If
    End Sub
End Module
