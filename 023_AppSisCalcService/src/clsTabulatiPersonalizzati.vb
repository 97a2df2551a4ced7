''' <summary>
''' Wraps a typed Z_TabPersonaliEx table for one Erogante, filled through its table adapter with the
''' scGlobEro connection string. Init loads either all rows or one tabulato and records the
''' adapter's minimum and maximum in m_minEx and m_maxEx; NuovoTabulato replaces only the table.
''' getMinEx and getMaxEx therefore return meaningful values only after Init. getMinTRiga and
''' getMaxTRiga read the first column of the first and last row and throw when the table is empty.
''' Every setter ignores its value. Load errors are shown in a message box and the previous table
''' stays in place.
''' </summary>
Public Class clsTabulatiPersonalizzati

    Private dtE As New AppEro2.Z_TabPersonaliExDataTable
    Private taE As New AppEro2TableAdapters.Z_TabPersonaliExTableAdapter

    Private m_minRiga As Integer
    Private m_maxRiga As Integer
    Private m_minEx As Integer
    Private m_maxEx As Integer


    Public Property getMinTRiga() As Integer
        Get
            m_minRiga = 0
            getMinTRiga = dtE.Rows(0).Item(0)
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Property getMaxTRiga() As Integer
        Get
            ' The result depends on the row order of the query that last filled dtE.
            m_maxRiga = dtE.Rows(dtE.Rows.Count - 1).Item(0)
            getMaxTRiga = m_maxRiga
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Property getEstesi() As DataTable
        Get
            getEstesi = dtE
        End Get
        Set(value As DataTable)

        End Set
    End Property

    Public Property getMinEx() As Integer
        Get
            getMinEx = m_minEx
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Property getMaxEx() As Integer
        Get
            getMaxEx = m_maxEx
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Sub NuovoTabulato(ByVal Erogante As Integer)
        Try
            Me.taE.Connection.ConnectionString = scGlobEro
            ' Leaves m_minEx and m_maxEx at the values from the last Init.
            dtE = Me.taE.GetIDtabByCodE_Dist(Erogante)
        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure NuovoTabulato of Modulo di classe clsTabulatiPersonalizzati")
        End Try
    End Sub


    Public Sub Init(ByVal Erogante As Integer, Optional ByVal IDTabulato As Integer = 0, Optional ByVal Parametri As String = "")
        Try
            Me.taE.Connection.ConnectionString = scGlobEro
            ' Nz turns a null result, as for an Erogante with no rows, into 0.
            m_minEx = APWUtility.Utilità.Nz(taE.GetMin(Erogante), 0, True)
            m_maxEx = APWUtility.Utilità.Nz(taE.GetMax(Erogante), 0, True)

            ' An IDTabulato of 0, the default, loads every tabulato of the Erogante.
            If IDTabulato = 0 Then
                dtE = Me.taE.GetDataByCodE(Erogante)
            Else
                dtE = Me.taE.GetDataByCodE_IDtab(Erogante, IDTabulato)
            End If

        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure Init of Modulo di classe clsTabulatiPersonalizzati")
        End Try
    End Sub


End Class
