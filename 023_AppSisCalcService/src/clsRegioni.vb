Imports System.Data.SqlClient
Imports QUARETROUtility

Public Class clsRegioni

    ''' <summary>
    ''' Typed table filled by InitRegioni from the adapter's GetData; Regioni hands it out as a
    ''' plain DataTable.
    ''' </summary>
    Private dtRegione As AppGen.CO_RegioniDataTable

    Private m_min As Int32
    Private m_max As Int32

    Public Property Regioni() As DataTable
        Get
            Return dtRegione
        End Get
        Set(ByVal value As DataTable)
            dtRegione = value
        End Set
    End Property

    Public Property MinRegioni() As Int32
        Get
            Return m_min
        End Get
        Set(ByVal value As Int32)
            m_min = value
        End Set
    End Property

    Public Property MaxRegioni() As Int32
        Get
            Return m_max
        End Get
        Set(ByVal value As Int32)
            m_max = value
        End Set
    End Property

    ''' <summary>
    ''' IDRegione and Parametri appear only in the error log. The loaded rows and the min/max bounds
    ''' do not depend on them.
    ''' </summary>
    Public Sub InitRegioni(Optional IDRegione As Int32 = 0, Optional Parametri As String = "")
        Dim taReg As New AppGenTableAdapters.CO_RegioniTableAdapter

        ' The adapter is pointed at GlobConnStringGen before any of its queries run.
        taReg.Connection.ConnectionString = GlobConnStringGen

        Try
            m_min = CInt(Nz(taReg.MinIDreg, 0, True))
            m_max = CInt(Nz(taReg.MaxIDreg, 0, True))

            dtRegione = taReg.GetData
        Catch ex As Exception
            RegistraErrore("InitRegioni - IDRegione:" & IDRegione & " - Parametri:" & Parametri, "clsRegioni")
            ' Unlike the other loaders, this one logs the failure and then rethrows it to the
            ' caller.
            Throw
        End Try
    End Sub

End Class
