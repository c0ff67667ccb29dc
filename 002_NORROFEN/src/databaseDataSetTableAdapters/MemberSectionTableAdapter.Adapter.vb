Namespace databaseDataSetTableAdapters
    
    Partial Public Class MemberSectionTableAdapter
        
        ''' <summary>
        ''' Remains Nothing until the first Adapter read. InitAdapter then builds it with its
        ''' select, insert and update commands.
        ''' </summary>
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Public Property ClearBeforeFill() As Boolean = true
        
        ''' <summary>
        ''' Every Fill goes through this getter, so InitAdapter runs only once per instance, on the
        ''' first Fill.
        ''' </summary>
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The three commands share one connection and take the table's columns in the dataset's
        ''' order, which is the order of Insert's parameters 0-72 and of Update's new values 0-72.
        ''' Update then takes Original_Col_ID (73) and, for each later column, an IsNull flag and the
        ''' original value (74-217).
        ''' </summary>
        Private Sub InitAdapter()
            ' All three commands share this connection. It is not opened here, and the adapter
            ' opens and closes it for each Fill or Update.
            Dim connection As New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\database.mdb")
            ' A new typed table is built only to read its column names, so all SQL text and
            ' parameter positions follow that table's column order. Adding a column to the table
            ' shifts them all.
            Dim columns As String() = (From column As Global.System.Data.DataColumn In New databaseDataSet.MemberSectionDataTable().Columns Select column.ColumnName).ToArray
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT " & String.Join(", ", columns) & " FROM MemberSection", connection)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO MemberSection (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", columns.Length)) & ")", connection)
            ' OLE DB binds each ? by position, not by name. With columns Col_ID and B this reads
            ' SET Col_ID = ?, B = ? WHERE ((Col_ID = ?) AND ((? = 1 AND B IS NULL) OR (B = ?))).
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE MemberSection SET " & String.Join(", ", From name In columns Select name & " = ?") & " WHERE ((Col_ID = ?)" & String.Concat(From name In columns.Skip(1) Select " AND ((? = 1 AND " & name & " IS NULL) OR (" & name & " = ?))") & ")", connection)
            ' Parameters are added in the same order as the placeholders. Reordering these loops
            ' binds values to the wrong columns.
            For Each name As String In columns
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(name, Nothing))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(name, Nothing))
            Next
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Col_ID", Nothing))
            ' The first column is skipped, as in the WHERE text. For 73 columns this adds 72
            ' pairs, giving 73 + 1 + 144 = 218 update parameters.
            For Each name As String In columns.Skip(1)
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_" & name, Nothing))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_" & name, Nothing))
            Next
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As databaseDataSet.MemberSectionDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The count of rows loaded is returned unchanged.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
