Option Strict Off
Option Explicit On

Partial Public Class databaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WELD_TYPEDataTable
        Inherits Global.System.Data.TypedTableBase(Of WELD_TYPERow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWELD_TYPERow() As WELD_TYPERow
            Return CType(Me.NewRow,WELD_TYPERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WELD_TYPERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WELD_TYPERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent WELD_TYPERowChanged(Me, New WELD_TYPERowChangeEvent(CType(e.Row,WELD_TYPERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent WELD_TYPERowChanging(Me, New WELD_TYPERowChangeEvent(CType(e.Row,WELD_TYPERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent WELD_TYPERowDeleted(Me, New WELD_TYPERowChangeEvent(CType(e.Row,WELD_TYPERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent WELD_TYPERowDeleting(Me, New WELD_TYPERowChangeEvent(CType(e.Row,WELD_TYPERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWELD_TYPERow(ByVal row As WELD_TYPERow)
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
            attribute2.FixedValue = "WELD_TYPEDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MemberSectionDataTable
        Inherits Global.System.Data.TypedTableBase(Of MemberSectionRow)
        
        Private columnCol_ID As Global.System.Data.DataColumn
        
        Private columnCol_Name As Global.System.Data.DataColumn
        
        Private columnH As Global.System.Data.DataColumn
        
        Private columnB As Global.System.Data.DataColumn
        
        Private columnt1 As Global.System.Data.DataColumn
        
        Private columnt2 As Global.System.Data.DataColumn
        
        Private columnr As Global.System.Data.DataColumn
        
        Private columnr2 As Global.System.Data.DataColumn
        
        Private columnarea As Global.System.Data.DataColumn
        
        Private columnweight As Global.System.Data.DataColumn
        
        Private columnlx As Global.System.Data.DataColumn
        
        Private columnly As Global.System.Data.DataColumn
        
        Private columnix As Global.System.Data.DataColumn
        
        Private columniy As Global.System.Data.DataColumn
        
        Private columnsx As Global.System.Data.DataColumn
        
        Private columnsy As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_NR As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_NC As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_DB As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_NCLEAT As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_TC As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_A As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_B As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_C As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_V As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_MZ As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_NWELD As Global.System.Data.DataColumn
        
        Private columnSOLSAREN_WELDSIZE As Global.System.Data.DataColumn
        
        Private columnZENRARA_NR As Global.System.Data.DataColumn
        
        Private columnZENRARA_NC As Global.System.Data.DataColumn
        
        Private columnZENRARA_DB As Global.System.Data.DataColumn
        
        Private columnZENRARA_NCLEAT As Global.System.Data.DataColumn
        
        Private columnZENRARA_TC As Global.System.Data.DataColumn
        
        Private columnZENRARA_A As Global.System.Data.DataColumn
        
        Private columnZENRARA_B As Global.System.Data.DataColumn
        
        Private columnZENRARA_C As Global.System.Data.DataColumn
        
        Private columnZENRARA_V As Global.System.Data.DataColumn
        
        Private columnZENRARA_MZ As Global.System.Data.DataColumn
        
        Private columnNORROFEN_NR As Global.System.Data.DataColumn
        
        Private columnNORROFEN_NC As Global.System.Data.DataColumn
        
        Private columnNORROFEN_DB As Global.System.Data.DataColumn
        
        Private columnNORROFEN_TC As Global.System.Data.DataColumn
        
        Private columnNORROFEN_B As Global.System.Data.DataColumn
        
        Private columnNORROFEN_C As Global.System.Data.DataColumn
        
        Private columnNORROFEN_V As Global.System.Data.DataColumn
        
        Private columnNORROFEN_MZ As Global.System.Data.DataColumn
        
        Private columnZENNOREN_NCLEAT As Global.System.Data.DataColumn
        
        Private columnZENNOREN_TC As Global.System.Data.DataColumn
        
        Private columnZENNOREN_A As Global.System.Data.DataColumn
        
        Private columnZENNOREN_B As Global.System.Data.DataColumn
        
        Private columnZENNOREN_C As Global.System.Data.DataColumn
        
        Private columnZENNOREN_V As Global.System.Data.DataColumn
        
        Private columnZENNOREN_WELDSIZE As Global.System.Data.DataColumn
        
        Private columnBMEPW_V As Global.System.Data.DataColumn
        
        Private columnBMEPW_MZ As Global.System.Data.DataColumn
        
        Private columnBMEPW_WELDSIZE As Global.System.Data.DataColumn
        
        Private columnFENRATRO_NR As Global.System.Data.DataColumn
        
        Private columnFENRATRO_NC As Global.System.Data.DataColumn
        
        Private columnFENRATRO_DB As Global.System.Data.DataColumn
        
        Private columnFENRATRO_NCLEAT As Global.System.Data.DataColumn
        
        Private columnFENRATRO_TC As Global.System.Data.DataColumn
        
        Private columnFENRATRO_A As Global.System.Data.DataColumn
        
        Private columnFENRATRO_B As Global.System.Data.DataColumn
        
        Private columnFENRATRO_C As Global.System.Data.DataColumn
        
        Private columnFENRATRO_V As Global.System.Data.DataColumn
        
        Private columnFENRATRO_MZ As Global.System.Data.DataColumn
        
        Private columnFENRATRO_TCF As Global.System.Data.DataColumn
        
        Private columnFENRATRO_NFCLEAT As Global.System.Data.DataColumn
        
        Private columnFENRATRO_NRF As Global.System.Data.DataColumn
        
        Private columnFENRATRO_B1 As Global.System.Data.DataColumn
        
        Private columnFENRATRO_C1 As Global.System.Data.DataColumn
        
        Private columnFENRATRO_C2 As Global.System.Data.DataColumn
        
        Private columnFENRATRO_C3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MemberSection"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property t1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property t2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property r2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property areaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property weightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnweight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnly
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property syColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_NRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_NR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_NCLEATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_NCLEAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_TCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_TC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_MZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_MZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_NWELDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_NWELD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOLSAREN_WELDSIZEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOLSAREN_WELDSIZE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_NRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_NR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_NCLEATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_NCLEAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_TCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_TC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENRARA_MZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENRARA_MZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_NRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_NR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_TCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_TC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NORROFEN_MZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNORROFEN_MZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENNOREN_NCLEATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENNOREN_NCLEAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENNOREN_TCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENNOREN_TC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENNOREN_AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENNOREN_A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENNOREN_BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENNOREN_B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENNOREN_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENNOREN_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENNOREN_VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENNOREN_V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZENNOREN_WELDSIZEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZENNOREN_WELDSIZE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BMEPW_VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBMEPW_V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BMEPW_MZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBMEPW_MZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BMEPW_WELDSIZEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBMEPW_WELDSIZE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_NRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_NR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_NCLEATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_NCLEAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_TCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_TC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_MZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_MZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_TCFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_TCF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_NFCLEATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_NFCLEAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_NRFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_NRF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_B1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_B1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_C1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_C1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_C2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_C2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FENRATRO_C3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFENRATRO_C3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MemberSectionRow
            Get
                Return CType(Me.Rows(index),MemberSectionRow)
            End Get
        End Property
        
        Public Event MemberSectionRowChanging As MemberSectionRowChangeEventHandler
        
        Public Event MemberSectionRowChanged As MemberSectionRowChangeEventHandler
        
        Public Event MemberSectionRowDeleting As MemberSectionRowChangeEventHandler
        
        Public Event MemberSectionRowDeleted As MemberSectionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMemberSectionRow(ByVal row As MemberSectionRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
