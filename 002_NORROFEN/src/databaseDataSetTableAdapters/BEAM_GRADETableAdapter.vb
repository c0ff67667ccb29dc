Namespace databaseDataSetTableAdapters
    
    Partial Public Class BEAM_GRADETableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on the first read of Adapter and kept, so every later Fill on this instance reuses
        ''' the same adapter.
        ''' </summary>
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Defaults to True. Fill then empties the table first, so it ends up with only the rows
        ''' just read. If False, the query's rows are added to the rows already there.
        ''' </summary>
        Public Property ClearBeforeFill() As Boolean = true
        
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    ' The adapter makes its own connection from this string. ADO.NET replaces
                    ' |DataDirectory| with the application's data directory when that connection
                    ' opens.
                    Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT BEAM_ID, BEAM_NAME FROM BEAM_GRADE", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\database.mdb")
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As databaseDataSet.BEAM_GRADEDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Fill opens the closed connection and closes it again. It returns the rows added or
            ' refreshed: a table holding 5 rows, refilled by a query that yields 3, ends with 3
            ' and returns 3.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
