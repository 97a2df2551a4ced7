Option Strict Off
Option Explicit On

Namespace AMDataSetTableAdapters
    
    Partial Public Class Z_AusMeseTabTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal CodErogante As Integer, ByVal Desp As String, ByVal Dat1 As String, ByVal Dat2 As String, ByVal Dat3 As String, ByVal Dat4 As String, ByVal Num1 As Global.System.Nullable(Of Double), ByVal Num2 As Global.System.Nullable(Of Double), ByVal Num3 As Global.System.Nullable(Of Double), ByVal Num4 As Global.System.Nullable(Of Double), ByVal Num5 As Global.System.Nullable(Of Double), ByVal Num6 As Global.System.Nullable(Of Double), ByVal Num7 As Global.System.Nullable(Of Double), ByVal Num8 As Global.System.Nullable(Of Double), ByVal Num9 As Global.System.Nullable(Of Double), ByVal Num10 As Global.System.Nullable(Of Double), ByVal Num11 As Global.System.Nullable(Of Double), ByVal Num12 As Global.System.Nullable(Of Double), ByVal Num13 As Global.System.Nullable(Of Double), ByVal Num14 As Global.System.Nullable(Of Double), ByVal Num15 As Global.System.Nullable(Of Double), ByVal Num16 As Global.System.Nullable(Of Double), ByVal Num17 As Global.System.Nullable(Of Double), ByVal Num18 As Global.System.Nullable(Of Double), ByVal Num19 As Global.System.Nullable(Of Double), ByVal Num20 As Global.System.Nullable(Of Double), ByVal Num21 As Global.System.Nullable(Of Double), ByVal Num22 As Global.System.Nullable(Of Double), ByVal Num23 As Global.System.Nullable(Of Double), ByVal Num24 As Global.System.Nullable(Of Double), ByVal Num25 As Global.System.Nullable(Of Double), ByVal Num26 As Global.System.Nullable(Of Double), ByVal Num27 As Global.System.Nullable(Of Double), ByVal Num28 As Global.System.Nullable(Of Double), ByVal Num29 As Global.System.Nullable(Of Double), ByVal Num30 As Global.System.Nullable(Of Double), ByVal Num31 As Global.System.Nullable(Of Double), ByVal Num32 As Global.System.Nullable(Of Double), ByVal Num33 As Global.System.Nullable(Of Double), ByVal Num34 As Global.System.Nullable(Of Double), ByVal Num35 As Global.System.Nullable(Of Double), ByVal Num36 As Global.System.Nullable(Of Double), ByVal Num37 As Global.System.Nullable(Of Double), ByVal Num38 As Global.System.Nullable(Of Double), ByVal Num39 As Global.System.Nullable(Of Double), ByVal Num40 As Global.System.Nullable(Of Double), ByVal Num41 As Global.System.Nullable(Of Double), ByVal Num42 As Global.System.Nullable(Of Double), ByVal Num43 As Global.System.Nullable(Of Double), ByVal Num44 As Global.System.Nullable(Of Double), ByVal Num45 As Global.System.Nullable(Of Double), ByVal Num46 As Global.System.Nullable(Of Double), ByVal Num47 As Global.System.Nullable(Of Double), ByVal Num48 As Global.System.Nullable(Of Double), ByVal Num49 As Global.System.Nullable(Of Double), ByVal Num50 As Global.System.Nullable(Of Double), ByVal Num51 As Global.System.Nullable(Of Double), ByVal Num52 As Global.System.Nullable(Of Double), ByVal Num53 As Global.System.Nullable(Of Double), ByVal Num54 As Global.System.Nullable(Of Double), ByVal Num55 As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Desp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Desp,String)
            End If
            If (Dat1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Dat1,String)
            End If
            If (Dat2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Dat2,String)
            End If
            If (Dat3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Dat3,String)
            End If
            If (Dat4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Dat4,String)
            End If
            If (Num1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Num1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Num2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Num2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Num3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Num3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Num4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Num4.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Num5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Num5.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Num6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Num6.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Num7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Num7.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Num8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Num8.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Num9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Num9.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Num10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Num10.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Num11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Num11.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Num12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Num12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Num13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Num13.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Num14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Num14.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Num15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Num15.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Num16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Num16.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Num17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Num17.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Num18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Num18.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Num19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Num19.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Num20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Num20.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Num21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Num21.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Num22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Num22.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Num23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Num23.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Num24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Num24.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Num25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Num25.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Num26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Num26.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Num27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Num27.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Num28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Num28.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Num29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Num29.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Num30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Num30.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Num31.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Num31.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Num32.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Num32.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Num33.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Num33.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Num34.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Num34.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Num35.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Num35.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Num36.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Num36.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Num37.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Num37.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Num38.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Num38.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Num39.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Num39.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Num40.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Num40.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Num41.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Num41.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Num42.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Num42.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Num43.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Num43.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Num44.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Num44.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Num45.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Num45.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Num46.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Num46.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Num47.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Num47.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Num48.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Num48.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Num49.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Num49.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Num50.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Num50.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Num51.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Num51.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Num52.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Num52.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Num53.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Num53.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Num54.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Num54.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Num55.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Num55.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
