Option Strict Off
Option Explicit On

Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class members_userDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Newmembers_userRow() As members_userRow
            Return CType(Me.NewRow,members_userRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New members_userRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(members_userRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent members_userRowChanged(Me, New members_userRowChangeEvent(CType(e.Row,members_userRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent members_userRowChanging(Me, New members_userRowChangeEvent(CType(e.Row,members_userRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent members_userRowDeleted(Me, New members_userRowChangeEvent(CType(e.Row,members_userRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent members_userRowDeleting(Me, New members_userRowChangeEvent(CType(e.Row,members_userRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Removemembers_userRow(ByVal row As members_userRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As mydbDataSet = New mydbDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "members_userDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class members_userRow
        Inherits Global.System.Data.DataRow

        Private tablemembers_user As members_userDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablemembers_user = CType(Me.Table,members_userDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id As Integer
            Get
                Return CType(Me(Me.tablemembers_user.idColumn),Integer)
            End Get
            Set
                Me(Me.tablemembers_user.idColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_num As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_numColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_ads1 As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_ads1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_ads1""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_ads1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_email As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_email""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_emailColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_psd As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_psdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_psd""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_psdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_nick As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_nickColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_nick""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_nickColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Id_sex As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.Id_sexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""Id_sex""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.Id_sexColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_birth As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_birthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_birth""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_birthColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_age As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_ageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_age""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_ageColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_star As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_starColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_star""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_starColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_anas As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_anasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_anas""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_anasColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_high As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_highColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_high""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_highColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_mar As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_marColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_mar""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_marColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_mingzu As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_mingzuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_mingzu""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_mingzuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_edu As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_eduColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_edu""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_eduColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_work As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_workColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_work""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_workColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_money As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_moneyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_money""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_moneyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_city As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_city""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_cityColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_city1 As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_city1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_city1""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_city1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_city2 As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_city2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_city2""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_city2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_ads2 As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_ads2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_ads2""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_ads2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_mail_all As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_mail_allColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_mail_all""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_mail_allColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_body As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_bodyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_body""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_bodyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_face As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_faceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_face""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_faceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_xg As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_xgColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_xg""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_xgColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_weight As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_weightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_weight""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_weightColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_truename As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_truenameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_truename""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_truenameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_card As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_cardColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_card""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_cardColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_child As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_childColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_child""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_childColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_family As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_familyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_family""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_familyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_house As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_houseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_house""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_houseColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_company As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_company""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_companyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_school As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_schoolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_school""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_schoolColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_tel As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_telColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tel""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_telColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_sj As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_sjColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_sj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_sjColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_qq As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_qqColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_qq""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_qqColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property id_whotj_num As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_whotj_numColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_whotj_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_whotj_numColumn) = value
            End Set
        End Property

    End Class

End Class
