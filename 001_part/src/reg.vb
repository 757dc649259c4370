Imports System.Data.OleDb
Imports ADODB
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Management
Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO
Imports System.Configuration

Partial Public Class reg
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox9 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bgwLogin As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox

    Dim count As Integer

    ''' <summary>
    ''' Before the form closes, this removes leftover photo rows for an ID that has no matching
    ''' member row. Any exception is caught and discarded, so the form still closes.
    ''' </summary>
    Private Sub reg_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The cleanup runs only while TextBox1 is disabled, and TextBox1's text is the ID it
            ' uses.
            If TextBox1.Enabled = False Then
                ' The connection string is read from the "DNS" entry in the application
                ' configuration. Using disposes the connection on every exit path, including an
                ' exception.
                Using sqlConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                Dim sql As String = ""
                If TextBox1.Text = "" Then
                    ' An empty ID is replaced with "0" and no query is run.
                    TextBox1.Text = 0
                Else
                    ' Non-numeric text skips all database work, because CDbl would throw on it.
                    If IsNumeric(TextBox1.Text) Then

                        sqlConnection.Open()
                        ' This looks up whether a members_user row exists for the ID.
                        sql = "select id_num from members_user where id_num=?"
                        Dim cmd1 As OleDbCommand = New OleDbCommand(sql, sqlConnection)
                        ' OleDb binds "?" placeholders by position, so this parameter's name is
                        ' ignored and only the order of Add calls matters.
                        cmd1.Parameters.AddWithValue("@id_num", CDbl(TextBox1.Text))
                        Dim dr1 As OleDbDataReader = cmd1.ExecuteReader()
                        ' If a member row exists, its photo rows are kept.
                        If dr1.Read() Then
                            sqlConnection.Close()
                        Else
                            ' The reader dr1 is still open on this connection. The connection is
                            ' closed and reopened before the delete command runs on it.
                            sqlConnection.Close()
                            sqlConnection.Open()
                            ' If there is no member row, every photo row for the ID is deleted.
                            ' For example, ID 1005 with a photo but no user loses its photo rows.
                            sql = "delete from members_photo where id_num=?"
                            Dim cmd2 As OleDbCommand = New OleDbCommand(sql, sqlConnection)
                            cmd2.Parameters.AddWithValue("@id_num", CDbl(TextBox1.Text))
                            cmd2.ExecuteNonQuery()
                            sqlConnection.Close()

                        End If
                        sqlConnection.Close()
                    End If


                End If
                End Using
            End If
        Catch ex As Exception


        End Try
    End Sub


    ''' <summary>
    ''' This runs on the form's Load event and lays out scrolling, pickers and progress before
    ''' starting the background worker.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The value 50 is set while the bar's default maximum of 100 still applies. The maximum is
        ' raised to 520 below.
        Me.ToolStripProgressBar1.Value = 50
        ' The scroll range is the amount by which Panel1 is taller than the client area, plus 100.
        ' For example, a panel 1400 high in a 600 client area gives 1400 - 600 + 100 = 900.
        VScrollBar1.Maximum = (Panel1.Height - Me.ClientSize.Height) + 100
        VScrollBar1.Width = 17
        VScrollBar1.Height = Me.ClientSize.Height
        ' The scrollbar is 17 pixels wide and is pinned to the right edge, 25 pixels from the top.
        VScrollBar1.Location = New Point(Me.ClientSize.Width - 17, 25)

        ' All four date pickers get the Custom format with the same empty pattern.
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = ""

        DateTimePicker3.Format = DateTimePickerFormat.Custom
        DateTimePicker3.CustomFormat = ""

        DateTimePicker4.Format = DateTimePickerFormat.Custom
        DateTimePicker4.CustomFormat = ""

        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = ""

        ' These controls are moved into Panel1, the panel whose height sets the scroll range
        ' above.
        PictureBox2.Parent = Panel1

        GroupBox1.Parent = Panel1
        GroupBox2.Parent = Panel1
        GroupBox3.Parent = Panel1
        GroupBox4.Parent = Panel1
        GroupBox5.Parent = Panel1
        GroupBox6.Parent = Panel1
        GroupBox7.Parent = Panel1

        ' This turns off the cross-thread check, so code on bgwLogin's worker thread can touch
        ' form controls without an InvalidOperationException.
        Control.CheckForIllegalCrossThreadCalls = False
        ToolStripProgressBar1.Maximum = 520
        ' count is passed to the worker as its argument. RunWorkerAsync throws if the worker is
        ' already busy.
        bgwLogin.RunWorkerAsync(count)

    End Sub

    ''' <summary>
    ''' Returns True as soon as a subkey of HKEY_CURRENT_USER\Software is named exactly "Torsator",
    ''' and False after scanning all of them.
    ''' </summary>
    Private Function IsRegeditItemExist() As Boolean

        Dim repokey As RegistryKey
        Dim regkey As RegistryKey
        Dim RegAry() As String
        Dim i As Integer
        Dim regInfo As String

        repokey = Registry.CurrentUser
        ' The Software key is opened writable, although the code here only lists its subkey names.
        regkey = repokey.OpenSubKey("Software", True)
        RegAry = regkey.GetSubKeyNames

        For i = 0 To RegAry.Length - 1

            regInfo = RegAry(i)

            If regInfo = "Torsator" Then

                repokey.Close()

                Return True

            End If

        Next

        repokey.Close()

        Return False

    End Function


    ''' <summary>
    ''' Turns a hex string into bytes and decrypts them with DES. The ASCII bytes of sKey serve as
    ''' both key and IV, so sKey must give a key size DES accepts. The plaintext is decoded with the
    ''' system default encoding. FlushFinalBlock throws if the data or padding is not valid for the
    ''' key.
    ''' </summary>
    Public Shared Function Decrypt(ByVal pToDecrypt As String, ByVal sKey As String) As String
        ' Create a new DES-Provider
        Dim objDES As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim intCount, intPos As Integer
        Dim byteIn() As Byte

        ' The "/" operator gives a Double. For an even length L, the array gets L/2 elements, so
        ' 16 hex characters give indices 0 to 7.
        ReDim byteIn(pToDecrypt.Length / 2 - 1)

        ' grab each number (e.g. "5F" is one number) and convert it from hex to int 
        For intCount = 0 To pToDecrypt.Length / 2 - 1

            ' Each two-character pair is parsed as base 16, so "5F" becomes 95.
            intPos = Convert.ToInt32(pToDecrypt.Substring(intCount * 2, 2), 16)
            byteIn(intCount) = System.Convert.ToByte(intPos)

        Next

        ' set the cryptography key to the key we've passed in
        objDES.Key = System.Text.ASCIIEncoding.ASCII.GetBytes(sKey)
        ' set the cryptography initialisation vector to that of the key
        objDES.IV = System.Text.ASCIIEncoding.ASCII.GetBytes(sKey)

        ' create a new memory stream
        Dim objMemStream As New System.IO.MemoryStream()

        ' create the cryptography stream
        Dim objCryptStream As New System.Security.Cryptography.CryptoStream(objMemStream, objDES.CreateDecryptor, System.Security.Cryptography.CryptoStreamMode.Write)


        ' write the encrypted bytes to the stream
        objCryptStream.Write(byteIn, 0, byteIn.Length)
        ' flush the stream
        objCryptStream.FlushFinalBlock()

        ' return the new string to the requesting proceedure
        Return System.Text.ASCIIEncoding.Default.GetString(objMemStream.ToArray())

    End Function

End Class
