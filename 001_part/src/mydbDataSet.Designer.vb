'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("mydbDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablemembers_user As members_userDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("members_user")) Is Nothing) Then
                MyBase.Tables.Add(New members_userDataTable(ds.Tables("members_user")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property members_user() As members_userDataTable
        Get
            Return Me.tablemembers_user
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As mydbDataSet = CType(MyBase.Clone,mydbDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("members_user")) Is Nothing) Then
                MyBase.Tables.Add(New members_userDataTable(ds.Tables("members_user")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablemembers_user = CType(MyBase.Tables("members_user"),members_userDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemembers_user) Is Nothing) Then
                Me.tablemembers_user.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "mydbDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/mydbDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablemembers_user = New members_userDataTable()
        MyBase.Tables.Add(Me.tablemembers_user)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializemembers_user() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As mydbDataSet = New mydbDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class members_userDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnid_num As Global.System.Data.DataColumn
        
        Private columnid_ads1 As Global.System.Data.DataColumn
        
        Private columnid_email As Global.System.Data.DataColumn
        
        Private columnid_psd As Global.System.Data.DataColumn
        
        Private columnid_nick As Global.System.Data.DataColumn
        
        Private columnId_sex As Global.System.Data.DataColumn
        
        Private columnid_birth As Global.System.Data.DataColumn
        
        Private columnid_age As Global.System.Data.DataColumn
        
        Private columnid_star As Global.System.Data.DataColumn
        
        Private columnid_anas As Global.System.Data.DataColumn
        
        Private columnid_high As Global.System.Data.DataColumn
        
        Private columnid_mar As Global.System.Data.DataColumn
        
        Private columnid_mingzu As Global.System.Data.DataColumn
        
        Private columnid_edu As Global.System.Data.DataColumn
        
        Private columnid_work As Global.System.Data.DataColumn
        
        Private columnid_money As Global.System.Data.DataColumn
        
        Private columnid_city As Global.System.Data.DataColumn
        
        Private columnid_city1 As Global.System.Data.DataColumn
        
        Private columnid_city2 As Global.System.Data.DataColumn
        
        Private columnid_ads2 As Global.System.Data.DataColumn
        
        Private columnid_mail_all As Global.System.Data.DataColumn
        
        Private columnid_body As Global.System.Data.DataColumn
        
        Private columnid_face As Global.System.Data.DataColumn
        
        Private columnid_xg As Global.System.Data.DataColumn
        
        Private columnid_weight As Global.System.Data.DataColumn
        
        Private columnid_truename As Global.System.Data.DataColumn
        
        Private columnid_card As Global.System.Data.DataColumn
        
        Private columnid_child As Global.System.Data.DataColumn
        
        Private columnid_family As Global.System.Data.DataColumn
        
        Private columnid_house As Global.System.Data.DataColumn
        
        Private columnid_company As Global.System.Data.DataColumn
        
        Private columnid_school As Global.System.Data.DataColumn
        
        Private columnid_tel As Global.System.Data.DataColumn
        
        Private columnid_sj As Global.System.Data.DataColumn
        
        Private columnid_qq As Global.System.Data.DataColumn
        
        Private columnid_whotj_num As Global.System.Data.DataColumn
        
        Private columnid_txt As Global.System.Data.DataColumn
        
        Private columnid_txt_zt As Global.System.Data.DataColumn
        
        Private columnid_UU As Global.System.Data.DataColumn
        
        Private columnid_photo As Global.System.Data.DataColumn
        
        Private columnid_photo_zt As Global.System.Data.DataColumn
        
        Private columnid_photo_dj As Global.System.Data.DataColumn
        
        Private columnid_photo_psd As Global.System.Data.DataColumn
        
        Private columnid_photo_url As Global.System.Data.DataColumn
        
        Private columnid_photo_sh As Global.System.Data.DataColumn
        
        Private columnid_photo_date As Global.System.Data.DataColumn
        
        Private columnid_mymap_zt As Global.System.Data.DataColumn
        
        Private columnid_video As Global.System.Data.DataColumn
        
        Private columnid_my_star As Global.System.Data.DataColumn
        
        Private columnid_meili As Global.System.Data.DataColumn
        
        Private columnid_login_date As Global.System.Data.DataColumn
        
        Private columnid_date As Global.System.Data.DataColumn
        
        Private columnid_login_num As Global.System.Data.DataColumn
        
        Private columnid_look_num As Global.System.Data.DataColumn
        
        Private columnid_class As Global.System.Data.DataColumn
        
        Private columnid_pass As Global.System.Data.DataColumn
        
        Private columnid_sh As Global.System.Data.DataColumn
        
        Private columnid_sh_times As Global.System.Data.DataColumn
        
        Private columnid_sh_date As Global.System.Data.DataColumn
        
        Private columnid_tj As Global.System.Data.DataColumn
        
        Private columnid_tj_num As Global.System.Data.DataColumn
        
        Private columnid_tj_date As Global.System.Data.DataColumn
        
        Private columnid_tj_index As Global.System.Data.DataColumn
        
        Private columnid_good_zt As Global.System.Data.DataColumn
        
        Private columnid_zy_zt As Global.System.Data.DataColumn
        
        Private columnid_zt As Global.System.Data.DataColumn
        
        Private columnid_code_zt As Global.System.Data.DataColumn
        
        Private columnid_paixu As Global.System.Data.DataColumn
        
        Private columnid_IP As Global.System.Data.DataColumn
        
        Private columnid_online As Global.System.Data.DataColumn
        
        Private columnid_txt_num As Global.System.Data.DataColumn
        
        Private columnid_ads As Global.System.Data.DataColumn
        
        Private columnid_eo As Global.System.Data.DataColumn
        
        Private columnid_car As Global.System.Data.DataColumn
        
        Private columnid_yahoo As Global.System.Data.DataColumn
        
        Private columnid_emailaa As Global.System.Data.DataColumn
        
        Private columnid_lx As Global.System.Data.DataColumn
        
        Private columnid_MSN As Global.System.Data.DataColumn
        
        Private columnid_uu_date As Global.System.Data.DataColumn
        
        Private columnid_px_date As Global.System.Data.DataColumn
        
        Private columnid_reason As Global.System.Data.DataColumn
        
        Private columnid_party_day As Global.System.Data.DataColumn
        
        Private columnid_party_time As Global.System.Data.DataColumn
        
        Private columnid_88999_tj As Global.System.Data.DataColumn
        
        Private columnid_88999_date As Global.System.Data.DataColumn
        
        Private columnid_bbs_pic As Global.System.Data.DataColumn
        
        Private columnid_bbs_zt As Global.System.Data.DataColumn
        
        Private columnid_art As Global.System.Data.DataColumn
        
        Private columnid_email_kj As Global.System.Data.DataColumn
        
        Private columnid_qq_kj As Global.System.Data.DataColumn
        
        Private columnid_msn_kj As Global.System.Data.DataColumn
        
        Private columnid_yh_kj As Global.System.Data.DataColumn
        
        Private columnid_sj_kj As Global.System.Data.DataColumn
        
        Private columnid_tel_kj As Global.System.Data.DataColumn
        
        Private columnid_zl_zt As Global.System.Data.DataColumn
        
        Private columnid_yb As Global.System.Data.DataColumn
        
        Private columnid_from_date As Global.System.Data.DataColumn
        
        Private columnid_end_date As Global.System.Data.DataColumn
        
        Private columnid_email_num As Global.System.Data.DataColumn
        
        Private columnid_zl_xt As Global.System.Data.DataColumn
        
        Private columnid_tj_xt As Global.System.Data.DataColumn
        
        Private columnid_tj_day As Global.System.Data.DataColumn
        
        Private columnid_msg_zt As Global.System.Data.DataColumn
        
        Private columnid_live_date As Global.System.Data.DataColumn
        
        Private columnid_uu_talk As Global.System.Data.DataColumn
        
        Private columnid_uu_talk_zt As Global.System.Data.DataColumn
        
        Private columnid_dl_company As Global.System.Data.DataColumn
        
        Private columnid_dl_poeple As Global.System.Data.DataColumn
        
        Private columnid_win As Global.System.Data.DataColumn
        
        Private columnid_out As Global.System.Data.DataColumn
        
        Private columnid_doc As Global.System.Data.DataColumn
        
        Private columnid_bbs_date As Global.System.Data.DataColumn
        
        Private columnid_dl_tj As Global.System.Data.DataColumn
        
        Private columnid_dl_tj_num As Global.System.Data.DataColumn
        
        Private columnid_dl_date As Global.System.Data.DataColumn
        
        Private columnid_dl_tj_date As Global.System.Data.DataColumn
        
        Private columnid_88999_tj_day As Global.System.Data.DataColumn
        
        Private columnid_88999_tj_num As Global.System.Data.DataColumn
        
        Private columnid_log_date As Global.System.Data.DataColumn
        
        Private columnid_rightid As Global.System.Data.DataColumn
        
        Private columnid_dl_user As Global.System.Data.DataColumn
        
        Private columnid_dl_Class As Global.System.Data.DataColumn
        
        Private columnid_dl_begindate As Global.System.Data.DataColumn
        
        Private columnid_dl_com_dj As Global.System.Data.DataColumn
        
        Private columnid_dl_search_tj As Global.System.Data.DataColumn
        
        Private columnid_dl_search_date As Global.System.Data.DataColumn
        
        Private columnid_dl_search_day As Global.System.Data.DataColumn
        
        Private columnid_dl_search_num As Global.System.Data.DataColumn
        
        Private columnid_tongji_date As Global.System.Data.DataColumn
        
        Private columnid_email_newnum As Global.System.Data.DataColumn
        
        Private columnid_gift_newnum As Global.System.Data.DataColumn
        
        Private columnid_dl_tj_company As Global.System.Data.DataColumn
        
        Private columnid_site_class As Global.System.Data.DataColumn
        
        Private columnid_vip_free As Global.System.Data.DataColumn
        
        Private columnid_reg_class As Global.System.Data.DataColumn
        
        Private columnid_log_site_date As Global.System.Data.DataColumn
        
        Private columnid_site_name As Global.System.Data.DataColumn
        
        Private columnid_bz As Global.System.Data.DataColumn
        
        Private columnid_da_zt As Global.System.Data.DataColumn
        
        Private columnid_da_date As Global.System.Data.DataColumn
        
        Private columnid_time_date As Global.System.Data.DataColumn
        
        Private columnid_time_zt As Global.System.Data.DataColumn
        
        Private columnid_time_class As Global.System.Data.DataColumn
        
        Private columnid_zf_date As Global.System.Data.DataColumn
        
        Private columnid_right_zt As Global.System.Data.DataColumn
        
        Private columnid_DNA_city As Global.System.Data.DataColumn
        
        Private columnid_DNA As Global.System.Data.DataColumn
        
        Private columnid_bbs_tx As Global.System.Data.DataColumn
        
        Private columnid_bbs_pic_num As Global.System.Data.DataColumn
        
        Private columnid_view_zt As Global.System.Data.DataColumn
        
        Private columnid_online_zt As Global.System.Data.DataColumn
        
        Private columnid_look_zt As Global.System.Data.DataColumn
        
        Private columnid_guanzhu_zt As Global.System.Data.DataColumn
        
        Private columnid_contact_zt As Global.System.Data.DataColumn
        
        Private columnid_members_zt As Global.System.Data.DataColumn
        
        Private columnid_order_date As Global.System.Data.DataColumn
        
        Private columnid_order_site_date As Global.System.Data.DataColumn
        
        Private columnid_order_login_date As Global.System.Data.DataColumn
        
        Private columnid_order_login As Global.System.Data.DataColumn
        
        Private columnid_ms_txt As Global.System.Data.DataColumn
        
        Private columnid_sys_zt As Global.System.Data.DataColumn
        
        Private columnid_Channel As Global.System.Data.DataColumn
        
        Private columnid_print As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event members_userRowChanging As members_userRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event members_userRowChanged As members_userRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event members_userRowDeleting As members_userRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event members_userRowDeleted As members_userRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "members_user"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_ads1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_ads1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_psdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_psd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_nickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_nick
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_sexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_sex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_birthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_birth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_ageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_age
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_starColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_star
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_anasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_anas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_highColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_high
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_marColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_mar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_mingzuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_mingzu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_eduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_edu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_workColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_work
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_moneyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_money
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_cityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_city
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_city1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_city1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_city2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_city2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_ads2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_ads2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_mail_allColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_mail_all
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_bodyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_body
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_faceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_face
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_xgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_xg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_weightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_weight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_truenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_truename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_cardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_card
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_childColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_child
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_familyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_family
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_houseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_house
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_company
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_schoolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_school
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_telColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_sjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_sj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_qqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_qq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_whotj_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_whotj_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_txt_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_txt_zt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_UUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_UU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_photoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_photo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_photo_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_photo_zt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_photo_djColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_photo_dj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_photo_psdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_photo_psd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_photo_urlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_photo_url
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_photo_shColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_photo_sh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_photo_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_photo_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_mymap_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_mymap_zt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_videoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_video
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_my_starColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_my_star
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_meiliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_meili
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_login_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_login_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_login_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_login_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_look_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_look_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_classColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_class
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_passColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_pass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_shColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_sh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_sh_timesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_sh_times
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_sh_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_sh_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_tjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_tj_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tj_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_tj_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tj_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_tj_indexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tj_index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_good_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_good_zt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_zy_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_zy_zt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_zt
            End Get
        End Property
        
    End Class
    
End Class
