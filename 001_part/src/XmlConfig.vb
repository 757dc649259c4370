Imports System.Xml

''' <summary>
''' appSettings of 婚介管理系统.exe.config in the startup folder, read from the file on every
''' access so that a value written here shows on the next read. Only keys already present are
''' written; a missing key reads as "".
''' </summary>
Public Class XmlConfig
    Public Shared Property GetConfig(ByVal key As String) As String
        Get
            Dim strfile As String = Windows.Forms.Application.StartupPath() & "\婚介管理系统.exe.config"
            Dim xmlDoc As New XmlDocument()
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(strfile)
            Dim node As XmlNode = xmlDoc.SelectSingleNode("//appSettings/add[@key='" & key & "']/@value")
            If node Is Nothing Then
                Return ""
            End If
            Return node.Value
        End Get
        Set(ByVal value As String)
            Dim strfile As String = Windows.Forms.Application.StartupPath() & "\婚介管理系统.exe.config"
            Dim xmlDoc As New XmlDocument()
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(strfile)
            Dim element As XmlElement = xmlDoc.SelectSingleNode("//appSettings/add[@key='" & key & "']")
            If Not element Is Nothing Then
                element.SetAttribute("value", value)
                xmlDoc.Save(strfile)
            End If
        End Set
    End Property
End Class
