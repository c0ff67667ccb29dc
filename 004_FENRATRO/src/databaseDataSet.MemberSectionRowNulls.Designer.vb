Partial Public Class databaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MemberSectionRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BMEPW_V() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.BMEPW_VColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BMEPW_V' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.BMEPW_VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BMEPW_MZ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.BMEPW_MZColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BMEPW_MZ' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.BMEPW_MZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BMEPW_WELDSIZE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.BMEPW_WELDSIZEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BMEPW_WELDSIZE' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.BMEPW_WELDSIZEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_NR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_NRColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_NR' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_NRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_NC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_DB() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_DBColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_DB' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_NCLEAT() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_NCLEATColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_NCLEAT' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_NCLEATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_TC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_TCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_TC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_TCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_A() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_AColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_A' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_B' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_C() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_CColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_C' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_V() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_VColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_V' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_MZ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_MZColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_MZ' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_MZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_TCF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_TCFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_TCF' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_TCFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_NFCLEAT() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_NFCLEATColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_NFCLEAT' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_NFCLEATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_NRF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_NRFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_NRF' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_NRFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_B1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_B1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_B1' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_B1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_C1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_C1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_C1' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_C1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_C2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_C2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_C2' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FENRATRO_C3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.FENRATRO_C3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FENRATRO_C3' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.FENRATRO_C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol_NameNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.Col_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol_NameNull()
            Me(Me.tableMemberSection.Col_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.HColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHNull()
            Me(Me.tableMemberSection.HColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBNull()
            Me(Me.tableMemberSection.BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ist1Null() As Boolean
            Return Me.IsNull(Me.tableMemberSection.t1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sett1Null()
            Me(Me.tableMemberSection.t1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ist2Null() As Boolean
            Return Me.IsNull(Me.tableMemberSection.t2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sett2Null()
            Me(Me.tableMemberSection.t2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.rColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrNull()
            Me(Me.tableMemberSection.rColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isr2Null() As Boolean
            Return Me.IsNull(Me.tableMemberSection.r2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setr2Null()
            Me(Me.tableMemberSection.r2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsareaNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.areaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetareaNull()
            Me(Me.tableMemberSection.areaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsweightNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.weightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetweightNull()
            Me(Me.tableMemberSection.weightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslxNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.lxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlxNull()
            Me(Me.tableMemberSection.lxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslyNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.lyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlyNull()
            Me(Me.tableMemberSection.lyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsixNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetixNull()
            Me(Me.tableMemberSection.ixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsiyNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.iyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetiyNull()
            Me(Me.tableMemberSection.iyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssxNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.sxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsxNull()
            Me(Me.tableMemberSection.sxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssyNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.syColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsyNull()
            Me(Me.tableMemberSection.syColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_NRNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_NRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_NRNull()
            Me(Me.tableMemberSection.SOLSAREN_NRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_NCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_NCNull()
            Me(Me.tableMemberSection.SOLSAREN_NCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_DBNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_DBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_DBNull()
            Me(Me.tableMemberSection.SOLSAREN_DBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_NCLEATNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_NCLEATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_NCLEATNull()
            Me(Me.tableMemberSection.SOLSAREN_NCLEATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_TCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_TCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_TCNull()
            Me(Me.tableMemberSection.SOLSAREN_TCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_ANull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_ANull()
            Me(Me.tableMemberSection.SOLSAREN_AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_BNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_BNull()
            Me(Me.tableMemberSection.SOLSAREN_BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_CNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_CNull()
            Me(Me.tableMemberSection.SOLSAREN_CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_VNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_VColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_VNull()
            Me(Me.tableMemberSection.SOLSAREN_VColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_MZNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_MZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_MZNull()
            Me(Me.tableMemberSection.SOLSAREN_MZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_NWELDNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_NWELDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_NWELDNull()
            Me(Me.tableMemberSection.SOLSAREN_NWELDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOLSAREN_WELDSIZENull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.SOLSAREN_WELDSIZEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOLSAREN_WELDSIZENull()
            Me(Me.tableMemberSection.SOLSAREN_WELDSIZEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_NRNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_NRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_NRNull()
            Me(Me.tableMemberSection.ZENRARA_NRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_NCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_NCNull()
            Me(Me.tableMemberSection.ZENRARA_NCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_DBNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_DBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_DBNull()
            Me(Me.tableMemberSection.ZENRARA_DBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_NCLEATNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_NCLEATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_NCLEATNull()
            Me(Me.tableMemberSection.ZENRARA_NCLEATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_TCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_TCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_TCNull()
            Me(Me.tableMemberSection.ZENRARA_TCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_ANull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_ANull()
            Me(Me.tableMemberSection.ZENRARA_AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_BNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_BNull()
            Me(Me.tableMemberSection.ZENRARA_BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_CNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_CNull()
            Me(Me.tableMemberSection.ZENRARA_CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_VNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_VColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_VNull()
            Me(Me.tableMemberSection.ZENRARA_VColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZENRARA_MZNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.ZENRARA_MZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZENRARA_MZNull()
            Me(Me.tableMemberSection.ZENRARA_MZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_NRNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_NRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_NRNull()
            Me(Me.tableMemberSection.NORROFEN_NRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_NCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_NCNull()
            Me(Me.tableMemberSection.NORROFEN_NCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_DBNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_DBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_DBNull()
            Me(Me.tableMemberSection.NORROFEN_DBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNORROFEN_TCNull() As Boolean
            Return Me.IsNull(Me.tableMemberSection.NORROFEN_TCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNORROFEN_TCNull()
            Me(Me.tableMemberSection.NORROFEN_TCColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
