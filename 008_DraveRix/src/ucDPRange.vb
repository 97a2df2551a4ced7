' Shows, in the `Grid1` grid, the rows that `DPRangeClass.CaricaDPRange` returns for an erogante
' code and a DP number. `Init` stores the two connection strings, defines the grid columns in
' `GestGriglie`, then loads the rows and hands them, with that column set, to `Grid1.Init`.
' `Pieno` reports whether the last successful load returned any rows.
Imports QUARETROEntity
Imports QUARETROEntityEXT
Imports FeniceUCCore

Public Class ucDPRange
    Private GlobConnStringGEN As String
    Private GlobConnStringLav As String
    Private GestGriglie As New GestioneGriglie()
    Private listaDati As New List(Of Object)
    Private cDP As New DPRangeClass

    ''' <summary>
    ''' These values are the column identifiers passed to `cColonna`, numbered from 1.
    ''' </summary>
    Private Enum Colonne
        Modificata = 1
        Riga = 2
        DaDB = 3
        CodDP = 4
        Valore = 5
        Descrizione = 6

    End Enum

    Public Sub Init(CodErogante As Integer, DP As Integer, ConnStringLav As String, ConnStringGen As String, Optional DP133 As String = "")
        GlobConnStringLav = ConnStringLav
        GlobConnStringGEN = ConnStringGen

        ' The columns must be defined before loading, because `CaricaDati` passes `GestGriglie` to
        ' `Grid1.Init`.
        SettaGriglia()
        CaricaDati(CodErogante, DP, DP133)

    End Sub

    Private Sub SettaGriglia()
        Try
            With GestGriglie
                .lColonne.Clear()
                .lColonne.Add(New cColonna(Colonne.Modificata, {"MODIFICATA"}.ToList))
                .lColonne.Add(New cColonna(Colonne.Riga, {"RIGA"}.ToList))
                .lColonne.Add(New cColonna(Colonne.DaDB, {"DADB"}.ToList))
                .lColonne.Add(New cColonna(Colonne.CodDP, {"CodDP"}.ToList, True))
                .lColonne.Add(New cColonna(Colonne.Valore, {"Valore"}.ToList, True, , , True, , , C1.Win.FlexGrid.TextAlignEnum.CenterCenter))
                .lColonne.Add(New cColonna(Colonne.Descrizione, {"Descrizione"}.ToList, , , , True, 500, , C1.Win.FlexGrid.TextAlignEnum.LeftCenter))
                .SolaLettura = True
                ' The selected-cell record is reset to row 0, column 0, with no value.
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "SettaGriglia")

        End Try
    End Sub

    Private Sub CaricaDati(CodErogante As Integer, DP As Integer, Optional DP133 As String = "")
        Try
            ' If this call throws, `listaDati` and `m_Pieno` keep their previous values and the
            ' error goes to `GestisciErrore`.
            listaDati = cDP.CaricaDPRange(CodErogante, DP, GlobConnStringLav, GlobConnStringGEN, DP133)
            m_Pieno = listaDati.Any
            Grid1.Init(listaDati, GestGriglie)

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CaricaDati")

        End Try
    End Sub


    Private m_Pieno As Boolean

    ''' <summary>
    ''' The setter lets callers override the value computed at load time.
    ''' </summary>
    Public Property Pieno() As Boolean
        Get
            Return Me.m_Pieno
        End Get
        Set(ByVal value As Boolean)
            m_Pieno = value
        End Set
    End Property
End Class
