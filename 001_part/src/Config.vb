' Exposes application settings as shared properties, each bound to one named key read through
' XmlConfig.GetConfig. VER and DataBaseNew can also be written, by assigning to that same keyed
' accessor.
Imports System
Imports System.Data.OleDb
Imports vb = Microsoft.VisualBasic

Public Class Config
    Public Shared ReadOnly Property ServerUrl() As String
        Get
            Return XmlConfig.GetConfig("ServerUrl")
        End Get
    End Property
    Public Shared ReadOnly Property AutoUpdate() As String
        Get
            Return XmlConfig.GetConfig("AutoUpdate")
        End Get
    End Property
    Public Shared ReadOnly Property UA() As String
        Get
            Return XmlConfig.GetConfig("UA")
        End Get
    End Property
    ' 本机版本号
    Public Shared Property VER() As String
        Get
            Return XmlConfig.GetConfig("VER")
        End Get
        Set(ByVal Value As String)
            ' Assignment goes through GetConfig as a parameterized property, writing the "VER"
            ' key.
            XmlConfig.GetConfig("VER") = Value
        End Set
    End Property

  
    Public Shared Property DataBaseNew() As String
        Get
            Return XmlConfig.GetConfig("DataBaseNew")
        End Get
        Set(ByVal Value As String)
            XmlConfig.GetConfig("DataBaseNew") = Value
        End Set
    End Property
End Class
