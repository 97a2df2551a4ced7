' Turns contribution causal entries into temporary print records. CreaElementoInfoCaus appends an
' entry to the caller's list only when its test element in the shared mGenDP is nonzero, and tags
' it D or C by causal code. CalcolaInfoAggCausaliContrib takes the list from CalcolaCausali and
' writes one type-18 record per entry through ClsStampeTemporanee.
Imports FeniceWA.UniDC.Tabelle
Imports FeniceUCCore
Imports SyriVio

Partial Public Module UniDM


#Region "Dichiarazioni"

#End Region

#Region "Interfaccia"
#End Region

#Region "Parametrizzazione"
#End Region


#Region "Implementazione"

#Region "Generale"

#End Region

#Region "Stampe temporanee"


    Private Sub CalcolaInfoAggCausaliContrib(CodErogante As Integer, CodPercipiente As Integer)

        Dim InfoCaus As List(Of Variabili.TInfoCausContrib)
        Dim sTmp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)


        Try

            InfoCaus = CalcolaCausali()

            If Not IsNothing((InfoCaus)) Then
                For Each Inf As Variabili.TInfoCausContrib In InfoCaus
                    With mGenDP
                        ' The key joins the D/C codifica, the ordering element padded to five
                        ' digits (7 becomes "00007") and element 1065 as text.
                        Dim VChiave As List(Of String) = New List(Of String) From {Inf.Codifica, Format(.CercaElemento(DPOrdinamento).Valore, "00000"), CStr(.CercaElemento(1065).Valore)}
                        Dim VDettagli As List(Of String) = New List(Of String) From {String.Empty, Inf.CodiceCausale, CStr(.CercaElemento(160).Valore), CStr(.CercaElemento(149).Valore), CStr(.CercaElemento(152).Valore)}
                        ' Only the middle slot holds the entry's amount. InserisciDPRicorrenti
                        ' gets this same list before the insert, so any change it makes to the
                        ' list reaches the record.
                        Dim VAddVoc As List(Of Double) = New List(Of Double) From {0, Inf.importo, 0}

                        InserisciDPRicorrenti(VAddVoc)

                        sTmp.InserisciRecord(CodErogante, CodPercipiente, 18, 0, VChiave, VDettagli, VAddVoc, New List(Of Boolean) From {False})
                    End With
                Next

            End If

        Catch ex As Exception
            Throw
        End Try


    End Sub

    Private Sub CreaElementoInfoCaus(ByRef lInfoCaus As List(Of Variabili.TInfoCausContrib), DPTest As Integer, Causale As String, Optional DPImporto As Integer = 0, Optional TestoCausale As String = "")

        Dim Elemento As Variabili.TInfoCausContrib = New Variabili.TInfoCausContrib()

        If mGenDP.CercaElemento(DPTest).Valore <> 0 Then
            ' Trim drops the joining space when TestoCausale is empty, so "M026" stays "M026".
            Elemento.CodiceCausale = Trim(Causale & " " & TestoCausale)

            ' A zero DPImporto, the default, takes the amount from the test element itself. Either
            ' way it is rounded to two decimals.
            If DPImporto > 0 Then
                Elemento.importo = Utilità.Arrotonda(CType(mGenDP.CercaElemento(DPImporto).Valore, Double), 2)
            Else
                Elemento.importo = Utilità.Arrotonda(CType(mGenDP.CercaElemento(DPTest).Valore, Double), 2)
            End If

            Select Case Causale
                Case "M026", "M027", "M029", "M030", "M031", "M032", "M033", "M034", "M036", "M037", "M047", "M054", "M055"
                    Elemento.Codifica = "D"
                Case Else
                    Elemento.Codifica = "C"
            End Select
            lInfoCaus.Add(Elemento)
        End If

    End Sub
#End Region

#End Region

End Module
