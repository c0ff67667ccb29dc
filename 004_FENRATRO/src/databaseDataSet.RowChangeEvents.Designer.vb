Option Strict Off
Option Explicit On

Partial Public Class databaseDataSet
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub BOLT_GRADERowChangeEventHandler(ByVal sender As Object, ByVal e As BOLT_GRADERowChangeEvent)
    
    Public Delegate Sub BEAM_GRADERowChangeEventHandler(ByVal sender As Object, ByVal e As BEAM_GRADERowChangeEvent)
    
    Public Delegate Sub CLEAT_GRADERowChangeEventHandler(ByVal sender As Object, ByVal e As CLEAT_GRADERowChangeEvent)
    
    Public Delegate Sub WELD_GRADERowChangeEventHandler(ByVal sender As Object, ByVal e As WELD_GRADERowChangeEvent)
    
    Public Delegate Sub WELD_TYPERowChangeEventHandler(ByVal sender As Object, ByVal e As WELD_TYPERowChangeEvent)
    
    Public Delegate Sub MemberSectionRowChangeEventHandler(ByVal sender As Object, ByVal e As MemberSectionRowChangeEvent)
    
    Public Delegate Sub MemberSection2RowChangeEventHandler(ByVal sender As Object, ByVal e As MemberSection2RowChangeEvent)
    
    Partial Public Class MemberSectionRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_BNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_BNull()
            Me(Me.tableMemberSection.NORROFEN_BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_CNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_CNull()
            Me(Me.tableMemberSection.NORROFEN_CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_VNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_VColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_VNull()
            Me(Me.tableMemberSection.NORROFEN_VColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_MZNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_MZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_MZNull()
            Me(Me.tableMemberSection.NORROFEN_MZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENNOREN_NCLEATNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENNOREN_NCLEATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENNOREN_NCLEATNull()
            Me(Me.tableMemberSection.ZENNOREN_NCLEATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENNOREN_TCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENNOREN_TCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENNOREN_TCNull()
            Me(Me.tableMemberSection.ZENNOREN_TCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENNOREN_ANull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENNOREN_AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENNOREN_ANull()
            Me(Me.tableMemberSection.ZENNOREN_AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENNOREN_BNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENNOREN_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENNOREN_BNull()
            Me(Me.tableMemberSection.ZENNOREN_BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENNOREN_CNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENNOREN_CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENNOREN_CNull()
            Me(Me.tableMemberSection.ZENNOREN_CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENNOREN_VNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENNOREN_VColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENNOREN_VNull()
            Me(Me.tableMemberSection.ZENNOREN_VColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENNOREN_WELDSIZENull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENNOREN_WELDSIZEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENNOREN_WELDSIZENull()
            Me(Me.tableMemberSection.ZENNOREN_WELDSIZEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBMEPW_VNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.BMEPW_VColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBMEPW_VNull()
            Me(Me.tableMemberSection.BMEPW_VColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBMEPW_MZNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.BMEPW_MZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBMEPW_MZNull()
            Me(Me.tableMemberSection.BMEPW_MZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBMEPW_WELDSIZENull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.BMEPW_WELDSIZEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBMEPW_WELDSIZENull()
            Me(Me.tableMemberSection.BMEPW_WELDSIZEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_NRNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_NRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_NRNull()
            Me(Me.tableMemberSection.FENRATRO_NRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_NCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_NCNull()
            Me(Me.tableMemberSection.FENRATRO_NCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_DBNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_DBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_DBNull()
            Me(Me.tableMemberSection.FENRATRO_DBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_NCLEATNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_NCLEATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_NCLEATNull()
            Me(Me.tableMemberSection.FENRATRO_NCLEATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_TCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_TCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_TCNull()
            Me(Me.tableMemberSection.FENRATRO_TCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_ANull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_ANull()
            Me(Me.tableMemberSection.FENRATRO_AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_BNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_BNull()
            Me(Me.tableMemberSection.FENRATRO_BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_CNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_CNull()
            Me(Me.tableMemberSection.FENRATRO_CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_VNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_VColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_VNull()
            Me(Me.tableMemberSection.FENRATRO_VColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_MZNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_MZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_MZNull()
            Me(Me.tableMemberSection.FENRATRO_MZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_TCFNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_TCFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_TCFNull()
            Me(Me.tableMemberSection.FENRATRO_TCFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_NFCLEATNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_NFCLEATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_NFCLEATNull()
            Me(Me.tableMemberSection.FENRATRO_NFCLEATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_NRFNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_NRFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_NRFNull()
            Me(Me.tableMemberSection.FENRATRO_NRFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_B1Null() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_B1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_B1Null()
            Me(Me.tableMemberSection.FENRATRO_B1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_C1Null() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_C1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_C1Null()
            Me(Me.tableMemberSection.FENRATRO_C1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_C2Null() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_C2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_C2Null()
            Me(Me.tableMemberSection.FENRATRO_C2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFENRATRO_C3Null() As Boolean
            Return Me.IsNull(Me.tableMemberSection.FENRATRO_C3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFENRATRO_C3Null()
            Me(Me.tableMemberSection.FENRATRO_C3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MemberSection2Row
        Inherits Global.System.Data.DataRow
        
        Private tableMemberSection2 As MemberSection2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMemberSection2 = CType(Me.Table,MemberSection2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col_ID() As Double
            Get
                Return CType(Me(Me.tableMemberSection2.Col_IDColumn),Double)
            End Get
            Set
                Me(Me.tableMemberSection2.Col_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection2.Col_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col_Name' in table 'MemberSection2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection2.Col_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol_NameNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection2.Col_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol_NameNull()
            Me(Me.tableMemberSection2.Col_NameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BOLT_GRADERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BOLT_GRADERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BOLT_GRADERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BOLT_GRADERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BEAM_GRADERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BEAM_GRADERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BEAM_GRADERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BEAM_GRADERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CLEAT_GRADERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CLEAT_GRADERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CLEAT_GRADERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CLEAT_GRADERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WELD_GRADERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WELD_GRADERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As WELD_GRADERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As WELD_GRADERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WELD_TYPERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WELD_TYPERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As WELD_TYPERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As WELD_TYPERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MemberSectionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MemberSectionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MemberSectionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MemberSectionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MemberSection2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MemberSection2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MemberSection2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MemberSection2Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
