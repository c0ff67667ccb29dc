' Stores one member-section record by filling the 73 positional parameters of the adapter's
' prepared insert command and running that command once. Each argument is a nullable number, or a
' string for the name, and is copied into the parameter at its own position. A missing value is
' written as DBNull, so that column gets NULL. The method then makes sure the command's connection
' is open, executes the command, and closes the connection again only if it was closed on entry.
' State is shared through Me.Adapter, whose InsertCommand, parameter collection and connection
' outlive the call, so every value is set before ExecuteNonQuery runs.
Namespace databaseDataSetTableAdapters
    
    Partial Public Class MemberSectionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Writes one section row through the adapter's InsertCommand and returns the row count
        ''' from ExecuteNonQuery, which is 1 when the row is stored. The 73 arguments map one to
        ''' one, in declaration order, to InsertCommand.Parameters(0) through Parameters(72). For
        ''' example, FENRATRO_C3 is the 73rd argument and fills index 72. Adding, removing or reordering
        ''' an argument means shifting every later index here and the column list of the command to
        ''' match. DebuggerNonUserCode makes the debugger step over this method when Just My Code is
        ''' on. DataObjectMethod(Insert, true) marks it as the default insert method for data-source
        ''' binding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal Col_ID As Global.System.Nullable(Of Double),  _
                    ByVal Col_Name As String,  _
                    ByVal H As Global.System.Nullable(Of Double),  _
                    ByVal B As Global.System.Nullable(Of Double),  _
                    ByVal t1 As Global.System.Nullable(Of Double),  _
                    ByVal t2 As Global.System.Nullable(Of Double),  _
                    ByVal r As Global.System.Nullable(Of Double),  _
                    ByVal r2 As Global.System.Nullable(Of Double),  _
                    ByVal area As Global.System.Nullable(Of Double),  _
                    ByVal weight As Global.System.Nullable(Of Double),  _
                    ByVal lx As Global.System.Nullable(Of Double),  _
                    ByVal ly As Global.System.Nullable(Of Double),  _
                    ByVal ix As Global.System.Nullable(Of Double),  _
                    ByVal iy As Global.System.Nullable(Of Double),  _
                    ByVal sx As Global.System.Nullable(Of Double),  _
                    ByVal sy As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_NR As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_NC As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_DB As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_NCLEAT As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_TC As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_A As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_B As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_C As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_V As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_MZ As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_NWELD As Global.System.Nullable(Of Double),  _
                    ByVal SOLSAREN_WELDSIZE As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_NR As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_NC As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_DB As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_NCLEAT As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_TC As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_A As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_B As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_C As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_V As Global.System.Nullable(Of Double),  _
                    ByVal ZENRARA_MZ As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_NR As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_NC As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_DB As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_TC As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_B As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_C As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_V As Global.System.Nullable(Of Double),  _
                    ByVal NORROFEN_MZ As Global.System.Nullable(Of Double),  _
                    ByVal ZENNOREN_NCLEAT As Global.System.Nullable(Of Double),  _
                    ByVal ZENNOREN_TC As Global.System.Nullable(Of Double),  _
                    ByVal ZENNOREN_A As Global.System.Nullable(Of Double),  _
                    ByVal ZENNOREN_B As Global.System.Nullable(Of Double),  _
                    ByVal ZENNOREN_C As Global.System.Nullable(Of Double),  _
                    ByVal ZENNOREN_V As Global.System.Nullable(Of Double),  _
                    ByVal ZENNOREN_WELDSIZE As Global.System.Nullable(Of Double),  _
                    ByVal BMEPW_V As Global.System.Nullable(Of Double),  _
                    ByVal BMEPW_MZ As Global.System.Nullable(Of Double),  _
                    ByVal BMEPW_WELDSIZE As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_NR As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_NC As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_DB As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_NCLEAT As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_TC As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_A As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_B As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_C As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_V As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_MZ As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_TCF As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_NFCLEAT As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_NRF As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_B1 As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_C1 As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_C2 As Global.System.Nullable(Of Double),  _
                    ByVal FENRATRO_C3 As Global.System.Nullable(Of Double)) As Integer
            ' Every numeric argument goes through the same test: a Nullable(Of Double) with no
            ' value becomes DBNull.Value, which ADO.NET sends as SQL NULL. For example, Col_ID =
            ' Nothing gives Parameters(0).Value = DBNull.Value, and Col_ID = 12 gives the boxed
            ' Double 12.0.
            If (Col_ID.HasValue = true) Then
                ' CType to Double changes nothing, since .Value is already a Double. The
                ' assignment only boxes it into the Object-typed Value property.
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Col_ID.Value,Double)
            Else
                ' Writing DBNull on every call matters because the command and its parameters stay
                ' on the adapter between calls. Without this branch, a value left from an earlier
                ' insert would be sent again.
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            ' String is a reference type with no HasValue, so the name is tested with Is Nothing.
            ' Only Nothing becomes NULL. An empty string is not Nothing and is stored as an empty
            ' string.
            If (Col_Name Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                ' The string is passed as is, with no length check or trimming here, so any limit
                ' comes from the column definition.
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Col_Name,String)
            End If
            ' Arguments 3 to 16, H through sy, fill indexes 2 to 15 one for one. None is computed
            ' from another here, so area and weight are stored exactly as passed, not derived from
            ' H, B, t1 or t2.
            If (H.HasValue = true) Then
                ' A zero is a value: H = 0 has HasValue true and is stored as 0.0. Callers must
                ' pass Nothing, not 0, to leave a column NULL.
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(H.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (B.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(B.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (t1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(t1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (t2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(t2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (r.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(r.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (r2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(r2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            ' Index 8 for area follows from its place as the ninth argument. The rule throughout
            ' is index = argument position minus one.
            If (area.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(area.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (weight.HasValue = true) Then
                ' weight at 9 is the last of the first ten arguments, Col_ID through weight, which
                ' take indexes 0 to 9.
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(weight.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            ' lx and ly take 10 and 11, ix and iy take 12 and 13, and sx and sy take 14 and 15. If
            ' two arguments were swapped in the signature without swapping their indexes, each
            ' value would be stored in the other's column.
            If (lx.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(lx.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ly.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ly.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ix.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ix.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (iy.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(iy.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (sx.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(sx.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (sy.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(sy.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            ' Parameters 16 to 27 hold the twelve SOLSAREN_ values, from SOLSAREN_NR to SOLSAREN_WELDSIZE. Only
            ' this group and ZENNOREN carry a weld size, and only this group carries NWELD.
            If (SOLSAREN_NR.HasValue = true) Then
                ' SOLSAREN_NR is argument 17, so its index is 16. The group's twelfth field,
                ' SOLSAREN_WELDSIZE, lands on 16 + 11 = 27.
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(SOLSAREN_NR.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_NC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(SOLSAREN_NC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_DB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(SOLSAREN_DB.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_NCLEAT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(SOLSAREN_NCLEAT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_TC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(SOLSAREN_TC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            ' SOLSAREN_A at 21 is followed by B and C in the same order used by ZENRARA (33, 34,
            ' 35) and FENRATRO (61, 62, 63).
            If (SOLSAREN_A.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(SOLSAREN_A.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_B.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(SOLSAREN_B.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_C.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(SOLSAREN_C.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_V.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(SOLSAREN_V.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_MZ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(SOLSAREN_MZ.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            ' NWELD at 26 is a Double like every other numeric field, and no rounding is done. A
            ' fractional value such as 2.5 reaches the command unchanged.
            If (SOLSAREN_NWELD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(SOLSAREN_NWELD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_WELDSIZE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(SOLSAREN_WELDSIZE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            ' Parameters 28 to 37 hold the ten ZENRARA_ values. This group has no weld fields, so it
            ' ends at ZENRARA_MZ and the next group starts at index 38.
            If (ZENRARA_NR.HasValue = true) Then
                ' ZENRARA_NR starts at 28 because the SOLSAREN group ended at 27. Inserting a
                ' field anywhere above shifts this start and every index after it.
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ZENRARA_NR.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_NC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ZENRARA_NC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_DB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ZENRARA_DB.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_NCLEAT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ZENRARA_NCLEAT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_TC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ZENRARA_TC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_A.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ZENRARA_A.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_B.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ZENRARA_B.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_C.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ZENRARA_C.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_V.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ZENRARA_V.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_MZ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ZENRARA_MZ.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            ' Parameters 38 to 45 hold the eight NORROFEN_ values. This group has no NCLEAT and no A
            ' value, which is why it is two shorter than the ZENRARA group.
            If (NORROFEN_NR.HasValue = true) Then
                ' NORROFEN_NR at 38 is 28 + 10, where 10 is the length of the ZENRARA group before
                ' it.
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(NORROFEN_NR.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_NC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(NORROFEN_NC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_DB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(NORROFEN_DB.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            ' NORROFEN_TC is three past its NR (38 to 41), while ZENRARA_TC is four past its NR
            ' (28 to 32), because NCLEAT is missing here. An index offset copied from one group to
            ' the other would be off by one.
            If (NORROFEN_TC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(NORROFEN_TC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_B.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(NORROFEN_B.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_C.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(NORROFEN_C.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_V.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(NORROFEN_V.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_MZ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(NORROFEN_MZ.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            ' Parameters 46 to 52 hold the seven ZENNOREN_ values. They start at NCLEAT, with no NR,
            ' NC or DB before it.
            If (ZENNOREN_NCLEAT.HasValue = true) Then
                ' ZENNOREN_NCLEAT at 46 is 38 + 8, where 8 is the length of the NORROFEN group
                ' before it.
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ZENNOREN_NCLEAT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_TC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(ZENNOREN_TC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_A.HasValue = true) Then
                ' ZENNOREN keeps A, so its A, B and C run from 48 to 50. NORROFEN has only B and
                ' C, at 42 and 43.
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(ZENNOREN_A.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_B.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(ZENNOREN_B.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_C.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(ZENNOREN_C.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_V.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ZENNOREN_V.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            ' ZENNOREN_WELDSIZE closes the group at 52. The next argument, BMEPW_V, takes 53 with
            ' no gap.
            If (ZENNOREN_WELDSIZE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(ZENNOREN_WELDSIZE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            ' Parameters 53 to 55 hold the three BMEPW_ values V, MZ and WELDSIZE. This group has
            ' none of the NR, NC, DB, NCLEAT, TC, A, B or C fields that the other groups open
            ' with.
            If (BMEPW_V.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(BMEPW_V.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (BMEPW_MZ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(BMEPW_MZ.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            ' BMEPW_WELDSIZE at 55 is followed directly by the FENRATRO group at 56.
            If (BMEPW_WELDSIZE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(BMEPW_WELDSIZE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            ' Parameters 56 to 72 hold the seventeen FENRATRO_ values. The first ten follow the ZENRARA
            ' layout, and TCF, NFCLEAT, NRF, B1, C1, C2 and C3 follow at 66 to 72.
            If (FENRATRO_NR.HasValue = true) Then
                ' FENRATRO_NR at 56 is 53 + 3. The group's first ten fields keep the same offsets
                ' as ZENRARA's: MZ is nine past NR in both, since 37 - 28 = 9 and 65 - 56 = 9.
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(FENRATRO_NR.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(FENRATRO_NC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_DB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(FENRATRO_DB.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NCLEAT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(FENRATRO_NCLEAT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_TC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(FENRATRO_TC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_A.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(FENRATRO_A.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_B.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(FENRATRO_B.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_C.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(FENRATRO_C.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_V.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(FENRATRO_V.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_MZ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(FENRATRO_MZ.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_TCF.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(FENRATRO_TCF.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NFCLEAT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(FENRATRO_NFCLEAT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NRF.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(FENRATRO_NRF.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            ' FENRATRO_B1 at 69 and C1 to C3 at 70 to 72 are fields of their own, separate from
            ' FENRATRO_B and FENRATRO_C at 62 and 63. Each is tested and stored on its own, so
            ' passing B1 does not fill B.
            If (FENRATRO_B1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(FENRATRO_B1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_C1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(FENRATRO_C1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_C2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(FENRATRO_C2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            ' FENRATRO_C3 at 72 is the highest index used. The command must hold at least 73
            ' parameters, or this access raises an index error before the connection is touched,
            ' with indexes 0 to 71 already overwritten.
            If (FENRATRO_C3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(FENRATRO_C3.Value,Double)
            Else
                ' If C3 is Nothing, index 72 becomes DBNull. The same holds for every argument, so
                ' a call with all arguments Nothing still sends 73 NULL values, and whether that
                ' row is accepted depends on the table's constraints.
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            ' The state is read before any Open so that Finally can tell whether this method
            ' opened the connection. ConnectionState is a flag set, and the And below keeps only
            ' the Open bit. A state of Open Or Executing (1 + 4 = 5) gives 5 And 1 = 1, counts as
            ' open, and Open is not called again. Closed (0) gives 0 and leads to Open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' Open runs before Try. If it throws, Finally is skipped and no Close is attempted
                ' on a connection that never opened. The parameter values set above stay on the
                ' command.
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery returns the number of rows the statement affected. A database
                ' error, such as a constraint violation, reaches the caller as an exception after
                ' Finally has run.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                ' Return inside Try still runs Finally before control reaches the caller, so the
                ' connection is restored on the success path as well.
                Return returnValue
            Finally
                ' The comparison uses the state saved on entry, not the current one. A caller that
                ' opened the connection itself finds it still open afterwards and can run several
                ' inserts on it. A connection that was closed on entry is closed again, whether
                ' ExecuteNonQuery succeeded or threw.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    ' Close acts on InsertCommand.Connection, the same connection object whose
                    ' state was saved and which was opened above.
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
