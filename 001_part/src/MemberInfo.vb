' Declares part of a Windows Forms window and its constructor. The labels, check boxes, checked
' list boxes, combo boxes, text boxes, buttons and vertical scroll bar are WithEvents fields, so
' Handles clauses elsewhere in the class can bind to their events. The constructor builds the
' controls first, then records the integer it was given.
Imports System.Data.OleDb
Partial Public Class MemberInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox8 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents CheckedListBox7 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents CheckedListBox6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label

    ''' <summary>
    ''' Public, so other code can read or change it; the constructor shown sets it only after
    ''' InitializeComponent has run.
    ''' </summary>
    Public MemberId As Integer

    ''' <summary>
    ''' There is no parameterless constructor here, so every caller must supply the integer that
    ''' ends up in MemberId.
    ''' </summary>
    Sub New(ByVal txtValue As Integer)
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
        ' This is a shared setting on Control, so it applies to every control in the process, not
        ' just this form, and stays off after the form closes.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False '允许多线程访问控件
    End Sub
    ''' <summary>
    ''' As a field initializer, this runs when the instance is created, before the constructor body
    ''' and so before InitializeComponent.
    ''' </summary>
    Private basic As New Basic
    ''' <summary>
    ''' A class-level Dim is Private to this form, and each new instance starts it at 1.
    ''' </summary>
    Dim count As Integer = 1 '计记住checklistbox1中被checked的项数，用来控制scrollbar1的scrollMaximun
End Class
