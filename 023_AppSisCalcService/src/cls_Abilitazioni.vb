''' <summary>
''' The feature permissions of the licence holder, as Costanti_VarGlob.cAbilitazioni and UniEMENS read them:
''' RenvoLin.Abilitazioni on the general database (GlobGen), whose key checks stay in force.
''' </summary>
Public Class cls_Abilitazioni
    Inherits RenvoLin.Abilitazioni

    Public Sub New()
        MyBase.New(GlobGen)
    End Sub

    Public ReadOnly Property Zalsanix As String
        Get
            Return Get_ZalsaNix()
        End Get
    End Property
End Class
