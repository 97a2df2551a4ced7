' Towns from CO_Anagrafica go into DataSetGen.Comuni through commands that share one lazily
' created connection. Fill builds the union list used for choosing a town, and GetDataByCodComune
' returns the rows of a single code in a new table. Both hand their command to Riempi, which runs
' it through a SqlDataAdapter.
Namespace DataSetGenTableAdapters

    ''' <summary>
    ''' Reads the towns of CO_Anagrafica (APWGEN) into DataSetGen.Comuni for ucListaComuni. The list
    ''' holds a blank row, then each town under its name and under its alternative names Comune1 and
    ''' Comune2, shown as "Comune (Provincia)" in column C.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ComuniTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Fill's UNION branches match these eight columns by position, so any column added here
        ''' must be added to each branch in the same place.
        ''' </summary>
        Private Const SelectComune As String = "SELECT Codice, Comune, Provincia, CAP, Comune1, Comune2, Prov1, Comune + ' (' + Provincia + ')' AS C FROM CO_Anagrafica"

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Public Property ClearBeforeFill As Boolean = True

        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    ' The connection is built from the APWConnectionString setting once and reused
                    ' by every later command, unless a caller assigns its own.
                    Me._connection = New Global.System.Data.SqlClient.SqlConnection(Global.FeniceUC.My.MySettings.Default.APWConnectionString)
                End If
                Return Me._connection
            End Get
            Set(value As Global.System.Data.SqlClient.SqlConnection)
                Me._connection = value
            End Set
        End Property

        Private Function Riempi(ByVal dataTable As DataSetGen.ComuniDataTable, ByVal cmd As Global.System.Data.SqlClient.SqlCommand) As Integer
            Using adapter As New Global.System.Data.SqlClient.SqlDataAdapter(cmd)
                ' A closed connection is opened and closed again by the adapter itself; the result
                ' is the number of rows added.
                Return adapter.Fill(dataTable)
            End Using
        End Function

        Public Overridable Function Fill(ByVal dataTable As DataSetGen.ComuniDataTable) As Integer
            ' In each alternative-name branch the names rotate: for a town with Comune1 set, the
            ' Comune column holds Comune1, Comune1 holds Comune2 and Comune2 holds the main name.
            ' ORDER BY Comune then sorts every name together, with the blank row first, and UNION
            ' drops rows that are fully identical.
            Dim cmd As New Global.System.Data.SqlClient.SqlCommand(
                "SELECT '' AS Codice, '' AS Comune, '' AS Provincia, '' AS CAP, '' AS Comune1, '' AS Comune2, '' AS Prov1, '' AS C" &
                " UNION " & SelectComune &
                " UNION SELECT Codice, Comune1, Provincia, CAP, Comune2, Comune, Prov1, Comune1 + ' (' + Provincia + ')' FROM CO_Anagrafica WHERE Comune1 <> ''" &
                " UNION SELECT Codice, Comune2, Provincia, CAP, Comune1, Comune, Prov1, Comune2 + ' (' + Provincia + ')' FROM CO_Anagrafica WHERE Comune2 <> ''" &
                " ORDER BY Comune", Me.Connection)
            ' When ClearBeforeFill is False, the new rows are appended to those already in the
            ' table.
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            Return Riempi(dataTable, cmd)
        End Function

        Public Overridable Function GetDataByCodComune(ByVal CodComune As String) As DataSetGen.ComuniDataTable
            Dim cmd As New Global.System.Data.SqlClient.SqlCommand(SelectComune & " WHERE Codice = @Codice", Me.Connection)
            ' A Nothing code is sent as an empty string, so it matches only a town whose Codice is
            ' empty.
            cmd.Parameters.AddWithValue("@Codice", If(CodComune, String.Empty))
            Dim dataTable As New DataSetGen.ComuniDataTable()
            ' The result is always a fresh table, so ClearBeforeFill plays no part here.
            Riempi(dataTable, cmd)
            Return dataTable
        End Function
    End Class
End Namespace
