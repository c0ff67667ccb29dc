Namespace databaseDataSetTableAdapters
    
    Partial Public Class MemberSectionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Col_ID As Global.System.Nullable(Of Double), ByVal Col_Name As String, ByVal H As Global.System.Nullable(Of Double), ByVal B As Global.System.Nullable(Of Double), ByVal t1 As Global.System.Nullable(Of Double), ByVal t2 As Global.System.Nullable(Of Double), ByVal r As Global.System.Nullable(Of Double), ByVal r2 As Global.System.Nullable(Of Double), ByVal area As Global.System.Nullable(Of Double), ByVal weight As Global.System.Nullable(Of Double), ByVal lx As Global.System.Nullable(Of Double), ByVal ly As Global.System.Nullable(Of Double), ByVal ix As Global.System.Nullable(Of Double), ByVal iy As Global.System.Nullable(Of Double), ByVal sx As Global.System.Nullable(Of Double), ByVal sy As Global.System.Nullable(Of Double), ByVal SOLSAREN_NR As Global.System.Nullable(Of Double), ByVal SOLSAREN_NC As Global.System.Nullable(Of Double), ByVal SOLSAREN_DB As Global.System.Nullable(Of Double), ByVal SOLSAREN_NCLEAT As Global.System.Nullable(Of Double), ByVal SOLSAREN_TC As Global.System.Nullable(Of Double), ByVal SOLSAREN_A As Global.System.Nullable(Of Double), ByVal SOLSAREN_B As Global.System.Nullable(Of Double), ByVal SOLSAREN_C As Global.System.Nullable(Of Double), ByVal SOLSAREN_V As Global.System.Nullable(Of Double), ByVal SOLSAREN_MZ As Global.System.Nullable(Of Double), ByVal SOLSAREN_NWELD As Global.System.Nullable(Of Double), ByVal SOLSAREN_WELDSIZE As Global.System.Nullable(Of Double), ByVal ZENRARA_NR As Global.System.Nullable(Of Double), ByVal ZENRARA_NC As Global.System.Nullable(Of Double), ByVal ZENRARA_DB As Global.System.Nullable(Of Double), ByVal ZENRARA_NCLEAT As Global.System.Nullable(Of Double), ByVal ZENRARA_TC As Global.System.Nullable(Of Double), ByVal ZENRARA_A As Global.System.Nullable(Of Double), ByVal ZENRARA_B As Global.System.Nullable(Of Double), ByVal ZENRARA_C As Global.System.Nullable(Of Double), ByVal ZENRARA_V As Global.System.Nullable(Of Double), ByVal ZENRARA_MZ As Global.System.Nullable(Of Double), ByVal NORROFEN_NR As Global.System.Nullable(Of Double), ByVal NORROFEN_NC As Global.System.Nullable(Of Double), ByVal NORROFEN_DB As Global.System.Nullable(Of Double), ByVal NORROFEN_TC As Global.System.Nullable(Of Double), ByVal NORROFEN_B As Global.System.Nullable(Of Double), ByVal NORROFEN_C As Global.System.Nullable(Of Double), ByVal NORROFEN_V As Global.System.Nullable(Of Double), ByVal NORROFEN_MZ As Global.System.Nullable(Of Double), ByVal ZENNOREN_NCLEAT As Global.System.Nullable(Of Double), ByVal ZENNOREN_TC As Global.System.Nullable(Of Double), ByVal ZENNOREN_A As Global.System.Nullable(Of Double), ByVal ZENNOREN_B As Global.System.Nullable(Of Double), ByVal ZENNOREN_C As Global.System.Nullable(Of Double), ByVal ZENNOREN_V As Global.System.Nullable(Of Double), ByVal ZENNOREN_WELDSIZE As Global.System.Nullable(Of Double), ByVal BMEPW_V As Global.System.Nullable(Of Double), ByVal BMEPW_MZ As Global.System.Nullable(Of Double), ByVal BMEPW_WELDSIZE As Global.System.Nullable(Of Double), ByVal FENRATRO_NR As Global.System.Nullable(Of Double), ByVal FENRATRO_NC As Global.System.Nullable(Of Double), ByVal FENRATRO_DB As Global.System.Nullable(Of Double), ByVal FENRATRO_NCLEAT As Global.System.Nullable(Of Double), ByVal FENRATRO_TC As Global.System.Nullable(Of Double), ByVal FENRATRO_A As Global.System.Nullable(Of Double), ByVal FENRATRO_B As Global.System.Nullable(Of Double), ByVal FENRATRO_C As Global.System.Nullable(Of Double), ByVal FENRATRO_V As Global.System.Nullable(Of Double), ByVal FENRATRO_MZ As Global.System.Nullable(Of Double), ByVal FENRATRO_TCF As Global.System.Nullable(Of Double), ByVal FENRATRO_NFCLEAT As Global.System.Nullable(Of Double), ByVal FENRATRO_NRF As Global.System.Nullable(Of Double), ByVal FENRATRO_B1 As Global.System.Nullable(Of Double), ByVal FENRATRO_C1 As Global.System.Nullable(Of Double), ByVal FENRATRO_C2 As Global.System.Nullable(Of Double), ByVal FENRATRO_C3 As Global.System.Nullable(Of Double), ByVal Original_Col_ID As Global.System.Nullable(Of Double), ByVal Original_Col_Name As String, ByVal Original_H As Global.System.Nullable(Of Double), ByVal Original_B As Global.System.Nullable(Of Double), ByVal Original_t1 As Global.System.Nullable(Of Double), ByVal Original_t2 As Global.System.Nullable(Of Double), ByVal Original_r As Global.System.Nullable(Of Double), ByVal Original_r2 As Global.System.Nullable(Of Double), ByVal Original_area As Global.System.Nullable(Of Double), ByVal Original_weight As Global.System.Nullable(Of Double), ByVal Original_lx As Global.System.Nullable(Of Double), ByVal Original_ly As Global.System.Nullable(Of Double), ByVal Original_ix As Global.System.Nullable(Of Double), ByVal Original_iy As Global.System.Nullable(Of Double), ByVal Original_sx As Global.System.Nullable(Of Double), ByVal Original_sy As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_NR As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_NC As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_DB As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_NCLEAT As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_TC As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_A As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_B As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_C As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_V As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_MZ As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_NWELD As Global.System.Nullable(Of Double), ByVal Original_SOLSAREN_WELDSIZE As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_NR As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_NC As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_DB As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_NCLEAT As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_TC As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_A As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_B As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_C As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_V As Global.System.Nullable(Of Double), ByVal Original_ZENRARA_MZ As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_NR As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_NC As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_DB As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_TC As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_B As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_C As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_V As Global.System.Nullable(Of Double), ByVal Original_NORROFEN_MZ As Global.System.Nullable(Of Double), ByVal Original_ZENNOREN_NCLEAT As Global.System.Nullable(Of Double), ByVal Original_ZENNOREN_TC As Global.System.Nullable(Of Double), ByVal Original_ZENNOREN_A As Global.System.Nullable(Of Double), ByVal Original_ZENNOREN_B As Global.System.Nullable(Of Double), ByVal Original_ZENNOREN_C As Global.System.Nullable(Of Double), ByVal Original_ZENNOREN_V As Global.System.Nullable(Of Double), ByVal Original_ZENNOREN_WELDSIZE As Global.System.Nullable(Of Double), ByVal Original_BMEPW_V As Global.System.Nullable(Of Double), ByVal Original_BMEPW_MZ As Global.System.Nullable(Of Double), ByVal Original_BMEPW_WELDSIZE As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_NR As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_NC As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_DB As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_NCLEAT As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_TC As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_A As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_B As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_C As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_V As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_MZ As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_TCF As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_NFCLEAT As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_NRF As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_B1 As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_C1 As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_C2 As Global.System.Nullable(Of Double), ByVal Original_FENRATRO_C3 As Global.System.Nullable(Of Double)) As Integer
            If (Col_ID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Col_ID.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Col_Name Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Col_Name,String)
            End If
            If (H.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(H.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (t1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(t1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (t2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(t2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (r.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(r.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (r2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(r2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (area.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(area.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (weight.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(weight.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (lx.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(lx.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ly.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ly.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ix.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ix.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (iy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(iy.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (sx.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(sx.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (sy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(sy.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(SOLSAREN_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(SOLSAREN_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(SOLSAREN_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(SOLSAREN_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(SOLSAREN_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(SOLSAREN_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(SOLSAREN_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(SOLSAREN_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(SOLSAREN_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(SOLSAREN_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_NWELD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(SOLSAREN_NWELD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (SOLSAREN_WELDSIZE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(SOLSAREN_WELDSIZE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(ZENRARA_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(ZENRARA_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(ZENRARA_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(ZENRARA_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(ZENRARA_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(ZENRARA_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(ZENRARA_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(ZENRARA_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(ZENRARA_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ZENRARA_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(ZENRARA_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(NORROFEN_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(NORROFEN_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(NORROFEN_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(NORROFEN_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(NORROFEN_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(NORROFEN_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(NORROFEN_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (NORROFEN_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(NORROFEN_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(ZENNOREN_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(ZENNOREN_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(ZENNOREN_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(ZENNOREN_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(ZENNOREN_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(ZENNOREN_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (ZENNOREN_WELDSIZE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(ZENNOREN_WELDSIZE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (BMEPW_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(BMEPW_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (BMEPW_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(BMEPW_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (BMEPW_WELDSIZE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(BMEPW_WELDSIZE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(FENRATRO_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(FENRATRO_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(FENRATRO_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(FENRATRO_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(FENRATRO_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(FENRATRO_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(FENRATRO_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(FENRATRO_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(FENRATRO_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(FENRATRO_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_TCF.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(FENRATRO_TCF.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NFCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(FENRATRO_NFCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_NRF.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(FENRATRO_NRF.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_B1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(FENRATRO_B1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_C1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(FENRATRO_C1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_C2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(FENRATRO_C2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (FENRATRO_C3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(FENRATRO_C3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_Col_ID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Original_Col_ID.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Original_Col_Name Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Original_Col_Name,String)
            End If
            If (Original_H.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Original_H.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Original_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Original_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Original_t1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_t1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Original_t2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_t2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Original_r.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_r.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Original_r2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_r2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Original_area.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_area.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Original_weight.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_weight.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Original_lx.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_lx.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Original_ly.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_ly.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Original_ix.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Original_ix.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Original_iy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Original_iy.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (Original_sx.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Original_sx.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Original_sy.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_sy.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Original_SOLSAREN_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Original_SOLSAREN_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_SOLSAREN_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Original_SOLSAREN_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Original_SOLSAREN_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_SOLSAREN_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(Original_SOLSAREN_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(Original_SOLSAREN_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_SOLSAREN_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Original_SOLSAREN_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_NWELD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Original_SOLSAREN_NWELD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (Original_SOLSAREN_WELDSIZE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(Original_SOLSAREN_WELDSIZE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(Original_ZENRARA_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Original_ZENRARA_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(Original_ZENRARA_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(Original_ZENRARA_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(Original_ZENRARA_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_ZENRARA_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_ZENRARA_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_ZENRARA_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(Original_ZENRARA_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENRARA_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_ZENRARA_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_NORROFEN_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_NORROFEN_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(Original_NORROFEN_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_NORROFEN_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_NORROFEN_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_NORROFEN_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_NORROFEN_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (Original_NORROFEN_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_NORROFEN_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENNOREN_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_ZENNOREN_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENNOREN_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_ZENNOREN_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENNOREN_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_ZENNOREN_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENNOREN_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_ZENNOREN_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENNOREN_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_ZENNOREN_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENNOREN_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_ZENNOREN_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_ZENNOREN_WELDSIZE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_ZENNOREN_WELDSIZE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Original_BMEPW_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_BMEPW_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_BMEPW_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_BMEPW_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (Original_BMEPW_WELDSIZE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_BMEPW_WELDSIZE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_NR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_FENRATRO_NR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_FENRATRO_NC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_DB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_FENRATRO_DB.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_NCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_FENRATRO_NCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_TC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_FENRATRO_TC.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_A.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_FENRATRO_A.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_B.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_FENRATRO_B.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_C.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_FENRATRO_C.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_V.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_FENRATRO_V.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_MZ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_FENRATRO_MZ.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_TCF.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_FENRATRO_TCF.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_NFCLEAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_FENRATRO_NFCLEAT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_NRF.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_FENRATRO_NRF.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_B1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_FENRATRO_B1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_C1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_FENRATRO_C1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_C2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_FENRATRO_C2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            End If
            If (Original_FENRATRO_C3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_FENRATRO_C3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
