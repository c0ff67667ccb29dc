Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("databaseDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class databaseDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableBOLT_GRADE As BOLT_GRADEDataTable
    
    Private tableBEAM_GRADE As BEAM_GRADEDataTable
    
    Private tableCLEAT_GRADE As CLEAT_GRADEDataTable
    
    Private tableWELD_GRADE As WELD_GRADEDataTable
    
    Private tableWELD_TYPE As WELD_TYPEDataTable
    
    Private tableMemberSection As MemberSectionDataTable
    
    Private tableMemberSection2 As MemberSection2DataTable
    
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
            If (Not (ds.Tables("BOLT_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New BOLT_GRADEDataTable(ds.Tables("BOLT_GRADE")))
            End If
            If (Not (ds.Tables("BEAM_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New BEAM_GRADEDataTable(ds.Tables("BEAM_GRADE")))
            End If
            If (Not (ds.Tables("CLEAT_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New CLEAT_GRADEDataTable(ds.Tables("CLEAT_GRADE")))
            End If
            If (Not (ds.Tables("WELD_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New WELD_GRADEDataTable(ds.Tables("WELD_GRADE")))
            End If
            If (Not (ds.Tables("WELD_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New WELD_TYPEDataTable(ds.Tables("WELD_TYPE")))
            End If
            If (Not (ds.Tables("MemberSection")) Is Nothing) Then
                MyBase.Tables.Add(New MemberSectionDataTable(ds.Tables("MemberSection")))
            End If
            If (Not (ds.Tables("MemberSection2")) Is Nothing) Then
                MyBase.Tables.Add(New MemberSection2DataTable(ds.Tables("MemberSection2")))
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
    Public ReadOnly Property BOLT_GRADE() As BOLT_GRADEDataTable
        Get
            Return Me.tableBOLT_GRADE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BEAM_GRADE() As BEAM_GRADEDataTable
        Get
            Return Me.tableBEAM_GRADE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CLEAT_GRADE() As CLEAT_GRADEDataTable
        Get
            Return Me.tableCLEAT_GRADE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WELD_GRADE() As WELD_GRADEDataTable
        Get
            Return Me.tableWELD_GRADE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WELD_TYPE() As WELD_TYPEDataTable
        Get
            Return Me.tableWELD_TYPE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MemberSection() As MemberSectionDataTable
        Get
            Return Me.tableMemberSection
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MemberSection2() As MemberSection2DataTable
        Get
            Return Me.tableMemberSection2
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
        Dim cln As databaseDataSet = CType(MyBase.Clone,databaseDataSet)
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
            If (Not (ds.Tables("BOLT_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New BOLT_GRADEDataTable(ds.Tables("BOLT_GRADE")))
            End If
            If (Not (ds.Tables("BEAM_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New BEAM_GRADEDataTable(ds.Tables("BEAM_GRADE")))
            End If
            If (Not (ds.Tables("CLEAT_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New CLEAT_GRADEDataTable(ds.Tables("CLEAT_GRADE")))
            End If
            If (Not (ds.Tables("WELD_GRADE")) Is Nothing) Then
                MyBase.Tables.Add(New WELD_GRADEDataTable(ds.Tables("WELD_GRADE")))
            End If
            If (Not (ds.Tables("WELD_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New WELD_TYPEDataTable(ds.Tables("WELD_TYPE")))
            End If
            If (Not (ds.Tables("MemberSection")) Is Nothing) Then
                MyBase.Tables.Add(New MemberSectionDataTable(ds.Tables("MemberSection")))
            End If
            If (Not (ds.Tables("MemberSection2")) Is Nothing) Then
                MyBase.Tables.Add(New MemberSection2DataTable(ds.Tables("MemberSection2")))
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
        Me.tableBOLT_GRADE = CType(MyBase.Tables("BOLT_GRADE"),BOLT_GRADEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBOLT_GRADE) Is Nothing) Then
                Me.tableBOLT_GRADE.InitVars
            End If
        End If
        Me.tableBEAM_GRADE = CType(MyBase.Tables("BEAM_GRADE"),BEAM_GRADEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBEAM_GRADE) Is Nothing) Then
                Me.tableBEAM_GRADE.InitVars
            End If
        End If
        Me.tableCLEAT_GRADE = CType(MyBase.Tables("CLEAT_GRADE"),CLEAT_GRADEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCLEAT_GRADE) Is Nothing) Then
                Me.tableCLEAT_GRADE.InitVars
            End If
        End If
        Me.tableWELD_GRADE = CType(MyBase.Tables("WELD_GRADE"),WELD_GRADEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWELD_GRADE) Is Nothing) Then
                Me.tableWELD_GRADE.InitVars
            End If
        End If
        Me.tableWELD_TYPE = CType(MyBase.Tables("WELD_TYPE"),WELD_TYPEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWELD_TYPE) Is Nothing) Then
                Me.tableWELD_TYPE.InitVars
            End If
        End If
        Me.tableMemberSection = CType(MyBase.Tables("MemberSection"),MemberSectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMemberSection) Is Nothing) Then
                Me.tableMemberSection.InitVars
            End If
        End If
        Me.tableMemberSection2 = CType(MyBase.Tables("MemberSection2"),MemberSection2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableMemberSection2) Is Nothing) Then
                Me.tableMemberSection2.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "databaseDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/databaseDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBOLT_GRADE = New BOLT_GRADEDataTable()
        MyBase.Tables.Add(Me.tableBOLT_GRADE)
        Me.tableBEAM_GRADE = New BEAM_GRADEDataTable()
        MyBase.Tables.Add(Me.tableBEAM_GRADE)
        Me.tableCLEAT_GRADE = New CLEAT_GRADEDataTable()
        MyBase.Tables.Add(Me.tableCLEAT_GRADE)
        Me.tableWELD_GRADE = New WELD_GRADEDataTable()
        MyBase.Tables.Add(Me.tableWELD_GRADE)
        Me.tableWELD_TYPE = New WELD_TYPEDataTable()
        MyBase.Tables.Add(Me.tableWELD_TYPE)
        Me.tableMemberSection = New MemberSectionDataTable()
        MyBase.Tables.Add(Me.tableMemberSection)
        Me.tableMemberSection2 = New MemberSection2DataTable()
        MyBase.Tables.Add(Me.tableMemberSection2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBOLT_GRADE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBEAM_GRADE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCLEAT_GRADE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWELD_GRADE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWELD_TYPE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMemberSection() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMemberSection2() As Boolean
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
        Dim ds As databaseDataSet = New databaseDataSet()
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BOLT_GRADEDataTable
        Inherits Global.System.Data.TypedTableBase(Of BOLT_GRADERow)
        
        Private columnBOLT_ID As Global.System.Data.DataColumn
        
        Private columnBOLT_NAME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BOLT_GRADE"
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
        Public ReadOnly Property BOLT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBOLT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BOLT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBOLT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BOLT_GRADERow
            Get
                Return CType(Me.Rows(index),BOLT_GRADERow)
            End Get
        End Property
        
        Public Event BOLT_GRADERowChanging As BOLT_GRADERowChangeEventHandler
        
        Public Event BOLT_GRADERowChanged As BOLT_GRADERowChangeEventHandler
        
        Public Event BOLT_GRADERowDeleting As BOLT_GRADERowChangeEventHandler
        
        Public Event BOLT_GRADERowDeleted As BOLT_GRADERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBOLT_GRADERow(ByVal row As BOLT_GRADERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBOLT_GRADERow(ByVal BOLT_ID As Double, ByVal BOLT_NAME As String) As BOLT_GRADERow
            Dim rowBOLT_GRADERow As BOLT_GRADERow = CType(Me.NewRow,BOLT_GRADERow)
            Dim columnValuesArray() As Object = New Object() {BOLT_ID, BOLT_NAME}
            rowBOLT_GRADERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBOLT_GRADERow)
            Return rowBOLT_GRADERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByBOLT_ID(ByVal BOLT_ID As Double) As BOLT_GRADERow
            Return CType(Me.Rows.Find(New Object() {BOLT_ID}),BOLT_GRADERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BOLT_GRADEDataTable = CType(MyBase.Clone,BOLT_GRADEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BOLT_GRADEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBOLT_ID = MyBase.Columns("BOLT_ID")
            Me.columnBOLT_NAME = MyBase.Columns("BOLT_NAME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBOLT_ID = New Global.System.Data.DataColumn("BOLT_ID", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBOLT_ID)
            Me.columnBOLT_NAME = New Global.System.Data.DataColumn("BOLT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBOLT_NAME)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBOLT_ID}, true))
            Me.columnBOLT_ID.AllowDBNull = false
            Me.columnBOLT_ID.Unique = true
            Me.columnBOLT_NAME.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBOLT_GRADERow() As BOLT_GRADERow
            Return CType(Me.NewRow,BOLT_GRADERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BOLT_GRADERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BOLT_GRADERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BOLT_GRADERowChangedEvent) Is Nothing) Then
                RaiseEvent BOLT_GRADERowChanged(Me, New BOLT_GRADERowChangeEvent(CType(e.Row,BOLT_GRADERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BOLT_GRADERowChangingEvent) Is Nothing) Then
                RaiseEvent BOLT_GRADERowChanging(Me, New BOLT_GRADERowChangeEvent(CType(e.Row,BOLT_GRADERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BOLT_GRADERowDeletedEvent) Is Nothing) Then
                RaiseEvent BOLT_GRADERowDeleted(Me, New BOLT_GRADERowChangeEvent(CType(e.Row,BOLT_GRADERow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
