Namespace AppEroTableAdapters
    
    Partial Public Class P_GesPresenzeLUTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overloads Overridable Function InsertQuery(ByVal CodErogante As Integer, ByVal Peri As String, ByVal CodDipendente As Integer, ByVal Codi As Integer, ByVal tVmor As Global.System.Nullable(Of Single), ByVal tVmgg As Global.System.Nullable(Of Single), ByVal g01 As String, ByVal g02 As String, ByVal g03 As String, ByVal g04 As String, ByVal g05 As String, ByVal g06 As String, ByVal g07 As String, ByVal g08 As String, ByVal g09 As String, ByVal g10 As String, ByVal g11 As String, ByVal g12 As String, ByVal g13 As String, ByVal g14 As String, ByVal g15 As String, ByVal g16 As String, ByVal g17 As String, ByVal g18 As String, ByVal g19 As String, ByVal g20 As String, ByVal g21 As String, ByVal g22 As String, ByVal g23 As String, ByVal g24 As String, ByVal g25 As String, ByVal g26 As String, ByVal g27 As String, ByVal g28 As String, ByVal g29 As String, ByVal g30 As String, ByVal g31 As String, ByVal Cofi As String, ByVal Blocco As Global.System.Nullable(Of Boolean), ByVal Descrizione As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodErogante,Integer)
            If (Peri Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Peri")
            Else
                command.Parameters(1).Value = CType(Peri,String)
            End If
            command.Parameters(2).Value = CType(CodDipendente,Integer)
            command.Parameters(3).Value = CType(Codi,Integer)
            If (tVmor.HasValue = true) Then
                command.Parameters(4).Value = CType(tVmor.Value,Single)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (tVmgg.HasValue = true) Then
                command.Parameters(5).Value = CType(tVmgg.Value,Single)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (g01 Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(g01,String)
            End If
            If (g02 Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(g02,String)
            End If
            If (g03 Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(g03,String)
            End If
            If (g04 Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(g04,String)
            End If
            If (g05 Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(g05,String)
            End If
            If (g06 Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(g06,String)
            End If
            If (g07 Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(g07,String)
            End If
            If (g08 Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(g08,String)
            End If
            If (g09 Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(g09,String)
            End If
            If (g10 Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(g10,String)
            End If
            If (g11 Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(g11,String)
            End If
            If (g12 Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(g12,String)
            End If
            If (g13 Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(g13,String)
            End If
            If (g14 Is Nothing) Then
                command.Parameters(19).Value = Global.System.DBNull.Value
            Else
                command.Parameters(19).Value = CType(g14,String)
            End If
            If (g15 Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(g15,String)
            End If
            If (g16 Is Nothing) Then
                command.Parameters(21).Value = Global.System.DBNull.Value
            Else
                command.Parameters(21).Value = CType(g16,String)
            End If
            If (g17 Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(g17,String)
            End If
            If (g18 Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(g18,String)
            End If
            If (g19 Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(g19,String)
            End If
            If (g20 Is Nothing) Then
                command.Parameters(25).Value = Global.System.DBNull.Value
            Else
                command.Parameters(25).Value = CType(g20,String)
            End If
            If (g21 Is Nothing) Then
                command.Parameters(26).Value = Global.System.DBNull.Value
            Else
                command.Parameters(26).Value = CType(g21,String)
            End If
            If (g22 Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(g22,String)
            End If
            If (g23 Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(g23,String)
            End If
            If (g24 Is Nothing) Then
                command.Parameters(29).Value = Global.System.DBNull.Value
            Else
                command.Parameters(29).Value = CType(g24,String)
            End If
            If (g25 Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(g25,String)
            End If
            If (g26 Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(g26,String)
            End If
            If (g27 Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(g27,String)
            End If
            If (g28 Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(g28,String)
            End If
            If (g29 Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(g29,String)
            End If
            If (g30 Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(g30,String)
            End If
            If (g31 Is Nothing) Then
                command.Parameters(36).Value = Global.System.DBNull.Value
            Else
                command.Parameters(36).Value = CType(g31,String)
            End If
            If (Cofi Is Nothing) Then
                command.Parameters(37).Value = Global.System.DBNull.Value
            Else
                command.Parameters(37).Value = CType(Cofi,String)
            End If
            If (Blocco.HasValue = true) Then
                command.Parameters(38).Value = CType(Blocco.Value,Boolean)
            Else
                command.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Descrizione Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(Descrizione,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateQuery(ByVal CodErogante As Integer, ByVal Peri As String, ByVal CodDipendente As Integer, ByVal Codi As Integer, ByVal tVmor As Global.System.Nullable(Of Single), ByVal tVmgg As Global.System.Nullable(Of Single), ByVal g01 As String, ByVal g02 As String, ByVal g03 As String, ByVal g04 As String, ByVal g05 As String, ByVal g06 As String, ByVal g07 As String, ByVal g08 As String, ByVal g09 As String, ByVal g10 As String, ByVal g11 As String, ByVal g12 As String, ByVal g13 As String, ByVal g14 As String, ByVal g15 As String, ByVal g16 As String, ByVal g17 As String, ByVal g18 As String, ByVal g19 As String, ByVal g20 As String, ByVal g21 As String, ByVal g22 As String, ByVal g23 As String, ByVal g24 As String, ByVal g25 As String, ByVal g26 As String, ByVal g27 As String, ByVal g28 As String, ByVal g29 As String, ByVal g30 As String, ByVal g31 As String, ByVal Cofi As String, ByVal Blocco As Global.System.Nullable(Of Boolean), ByVal Descrizione As String, ByVal Original_CodErogante As Integer, ByVal Original_Peri As String, ByVal Original_CodDipendente As Integer, ByVal Original_Codi As Integer, ByVal IsNull_tVmor As Global.System.Nullable(Of Integer), ByVal Original_tVmor As Global.System.Nullable(Of Single), ByVal IsNull_tVmgg As Global.System.Nullable(Of Integer), ByVal Original_tVmgg As Global.System.Nullable(Of Single), ByVal IsNull_g01 As Global.System.Nullable(Of Integer), ByVal Original_g01 As String, ByVal IsNull_g02 As Global.System.Nullable(Of Integer), ByVal Original_g02 As String, ByVal IsNull_g03 As Global.System.Nullable(Of Integer), ByVal Original_g03 As String, ByVal IsNull_g04 As Global.System.Nullable(Of Integer), ByVal Original_g04 As String, ByVal IsNull_g05 As Global.System.Nullable(Of Integer), ByVal Original_g05 As String, ByVal IsNull_g06 As Global.System.Nullable(Of Integer), ByVal Original_g06 As String, ByVal IsNull_g07 As Global.System.Nullable(Of Integer), ByVal Original_g07 As String, ByVal IsNull_g08 As Global.System.Nullable(Of Integer), ByVal Original_g08 As String, ByVal IsNull_g09 As Global.System.Nullable(Of Integer), ByVal Original_g09 As String, ByVal IsNull_g10 As Global.System.Nullable(Of Integer), ByVal Original_g10 As String, ByVal IsNull_g11 As Global.System.Nullable(Of Integer), ByVal Original_g11 As String, ByVal IsNull_g12 As Global.System.Nullable(Of Integer), ByVal Original_g12 As String, ByVal IsNull_g13 As Global.System.Nullable(Of Integer), ByVal Original_g13 As String, ByVal IsNull_g14 As Global.System.Nullable(Of Integer), ByVal Original_g14 As String, ByVal IsNull_g15 As Global.System.Nullable(Of Integer), ByVal Original_g15 As String, ByVal IsNull_g16 As Global.System.Nullable(Of Integer), ByVal Original_g16 As String, ByVal IsNull_g17 As Global.System.Nullable(Of Integer), ByVal Original_g17 As String, ByVal IsNull_g18 As Global.System.Nullable(Of Integer), ByVal Original_g18 As String, ByVal IsNull_g19 As Global.System.Nullable(Of Integer), ByVal Original_g19 As String, ByVal IsNull_g20 As Global.System.Nullable(Of Integer), ByVal Original_g20 As String, ByVal IsNull_g21 As Global.System.Nullable(Of Integer), ByVal Original_g21 As String, ByVal IsNull_g22 As Global.System.Nullable(Of Integer), ByVal Original_g22 As String, ByVal IsNull_g23 As Global.System.Nullable(Of Integer), ByVal Original_g23 As String, ByVal IsNull_g24 As Global.System.Nullable(Of Integer), ByVal Original_g24 As String, ByVal IsNull_g25 As Global.System.Nullable(Of Integer), ByVal Original_g25 As String, ByVal IsNull_g26 As Global.System.Nullable(Of Integer), ByVal Original_g26 As String, ByVal IsNull_g27 As Global.System.Nullable(Of Integer), ByVal Original_g27 As String, ByVal IsNull_g28 As Global.System.Nullable(Of Integer), ByVal Original_g28 As String, ByVal IsNull_g29 As Global.System.Nullable(Of Integer), ByVal Original_g29 As String, ByVal IsNull_g30 As Global.System.Nullable(Of Integer), ByVal Original_g30 As String, ByVal IsNull_g31 As Global.System.Nullable(Of Integer), ByVal Original_g31 As String, ByVal IsNull_Cofi As Global.System.Nullable(Of Integer), ByVal Original_Cofi As String, ByVal IsNull_Blocco As Global.System.Nullable(Of Integer), ByVal Original_Blocco As Global.System.Nullable(Of Boolean), ByVal IsNull_Descrizione As Global.System.Nullable(Of Integer), ByVal Original_Descrizione As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodErogante,Integer)
            If (Peri Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Peri")
            Else
                command.Parameters(1).Value = CType(Peri,String)
            End If
            command.Parameters(2).Value = CType(CodDipendente,Integer)
            command.Parameters(3).Value = CType(Codi,Integer)
            If (tVmor.HasValue = true) Then
                command.Parameters(4).Value = CType(tVmor.Value,Single)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (tVmgg.HasValue = true) Then
                command.Parameters(5).Value = CType(tVmgg.Value,Single)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (g01 Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(g01,String)
            End If
            If (g02 Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(g02,String)
            End If
            If (g03 Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(g03,String)
            End If
            If (g04 Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(g04,String)
            End If
            If (g05 Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(g05,String)
            End If
            If (g06 Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(g06,String)
            End If
            If (g07 Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(g07,String)
            End If
            If (g08 Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(g08,String)
            End If
            If (g09 Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(g09,String)
            End If
            If (g10 Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(g10,String)
            End If
            If (g11 Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(g11,String)
            End If
            If (g12 Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(g12,String)
            End If
            If (g13 Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(g13,String)
            End If
            If (g14 Is Nothing) Then
                command.Parameters(19).Value = Global.System.DBNull.Value
            Else
                command.Parameters(19).Value = CType(g14,String)
            End If
            If (g15 Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(g15,String)
            End If
            If (g16 Is Nothing) Then
                command.Parameters(21).Value = Global.System.DBNull.Value
            Else
                command.Parameters(21).Value = CType(g16,String)
            End If
            If (g17 Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(g17,String)
            End If
            If (g18 Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(g18,String)
            End If
            If (g19 Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(g19,String)
            End If
            If (g20 Is Nothing) Then
                command.Parameters(25).Value = Global.System.DBNull.Value
            Else
                command.Parameters(25).Value = CType(g20,String)
            End If
            If (g21 Is Nothing) Then
                command.Parameters(26).Value = Global.System.DBNull.Value
            Else
                command.Parameters(26).Value = CType(g21,String)
            End If
            If (g22 Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(g22,String)
            End If
            If (g23 Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(g23,String)
            End If
            If (g24 Is Nothing) Then
                command.Parameters(29).Value = Global.System.DBNull.Value
            Else
                command.Parameters(29).Value = CType(g24,String)
            End If
            If (g25 Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(g25,String)
            End If
            If (g26 Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(g26,String)
            End If
            If (g27 Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(g27,String)
            End If
            If (g28 Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(g28,String)
            End If
            If (g29 Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(g29,String)
            End If
            If (g30 Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(g30,String)
            End If
            If (g31 Is Nothing) Then
                command.Parameters(36).Value = Global.System.DBNull.Value
            Else
                command.Parameters(36).Value = CType(g31,String)
            End If
            If (Cofi Is Nothing) Then
                command.Parameters(37).Value = Global.System.DBNull.Value
            Else
                command.Parameters(37).Value = CType(Cofi,String)
            End If
            If (Blocco.HasValue = true) Then
                command.Parameters(38).Value = CType(Blocco.Value,Boolean)
            Else
                command.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Descrizione Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(Descrizione,String)
            End If
            command.Parameters(40).Value = CType(Original_CodErogante,Integer)
            If (Original_Peri Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Peri")
            Else
                command.Parameters(41).Value = CType(Original_Peri,String)
            End If
            command.Parameters(42).Value = CType(Original_CodDipendente,Integer)
            command.Parameters(43).Value = CType(Original_Codi,Integer)
            If (IsNull_tVmor.HasValue = true) Then
                command.Parameters(44).Value = CType(IsNull_tVmor.Value,Integer)
            Else
                command.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Original_tVmor.HasValue = true) Then
                command.Parameters(45).Value = CType(Original_tVmor.Value,Single)
            Else
                command.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (IsNull_tVmgg.HasValue = true) Then
                command.Parameters(46).Value = CType(IsNull_tVmgg.Value,Integer)
            Else
                command.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_tVmgg.HasValue = true) Then
                command.Parameters(47).Value = CType(Original_tVmgg.Value,Single)
            Else
                command.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (IsNull_g01.HasValue = true) Then
                command.Parameters(48).Value = CType(IsNull_g01.Value,Integer)
            Else
                command.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Original_g01 Is Nothing) Then
                command.Parameters(49).Value = Global.System.DBNull.Value
            Else
                command.Parameters(49).Value = CType(Original_g01,String)
            End If
            If (IsNull_g02.HasValue = true) Then
                command.Parameters(50).Value = CType(IsNull_g02.Value,Integer)
            Else
                command.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Original_g02 Is Nothing) Then
                command.Parameters(51).Value = Global.System.DBNull.Value
            Else
                command.Parameters(51).Value = CType(Original_g02,String)
            End If
            If (IsNull_g03.HasValue = true) Then
                command.Parameters(52).Value = CType(IsNull_g03.Value,Integer)
            Else
                command.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Original_g03 Is Nothing) Then
                command.Parameters(53).Value = Global.System.DBNull.Value
            Else
                command.Parameters(53).Value = CType(Original_g03,String)
            End If
            If (IsNull_g04.HasValue = true) Then
                command.Parameters(54).Value = CType(IsNull_g04.Value,Integer)
            Else
                command.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Original_g04 Is Nothing) Then
                command.Parameters(55).Value = Global.System.DBNull.Value
            Else
                command.Parameters(55).Value = CType(Original_g04,String)
            End If
            If (IsNull_g05.HasValue = true) Then
                command.Parameters(56).Value = CType(IsNull_g05.Value,Integer)
            Else
                command.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Original_g05 Is Nothing) Then
                command.Parameters(57).Value = Global.System.DBNull.Value
            Else
                command.Parameters(57).Value = CType(Original_g05,String)
            End If
            If (IsNull_g06.HasValue = true) Then
                command.Parameters(58).Value = CType(IsNull_g06.Value,Integer)
            Else
                command.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_g06 Is Nothing) Then
                command.Parameters(59).Value = Global.System.DBNull.Value
            Else
                command.Parameters(59).Value = CType(Original_g06,String)
            End If
            If (IsNull_g07.HasValue = true) Then
                command.Parameters(60).Value = CType(IsNull_g07.Value,Integer)
            Else
                command.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Original_g07 Is Nothing) Then
                command.Parameters(61).Value = Global.System.DBNull.Value
            Else
                command.Parameters(61).Value = CType(Original_g07,String)
            End If
            If (IsNull_g08.HasValue = true) Then
                command.Parameters(62).Value = CType(IsNull_g08.Value,Integer)
            Else
                command.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_g08 Is Nothing) Then
                command.Parameters(63).Value = Global.System.DBNull.Value
            Else
                command.Parameters(63).Value = CType(Original_g08,String)
            End If
            If (IsNull_g09.HasValue = true) Then
                command.Parameters(64).Value = CType(IsNull_g09.Value,Integer)
            Else
                command.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_g09 Is Nothing) Then
                command.Parameters(65).Value = Global.System.DBNull.Value
            Else
                command.Parameters(65).Value = CType(Original_g09,String)
            End If
            If (IsNull_g10.HasValue = true) Then
                command.Parameters(66).Value = CType(IsNull_g10.Value,Integer)
            Else
                command.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_g10 Is Nothing) Then
                command.Parameters(67).Value = Global.System.DBNull.Value
            Else
                command.Parameters(67).Value = CType(Original_g10,String)
            End If
            If (IsNull_g11.HasValue = true) Then
                command.Parameters(68).Value = CType(IsNull_g11.Value,Integer)
            Else
                command.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_g11 Is Nothing) Then
                command.Parameters(69).Value = Global.System.DBNull.Value
            Else
                command.Parameters(69).Value = CType(Original_g11,String)
            End If
            If (IsNull_g12.HasValue = true) Then
                command.Parameters(70).Value = CType(IsNull_g12.Value,Integer)
            Else
                command.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_g12 Is Nothing) Then
                command.Parameters(71).Value = Global.System.DBNull.Value
            Else
                command.Parameters(71).Value = CType(Original_g12,String)
            End If
            If (IsNull_g13.HasValue = true) Then
                command.Parameters(72).Value = CType(IsNull_g13.Value,Integer)
            Else
                command.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_g13 Is Nothing) Then
                command.Parameters(73).Value = Global.System.DBNull.Value
            Else
                command.Parameters(73).Value = CType(Original_g13,String)
            End If
            If (IsNull_g14.HasValue = true) Then
                command.Parameters(74).Value = CType(IsNull_g14.Value,Integer)
            Else
                command.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_g14 Is Nothing) Then
                command.Parameters(75).Value = Global.System.DBNull.Value
            Else
                command.Parameters(75).Value = CType(Original_g14,String)
            End If
            If (IsNull_g15.HasValue = true) Then
                command.Parameters(76).Value = CType(IsNull_g15.Value,Integer)
            Else
                command.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_g15 Is Nothing) Then
                command.Parameters(77).Value = Global.System.DBNull.Value
            Else
                command.Parameters(77).Value = CType(Original_g15,String)
            End If
            If (IsNull_g16.HasValue = true) Then
                command.Parameters(78).Value = CType(IsNull_g16.Value,Integer)
            Else
                command.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_g16 Is Nothing) Then
                command.Parameters(79).Value = Global.System.DBNull.Value
            Else
                command.Parameters(79).Value = CType(Original_g16,String)
            End If
            If (IsNull_g17.HasValue = true) Then
                command.Parameters(80).Value = CType(IsNull_g17.Value,Integer)
            Else
                command.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_g17 Is Nothing) Then
                command.Parameters(81).Value = Global.System.DBNull.Value
            Else
                command.Parameters(81).Value = CType(Original_g17,String)
            End If
            If (IsNull_g18.HasValue = true) Then
                command.Parameters(82).Value = CType(IsNull_g18.Value,Integer)
            Else
                command.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_g18 Is Nothing) Then
                command.Parameters(83).Value = Global.System.DBNull.Value
            Else
                command.Parameters(83).Value = CType(Original_g18,String)
            End If
            If (IsNull_g19.HasValue = true) Then
                command.Parameters(84).Value = CType(IsNull_g19.Value,Integer)
            Else
                command.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_g19 Is Nothing) Then
                command.Parameters(85).Value = Global.System.DBNull.Value
            Else
                command.Parameters(85).Value = CType(Original_g19,String)
            End If
            If (IsNull_g20.HasValue = true) Then
                command.Parameters(86).Value = CType(IsNull_g20.Value,Integer)
            Else
                command.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_g20 Is Nothing) Then
                command.Parameters(87).Value = Global.System.DBNull.Value
            Else
                command.Parameters(87).Value = CType(Original_g20,String)
            End If
            If (IsNull_g21.HasValue = true) Then
                command.Parameters(88).Value = CType(IsNull_g21.Value,Integer)
            Else
                command.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_g21 Is Nothing) Then
                command.Parameters(89).Value = Global.System.DBNull.Value
            Else
                command.Parameters(89).Value = CType(Original_g21,String)
            End If
            If (IsNull_g22.HasValue = true) Then
                command.Parameters(90).Value = CType(IsNull_g22.Value,Integer)
            Else
                command.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_g22 Is Nothing) Then
                command.Parameters(91).Value = Global.System.DBNull.Value
            Else
                command.Parameters(91).Value = CType(Original_g22,String)
            End If
            If (IsNull_g23.HasValue = true) Then
                command.Parameters(92).Value = CType(IsNull_g23.Value,Integer)
            Else
                command.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_g23 Is Nothing) Then
                command.Parameters(93).Value = Global.System.DBNull.Value
            Else
                command.Parameters(93).Value = CType(Original_g23,String)
            End If
            If (IsNull_g24.HasValue = true) Then
                command.Parameters(94).Value = CType(IsNull_g24.Value,Integer)
            Else
                command.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_g24 Is Nothing) Then
                command.Parameters(95).Value = Global.System.DBNull.Value
            Else
                command.Parameters(95).Value = CType(Original_g24,String)
            End If
            If (IsNull_g25.HasValue = true) Then
                command.Parameters(96).Value = CType(IsNull_g25.Value,Integer)
            Else
                command.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_g25 Is Nothing) Then
                command.Parameters(97).Value = Global.System.DBNull.Value
            Else
                command.Parameters(97).Value = CType(Original_g25,String)
            End If
            If (IsNull_g26.HasValue = true) Then
                command.Parameters(98).Value = CType(IsNull_g26.Value,Integer)
            Else
                command.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_g26 Is Nothing) Then
                command.Parameters(99).Value = Global.System.DBNull.Value
            Else
                command.Parameters(99).Value = CType(Original_g26,String)
            End If
            If (IsNull_g27.HasValue = true) Then
                command.Parameters(100).Value = CType(IsNull_g27.Value,Integer)
            Else
                command.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_g27 Is Nothing) Then
                command.Parameters(101).Value = Global.System.DBNull.Value
            Else
                command.Parameters(101).Value = CType(Original_g27,String)
            End If
            If (IsNull_g28.HasValue = true) Then
                command.Parameters(102).Value = CType(IsNull_g28.Value,Integer)
            Else
                command.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_g28 Is Nothing) Then
                command.Parameters(103).Value = Global.System.DBNull.Value
            Else
                command.Parameters(103).Value = CType(Original_g28,String)
            End If
            If (IsNull_g29.HasValue = true) Then
                command.Parameters(104).Value = CType(IsNull_g29.Value,Integer)
            Else
                command.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_g29 Is Nothing) Then
                command.Parameters(105).Value = Global.System.DBNull.Value
            Else
                command.Parameters(105).Value = CType(Original_g29,String)
            End If
            If (IsNull_g30.HasValue = true) Then
                command.Parameters(106).Value = CType(IsNull_g30.Value,Integer)
            Else
                command.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_g30 Is Nothing) Then
                command.Parameters(107).Value = Global.System.DBNull.Value
            Else
                command.Parameters(107).Value = CType(Original_g30,String)
            End If
            If (IsNull_g31.HasValue = true) Then
                command.Parameters(108).Value = CType(IsNull_g31.Value,Integer)
            Else
                command.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_g31 Is Nothing) Then
                command.Parameters(109).Value = Global.System.DBNull.Value
            Else
                command.Parameters(109).Value = CType(Original_g31,String)
            End If
            If (IsNull_Cofi.HasValue = true) Then
                command.Parameters(110).Value = CType(IsNull_Cofi.Value,Integer)
            Else
                command.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_Cofi Is Nothing) Then
                command.Parameters(111).Value = Global.System.DBNull.Value
            Else
                command.Parameters(111).Value = CType(Original_Cofi,String)
            End If
            If (IsNull_Blocco.HasValue = true) Then
                command.Parameters(112).Value = CType(IsNull_Blocco.Value,Integer)
            Else
                command.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_Blocco.HasValue = true) Then
                command.Parameters(113).Value = CType(Original_Blocco.Value,Boolean)
            Else
                command.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (IsNull_Descrizione.HasValue = true) Then
                command.Parameters(114).Value = CType(IsNull_Descrizione.Value,Integer)
            Else
                command.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_Descrizione Is Nothing) Then
                command.Parameters(115).Value = Global.System.DBNull.Value
            Else
                command.Parameters(115).Value = CType(Original_Descrizione,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
