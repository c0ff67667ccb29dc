Option Strict Off
Option Explicit On

Partial Public Class databaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MemberSection2DataTable
        Inherits Global.System.Data.TypedTableBase(Of MemberSection2Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MemberSection2"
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
        Public ReadOnly Property Col_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol_Name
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MemberSection2Row
            Get
                Return CType(Me.Rows(index),MemberSection2Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMemberSection2Row(ByVal row As MemberSection2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMemberSection2Row(ByVal Col_ID As Double, ByVal Col_Name As String) As MemberSection2Row
            Dim rowMemberSection2Row As MemberSection2Row = CType(Me.NewRow,MemberSection2Row)
            Dim columnValuesArray() As Object = New Object() {Col_ID, Col_Name}
            rowMemberSection2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowMemberSection2Row)
            Return rowMemberSection2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCol_ID(ByVal Col_ID As Double) As MemberSection2Row
            Return CType(Me.Rows.Find(New Object() {Col_ID}),MemberSection2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MemberSection2DataTable = CType(MyBase.Clone,MemberSection2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MemberSection2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCol_ID = MyBase.Columns("Col_ID")
            Me.columnCol_Name = MyBase.Columns("Col_Name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCol_ID = New Global.System.Data.DataColumn("Col_ID", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol_ID)
            Me.columnCol_Name = New Global.System.Data.DataColumn("Col_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol_Name)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCol_ID}, true))
            Me.columnCol_ID.AllowDBNull = false
            Me.columnCol_ID.Unique = true
            Me.columnCol_Name.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMemberSection2Row() As MemberSection2Row
            Return CType(Me.NewRow,MemberSection2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MemberSection2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MemberSection2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MemberSection2RowChangedEvent) Is Nothing) Then
                RaiseEvent MemberSection2RowChanged(Me, New MemberSection2RowChangeEvent(CType(e.Row,MemberSection2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MemberSection2RowChangingEvent) Is Nothing) Then
                RaiseEvent MemberSection2RowChanging(Me, New MemberSection2RowChangeEvent(CType(e.Row,MemberSection2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MemberSection2RowDeletedEvent) Is Nothing) Then
                RaiseEvent MemberSection2RowDeleted(Me, New MemberSection2RowChangeEvent(CType(e.Row,MemberSection2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MemberSection2RowDeletingEvent) Is Nothing) Then
                RaiseEvent MemberSection2RowDeleting(Me, New MemberSection2RowChangeEvent(CType(e.Row,MemberSection2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMemberSection2Row(ByVal row As MemberSection2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As databaseDataSet = New databaseDataSet()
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
            attribute2.FixedValue = "MemberSection2DataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BOLT_GRADERow
        Inherits Global.System.Data.DataRow
        
        Private tableBOLT_GRADE As BOLT_GRADEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBOLT_GRADE = CType(Me.Table,BOLT_GRADEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BOLT_ID() As Double
            Get
                Return CType(Me(Me.tableBOLT_GRADE.BOLT_IDColumn),Double)
            End Get
            Set
                Me(Me.tableBOLT_GRADE.BOLT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BOLT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOLT_GRADE.BOLT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BOLT_NAME' in table 'BOLT_GRADE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOLT_GRADE.BOLT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBOLT_NAMENull() As Boolean
            Return Me.IsNull(Me.tableBOLT_GRADE.BOLT_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBOLT_NAMENull()
            Me(Me.tableBOLT_GRADE.BOLT_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BEAM_GRADERow
        Inherits Global.System.Data.DataRow
        
        Private tableBEAM_GRADE As BEAM_GRADEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBEAM_GRADE = CType(Me.Table,BEAM_GRADEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BEAM_ID() As Double
            Get
                Return CType(Me(Me.tableBEAM_GRADE.BEAM_IDColumn),Double)
            End Get
            Set
                Me(Me.tableBEAM_GRADE.BEAM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BEAM_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableBEAM_GRADE.BEAM_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BEAM_NAME' in table 'BEAM_GRADE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBEAM_GRADE.BEAM_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBEAM_NAMENull() As Boolean
            Return Me.IsNull(Me.tableBEAM_GRADE.BEAM_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBEAM_NAMENull()
            Me(Me.tableBEAM_GRADE.BEAM_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CLEAT_GRADERow
        Inherits Global.System.Data.DataRow
        
        Private tableCLEAT_GRADE As CLEAT_GRADEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCLEAT_GRADE = CType(Me.Table,CLEAT_GRADEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CLEAT_ID() As Double
            Get
                Return CType(Me(Me.tableCLEAT_GRADE.CLEAT_IDColumn),Double)
            End Get
            Set
                Me(Me.tableCLEAT_GRADE.CLEAT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CLEAT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLEAT_GRADE.CLEAT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CLEAT_NAME' in table 'CLEAT_GRADE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLEAT_GRADE.CLEAT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCLEAT_NAMENull() As Boolean
            Return Me.IsNull(Me.tableCLEAT_GRADE.CLEAT_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCLEAT_NAMENull()
            Me(Me.tableCLEAT_GRADE.CLEAT_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WELD_GRADERow
        Inherits Global.System.Data.DataRow
        
        Private tableWELD_GRADE As WELD_GRADEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWELD_GRADE = CType(Me.Table,WELD_GRADEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WELD_GRADE_ID() As Double
            Get
                Return CType(Me(Me.tableWELD_GRADE.WELD_GRADE_IDColumn),Double)
            End Get
            Set
                Me(Me.tableWELD_GRADE.WELD_GRADE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WELD_GRADE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableWELD_GRADE.WELD_GRADE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WELD_GRADE_NAME' in table 'WELD_GRADE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWELD_GRADE.WELD_GRADE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWELD_GRADE_NAMENull() As Boolean
            Return Me.IsNull(Me.tableWELD_GRADE.WELD_GRADE_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWELD_GRADE_NAMENull()
            Me(Me.tableWELD_GRADE.WELD_GRADE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WELD_TYPERow
        Inherits Global.System.Data.DataRow
        
        Private tableWELD_TYPE As WELD_TYPEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWELD_TYPE = CType(Me.Table,WELD_TYPEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WELD_TYPE_ID() As Double
            Get
                Return CType(Me(Me.tableWELD_TYPE.WELD_TYPE_IDColumn),Double)
            End Get
            Set
                Me(Me.tableWELD_TYPE.WELD_TYPE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WELD_TYPE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableWELD_TYPE.WELD_TYPE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WELD_TYPE_NAME' in table 'WELD_TYPE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWELD_TYPE.WELD_TYPE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWELD_TYPE_NAMENull() As Boolean
            Return Me.IsNull(Me.tableWELD_TYPE.WELD_TYPE_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWELD_TYPE_NAMENull()
            Me(Me.tableWELD_TYPE.WELD_TYPE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class MemberSectionRow
        Inherits Global.System.Data.DataRow
        
        Private tableMemberSection As MemberSectionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMemberSection = CType(Me.Table,MemberSectionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col_ID() As Double
            Get
                Return CType(Me(Me.tableMemberSection.Col_IDColumn),Double)
            End Get
            Set
                Me(Me.tableMemberSection.Col_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.Col_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col_Name' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.Col_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.HColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property t1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.t1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 't1' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.t1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property t2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.t2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 't2' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.t2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property r() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.rColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'r' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.rColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property r2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.r2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'r2' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.r2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
