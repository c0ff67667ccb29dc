Option Strict Off
Option Explicit On

Partial Public Class databaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MemberSectionRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property area() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.areaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'area' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.areaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property weight() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.weightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'weight' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.weightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lx() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.lxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lx' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.lxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ly() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.lyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ly' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.lyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ix() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ixColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ix' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iy() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.iyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iy' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.iyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sx() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.sxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sx' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.sxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sy() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.syColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sy' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.syColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_NR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_NRColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_NR' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_NRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_NC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_DB() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_DBColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_DB' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_NCLEAT() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_NCLEATColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_NCLEAT' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_NCLEATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_TC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_TCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_TC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_TCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_A() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_AColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_A' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_B' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_C() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_CColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_C' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_V() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_VColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_V' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_MZ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_MZColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_MZ' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_MZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_NWELD() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_NWELDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_NWELD' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_NWELDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOLSAREN_WELDSIZE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.SOLSAREN_WELDSIZEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOLSAREN_WELDSIZE' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.SOLSAREN_WELDSIZEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_NR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_NRColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_NR' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_NRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_NC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_DB() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_DBColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_DB' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_NCLEAT() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_NCLEATColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_NCLEAT' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_NCLEATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_TC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_TCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_TC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_TCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_A() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_AColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_A' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_B' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_C() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_CColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_C' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_V() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_VColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_V' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENRARA_MZ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENRARA_MZColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENRARA_MZ' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENRARA_MZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_NR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_NRColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_NR' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_NRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_NC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_DB() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_DBColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_DB' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_TC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_TCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_TC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_TCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_B' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_C() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_CColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_C' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_V() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_VColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_V' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NORROFEN_MZ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.NORROFEN_MZColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORROFEN_MZ' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.NORROFEN_MZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENNOREN_NCLEAT() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENNOREN_NCLEATColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENNOREN_NCLEAT' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENNOREN_NCLEATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENNOREN_TC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENNOREN_TCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENNOREN_TC' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENNOREN_TCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENNOREN_A() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENNOREN_AColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENNOREN_A' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENNOREN_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENNOREN_B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENNOREN_BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENNOREN_B' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENNOREN_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENNOREN_C() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENNOREN_CColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENNOREN_C' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENNOREN_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENNOREN_V() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENNOREN_VColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENNOREN_V' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENNOREN_VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZENNOREN_WELDSIZE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMemberSection.ZENNOREN_WELDSIZEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZENNOREN_WELDSIZE' in table 'MemberSection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMemberSection.ZENNOREN_WELDSIZEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
