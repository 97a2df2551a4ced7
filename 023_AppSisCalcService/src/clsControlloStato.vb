''' <summary>
''' Loads the Z_ControlloStato rows of one erogante into a typed table that Stato then exposes.
''' Stato is Nothing until Init succeeds, and assignments to it have no effect.
''' </summary>
Public Class clsControlloStato

    Private dtCS As AppEro.Z_ControlloStatoDataTable

    Public Property Stato As AppEro.Z_ControlloStatoDataTable
        Get
            Return dtCS
        End Get
        Set(value As AppEro.Z_ControlloStatoDataTable)

        End Set
    End Property

    Public Sub Init(ByVal Erogante As Integer)

        Try
            Dim daCS As New AppEroTableAdapters.Z_ControlloStatoTableAdapter
            daCS.Connection.ConnectionString = scGlobEro
            dtCS = daCS.GetDatabyCodErogante(Erogante)

        Catch ex As Exception
            RegistraErrore("Init - Erogante:" & Erogante, "clsControlloStato")
        End Try
    End Sub


End Class
