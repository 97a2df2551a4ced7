' IoSelErog's connection (missing member): the host sets it as on the other pickers; the employers are
' loaded from it at once, so CodErogante can then pick one of them.
Partial Class IoSelErog

    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
            CaricaDati()
        End Set
    End Property

End Class
