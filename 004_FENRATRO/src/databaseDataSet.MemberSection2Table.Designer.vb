Partial Public Class databaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MemberSectionDataTable
        Inherits Global.System.Data.TypedTableBase(Of MemberSectionRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMemberSectionRow(ByVal Col_ID As Double, ByVal Col_Name As String, ByVal H As Double, ByVal B As Double, ByVal t1 As Double, ByVal t2 As Double, ByVal r As Double, ByVal r2 As Double, ByVal area As Double, ByVal weight As Double, ByVal lx As Double, ByVal ly As Double, ByVal ix As Double, ByVal iy As Double, ByVal sx As Double, ByVal sy As Double, ByVal SOLSAREN_NR As Double, ByVal SOLSAREN_NC As Double, ByVal SOLSAREN_DB As Double, ByVal SOLSAREN_NCLEAT As Double, ByVal SOLSAREN_TC As Double, ByVal SOLSAREN_A As Double, ByVal SOLSAREN_B As Double, ByVal SOLSAREN_C As Double, ByVal SOLSAREN_V As Double, ByVal SOLSAREN_MZ As Double, ByVal SOLSAREN_NWELD As Double, ByVal SOLSAREN_WELDSIZE As Double, ByVal ZENRARA_NR As Double, ByVal ZENRARA_NC As Double, ByVal ZENRARA_DB As Double, ByVal ZENRARA_NCLEAT As Double, ByVal ZENRARA_TC As Double, ByVal ZENRARA_A As Double, ByVal ZENRARA_B As Double, ByVal ZENRARA_C As Double, ByVal ZENRARA_V As Double, ByVal ZENRARA_MZ As Double, ByVal NORROFEN_NR As Double, ByVal NORROFEN_NC As Double, ByVal NORROFEN_DB As Double, ByVal NORROFEN_TC As Double, ByVal NORROFEN_B As Double, ByVal NORROFEN_C As Double, ByVal NORROFEN_V As Double, ByVal NORROFEN_MZ As Double, ByVal ZENNOREN_NCLEAT As Double, ByVal ZENNOREN_TC As Double, ByVal ZENNOREN_A As Double, ByVal ZENNOREN_B As Double, ByVal ZENNOREN_C As Double, ByVal ZENNOREN_V As Double, ByVal ZENNOREN_WELDSIZE As Double, ByVal BMEPW_V As Double, ByVal BMEPW_MZ As Double, ByVal BMEPW_WELDSIZE As Double, ByVal FENRATRO_NR As Double, ByVal FENRATRO_NC As Double, ByVal FENRATRO_DB As Double, ByVal FENRATRO_NCLEAT As Double, ByVal FENRATRO_TC As Double, ByVal FENRATRO_A As Double, ByVal FENRATRO_B As Double, ByVal FENRATRO_C As Double, ByVal FENRATRO_V As Double, ByVal FENRATRO_MZ As Double, ByVal FENRATRO_TCF As Double, ByVal FENRATRO_NFCLEAT As Double, ByVal FENRATRO_NRF As Double, ByVal FENRATRO_B1 As Double, ByVal FENRATRO_C1 As Double, ByVal FENRATRO_C2 As Double, ByVal FENRATRO_C3 As Double) As MemberSectionRow
            Dim rowMemberSectionRow As MemberSectionRow = CType(Me.NewRow,MemberSectionRow)
            Dim columnValuesArray() As Object = New Object() {Col_ID, Col_Name, H, B, t1, t2, r, r2, area, weight, lx, ly, ix, iy, sx, sy, SOLSAREN_NR, SOLSAREN_NC, SOLSAREN_DB, SOLSAREN_NCLEAT, SOLSAREN_TC, SOLSAREN_A, SOLSAREN_B, SOLSAREN_C, SOLSAREN_V, SOLSAREN_MZ, SOLSAREN_NWELD, SOLSAREN_WELDSIZE, ZENRARA_NR, ZENRARA_NC, ZENRARA_DB, ZENRARA_NCLEAT, ZENRARA_TC, ZENRARA_A, ZENRARA_B, ZENRARA_C, ZENRARA_V, ZENRARA_MZ, NORROFEN_NR, NORROFEN_NC, NORROFEN_DB, NORROFEN_TC, NORROFEN_B, NORROFEN_C, NORROFEN_V, NORROFEN_MZ, ZENNOREN_NCLEAT, ZENNOREN_TC, ZENNOREN_A, ZENNOREN_B, ZENNOREN_C, ZENNOREN_V, ZENNOREN_WELDSIZE, BMEPW_V, BMEPW_MZ, BMEPW_WELDSIZE, FENRATRO_NR, FENRATRO_NC, FENRATRO_DB, FENRATRO_NCLEAT, FENRATRO_TC, FENRATRO_A, FENRATRO_B, FENRATRO_C, FENRATRO_V, FENRATRO_MZ, FENRATRO_TCF, FENRATRO_NFCLEAT, FENRATRO_NRF, FENRATRO_B1, FENRATRO_C1, FENRATRO_C2, FENRATRO_C3}
            rowMemberSectionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMemberSectionRow)
            Return rowMemberSectionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCol_ID(ByVal Col_ID As Double) As MemberSectionRow
            Return CType(Me.Rows.Find(New Object() {Col_ID}),MemberSectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MemberSectionDataTable = CType(MyBase.Clone,MemberSectionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MemberSectionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCol_ID = MyBase.Columns("Col_ID")
            Me.columnCol_Name = MyBase.Columns("Col_Name")
            Me.columnH = MyBase.Columns("H")
            Me.columnB = MyBase.Columns("B")
            Me.columnt1 = MyBase.Columns("t1")
            Me.columnt2 = MyBase.Columns("t2")
            Me.columnr = MyBase.Columns("r")
            Me.columnr2 = MyBase.Columns("r2")
            Me.columnarea = MyBase.Columns("area")
            Me.columnweight = MyBase.Columns("weight")
            Me.columnlx = MyBase.Columns("lx")
            Me.columnly = MyBase.Columns("ly")
            Me.columnix = MyBase.Columns("ix")
            Me.columniy = MyBase.Columns("iy")
            Me.columnsx = MyBase.Columns("sx")
            Me.columnsy = MyBase.Columns("sy")
            Me.columnSOLSAREN_NR = MyBase.Columns("SOLSAREN_NR")
            Me.columnSOLSAREN_NC = MyBase.Columns("SOLSAREN_NC")
            Me.columnSOLSAREN_DB = MyBase.Columns("SOLSAREN_DB")
            Me.columnSOLSAREN_NCLEAT = MyBase.Columns("SOLSAREN_NCLEAT")
            Me.columnSOLSAREN_TC = MyBase.Columns("SOLSAREN_TC")
            Me.columnSOLSAREN_A = MyBase.Columns("SOLSAREN_A")
            Me.columnSOLSAREN_B = MyBase.Columns("SOLSAREN_B")
            Me.columnSOLSAREN_C = MyBase.Columns("SOLSAREN_C")
            Me.columnSOLSAREN_V = MyBase.Columns("SOLSAREN_V")
            Me.columnSOLSAREN_MZ = MyBase.Columns("SOLSAREN_MZ")
            Me.columnSOLSAREN_NWELD = MyBase.Columns("SOLSAREN_NWELD")
            Me.columnSOLSAREN_WELDSIZE = MyBase.Columns("SOLSAREN_WELDSIZE")
            Me.columnZENRARA_NR = MyBase.Columns("ZENRARA_NR")
            Me.columnZENRARA_NC = MyBase.Columns("ZENRARA_NC")
            Me.columnZENRARA_DB = MyBase.Columns("ZENRARA_DB")
            Me.columnZENRARA_NCLEAT = MyBase.Columns("ZENRARA_NCLEAT")
            Me.columnZENRARA_TC = MyBase.Columns("ZENRARA_TC")
            Me.columnZENRARA_A = MyBase.Columns("ZENRARA_A")
            Me.columnZENRARA_B = MyBase.Columns("ZENRARA_B")
            Me.columnZENRARA_C = MyBase.Columns("ZENRARA_C")
            Me.columnZENRARA_V = MyBase.Columns("ZENRARA_V")
            Me.columnZENRARA_MZ = MyBase.Columns("ZENRARA_MZ")
            Me.columnNORROFEN_NR = MyBase.Columns("NORROFEN_NR")
            Me.columnNORROFEN_NC = MyBase.Columns("NORROFEN_NC")
            Me.columnNORROFEN_DB = MyBase.Columns("NORROFEN_DB")
            Me.columnNORROFEN_TC = MyBase.Columns("NORROFEN_TC")
            Me.columnNORROFEN_B = MyBase.Columns("NORROFEN_B")
            Me.columnNORROFEN_C = MyBase.Columns("NORROFEN_C")
            Me.columnNORROFEN_V = MyBase.Columns("NORROFEN_V")
            Me.columnNORROFEN_MZ = MyBase.Columns("NORROFEN_MZ")
            Me.columnZENNOREN_NCLEAT = MyBase.Columns("ZENNOREN_NCLEAT")
            Me.columnZENNOREN_TC = MyBase.Columns("ZENNOREN_TC")
            Me.columnZENNOREN_A = MyBase.Columns("ZENNOREN_A")
            Me.columnZENNOREN_B = MyBase.Columns("ZENNOREN_B")
            Me.columnZENNOREN_C = MyBase.Columns("ZENNOREN_C")
            Me.columnZENNOREN_V = MyBase.Columns("ZENNOREN_V")
            Me.columnZENNOREN_WELDSIZE = MyBase.Columns("ZENNOREN_WELDSIZE")
            Me.columnBMEPW_V = MyBase.Columns("BMEPW_V")
            Me.columnBMEPW_MZ = MyBase.Columns("BMEPW_MZ")
            Me.columnBMEPW_WELDSIZE = MyBase.Columns("BMEPW_WELDSIZE")
            Me.columnFENRATRO_NR = MyBase.Columns("FENRATRO_NR")
            Me.columnFENRATRO_NC = MyBase.Columns("FENRATRO_NC")
            Me.columnFENRATRO_DB = MyBase.Columns("FENRATRO_DB")
            Me.columnFENRATRO_NCLEAT = MyBase.Columns("FENRATRO_NCLEAT")
            Me.columnFENRATRO_TC = MyBase.Columns("FENRATRO_TC")
            Me.columnFENRATRO_A = MyBase.Columns("FENRATRO_A")
            Me.columnFENRATRO_B = MyBase.Columns("FENRATRO_B")
            Me.columnFENRATRO_C = MyBase.Columns("FENRATRO_C")
            Me.columnFENRATRO_V = MyBase.Columns("FENRATRO_V")
            Me.columnFENRATRO_MZ = MyBase.Columns("FENRATRO_MZ")
            Me.columnFENRATRO_TCF = MyBase.Columns("FENRATRO_TCF")
            Me.columnFENRATRO_NFCLEAT = MyBase.Columns("FENRATRO_NFCLEAT")
            Me.columnFENRATRO_NRF = MyBase.Columns("FENRATRO_NRF")
            Me.columnFENRATRO_B1 = MyBase.Columns("FENRATRO_B1")
            Me.columnFENRATRO_C1 = MyBase.Columns("FENRATRO_C1")
            Me.columnFENRATRO_C2 = MyBase.Columns("FENRATRO_C2")
            Me.columnFENRATRO_C3 = MyBase.Columns("FENRATRO_C3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCol_ID = New Global.System.Data.DataColumn("Col_ID", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol_ID)
            Me.columnCol_Name = New Global.System.Data.DataColumn("Col_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol_Name)
            Me.columnH = New Global.System.Data.DataColumn("H", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH)
            Me.columnB = New Global.System.Data.DataColumn("B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB)
            Me.columnt1 = New Global.System.Data.DataColumn("t1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt1)
            Me.columnt2 = New Global.System.Data.DataColumn("t2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt2)
            Me.columnr = New Global.System.Data.DataColumn("r", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnr)
            Me.columnr2 = New Global.System.Data.DataColumn("r2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnr2)
            Me.columnarea = New Global.System.Data.DataColumn("area", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarea)
            Me.columnweight = New Global.System.Data.DataColumn("weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnweight)
            Me.columnlx = New Global.System.Data.DataColumn("lx", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlx)
            Me.columnly = New Global.System.Data.DataColumn("ly", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnly)
            Me.columnix = New Global.System.Data.DataColumn("ix", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnix)
            Me.columniy = New Global.System.Data.DataColumn("iy", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniy)
            Me.columnsx = New Global.System.Data.DataColumn("sx", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsx)
            Me.columnsy = New Global.System.Data.DataColumn("sy", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsy)
            Me.columnSOLSAREN_NR = New Global.System.Data.DataColumn("SOLSAREN_NR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_NR)
            Me.columnSOLSAREN_NC = New Global.System.Data.DataColumn("SOLSAREN_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_NC)
            Me.columnSOLSAREN_DB = New Global.System.Data.DataColumn("SOLSAREN_DB", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_DB)
            Me.columnSOLSAREN_NCLEAT = New Global.System.Data.DataColumn("SOLSAREN_NCLEAT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_NCLEAT)
            Me.columnSOLSAREN_TC = New Global.System.Data.DataColumn("SOLSAREN_TC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_TC)
            Me.columnSOLSAREN_A = New Global.System.Data.DataColumn("SOLSAREN_A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_A)
            Me.columnSOLSAREN_B = New Global.System.Data.DataColumn("SOLSAREN_B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_B)
            Me.columnSOLSAREN_C = New Global.System.Data.DataColumn("SOLSAREN_C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_C)
            Me.columnSOLSAREN_V = New Global.System.Data.DataColumn("SOLSAREN_V", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_V)
            Me.columnSOLSAREN_MZ = New Global.System.Data.DataColumn("SOLSAREN_MZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_MZ)
            Me.columnSOLSAREN_NWELD = New Global.System.Data.DataColumn("SOLSAREN_NWELD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_NWELD)
            Me.columnSOLSAREN_WELDSIZE = New Global.System.Data.DataColumn("SOLSAREN_WELDSIZE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOLSAREN_WELDSIZE)
            Me.columnZENRARA_NR = New Global.System.Data.DataColumn("ZENRARA_NR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_NR)
            Me.columnZENRARA_NC = New Global.System.Data.DataColumn("ZENRARA_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_NC)
            Me.columnZENRARA_DB = New Global.System.Data.DataColumn("ZENRARA_DB", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_DB)
            Me.columnZENRARA_NCLEAT = New Global.System.Data.DataColumn("ZENRARA_NCLEAT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_NCLEAT)
            Me.columnZENRARA_TC = New Global.System.Data.DataColumn("ZENRARA_TC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_TC)
            Me.columnZENRARA_A = New Global.System.Data.DataColumn("ZENRARA_A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_A)
            Me.columnZENRARA_B = New Global.System.Data.DataColumn("ZENRARA_B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_B)
            Me.columnZENRARA_C = New Global.System.Data.DataColumn("ZENRARA_C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_C)
            Me.columnZENRARA_V = New Global.System.Data.DataColumn("ZENRARA_V", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_V)
            Me.columnZENRARA_MZ = New Global.System.Data.DataColumn("ZENRARA_MZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENRARA_MZ)
            Me.columnNORROFEN_NR = New Global.System.Data.DataColumn("NORROFEN_NR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_NR)
            Me.columnNORROFEN_NC = New Global.System.Data.DataColumn("NORROFEN_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_NC)
            Me.columnNORROFEN_DB = New Global.System.Data.DataColumn("NORROFEN_DB", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_DB)
            Me.columnNORROFEN_TC = New Global.System.Data.DataColumn("NORROFEN_TC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_TC)
            Me.columnNORROFEN_B = New Global.System.Data.DataColumn("NORROFEN_B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_B)
            Me.columnNORROFEN_C = New Global.System.Data.DataColumn("NORROFEN_C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_C)
            Me.columnNORROFEN_V = New Global.System.Data.DataColumn("NORROFEN_V", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_V)
            Me.columnNORROFEN_MZ = New Global.System.Data.DataColumn("NORROFEN_MZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORROFEN_MZ)
            Me.columnZENNOREN_NCLEAT = New Global.System.Data.DataColumn("ZENNOREN_NCLEAT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENNOREN_NCLEAT)
            Me.columnZENNOREN_TC = New Global.System.Data.DataColumn("ZENNOREN_TC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENNOREN_TC)
            Me.columnZENNOREN_A = New Global.System.Data.DataColumn("ZENNOREN_A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENNOREN_A)
            Me.columnZENNOREN_B = New Global.System.Data.DataColumn("ZENNOREN_B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENNOREN_B)
            Me.columnZENNOREN_C = New Global.System.Data.DataColumn("ZENNOREN_C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENNOREN_C)
            Me.columnZENNOREN_V = New Global.System.Data.DataColumn("ZENNOREN_V", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENNOREN_V)
            Me.columnZENNOREN_WELDSIZE = New Global.System.Data.DataColumn("ZENNOREN_WELDSIZE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZENNOREN_WELDSIZE)
            Me.columnBMEPW_V = New Global.System.Data.DataColumn("BMEPW_V", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBMEPW_V)
            Me.columnBMEPW_MZ = New Global.System.Data.DataColumn("BMEPW_MZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBMEPW_MZ)
            Me.columnBMEPW_WELDSIZE = New Global.System.Data.DataColumn("BMEPW_WELDSIZE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBMEPW_WELDSIZE)
            Me.columnFENRATRO_NR = New Global.System.Data.DataColumn("FENRATRO_NR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_NR)
            Me.columnFENRATRO_NC = New Global.System.Data.DataColumn("FENRATRO_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_NC)
            Me.columnFENRATRO_DB = New Global.System.Data.DataColumn("FENRATRO_DB", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_DB)
            Me.columnFENRATRO_NCLEAT = New Global.System.Data.DataColumn("FENRATRO_NCLEAT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_NCLEAT)
            Me.columnFENRATRO_TC = New Global.System.Data.DataColumn("FENRATRO_TC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_TC)
            Me.columnFENRATRO_A = New Global.System.Data.DataColumn("FENRATRO_A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_A)
            Me.columnFENRATRO_B = New Global.System.Data.DataColumn("FENRATRO_B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_B)
            Me.columnFENRATRO_C = New Global.System.Data.DataColumn("FENRATRO_C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_C)
            Me.columnFENRATRO_V = New Global.System.Data.DataColumn("FENRATRO_V", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_V)
            Me.columnFENRATRO_MZ = New Global.System.Data.DataColumn("FENRATRO_MZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_MZ)
            Me.columnFENRATRO_TCF = New Global.System.Data.DataColumn("FENRATRO_TCF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_TCF)
            Me.columnFENRATRO_NFCLEAT = New Global.System.Data.DataColumn("FENRATRO_NFCLEAT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_NFCLEAT)
            Me.columnFENRATRO_NRF = New Global.System.Data.DataColumn("FENRATRO_NRF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_NRF)
            Me.columnFENRATRO_B1 = New Global.System.Data.DataColumn("FENRATRO_B1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_B1)
            Me.columnFENRATRO_C1 = New Global.System.Data.DataColumn("FENRATRO_C1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_C1)
            Me.columnFENRATRO_C2 = New Global.System.Data.DataColumn("FENRATRO_C2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_C2)
            Me.columnFENRATRO_C3 = New Global.System.Data.DataColumn("FENRATRO_C3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFENRATRO_C3)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCol_ID}, true))
            Me.columnCol_ID.AllowDBNull = false
            Me.columnCol_ID.Unique = true
            Me.columnCol_Name.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMemberSectionRow() As MemberSectionRow
            Return CType(Me.NewRow,MemberSectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MemberSectionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MemberSectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MemberSectionRowChanged(Me, New MemberSectionRowChangeEvent(CType(e.Row,MemberSectionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MemberSectionRowChanging(Me, New MemberSectionRowChangeEvent(CType(e.Row,MemberSectionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MemberSectionRowDeleted(Me, New MemberSectionRowChangeEvent(CType(e.Row,MemberSectionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MemberSectionRowDeleting(Me, New MemberSectionRowChangeEvent(CType(e.Row,MemberSectionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMemberSectionRow(ByVal row As MemberSectionRow)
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
            attribute2.FixedValue = "MemberSectionDataTable"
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
    Partial Public Class MemberSection2DataTable
        Inherits Global.System.Data.TypedTableBase(Of MemberSection2Row)
        
        Private columnCol_ID As Global.System.Data.DataColumn
        
        Private columnCol_Name As Global.System.Data.DataColumn
        
        Public Event MemberSection2RowChanging As MemberSection2RowChangeEventHandler
        
        Public Event MemberSection2RowChanged As MemberSection2RowChangeEventHandler
        
        Public Event MemberSection2RowDeleting As MemberSection2RowChangeEventHandler
        
        Public Event MemberSection2RowDeleted As MemberSection2RowChangeEventHandler

    End Class
    
End Class
