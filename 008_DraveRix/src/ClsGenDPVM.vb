' Builds and saves, for one CodErogante and CodPercipiente pair, a list of numbered DP fields,
' each with a type code, a value and a description. InizializzaGenDP creates the template
' GenDPInit, with default types set by number range. InizializzaGenDPErogante then overlays the
' types and descriptions configured for the erogante. CaricaDPGen clones the template into GenDP
' and fills values from either the permanent or the elaborated text and numeric tables. The
' template must be built before it is overlaid and before values are loaded, which is the order
' the constructors and the CodErogante setter follow. InsDPVM writes a list of elements back,
' choosing the table from each element's archive kind and type, while the loading and saving
' methods catch exceptions and report them through Utilità.StampaErr instead of rethrowing.
Imports SyriVio
Imports SyriVio.Models
Imports FeniceUCCore

Public Class ClsGenDPVM

    ''' <summary>
    ''' Codes used by every loading query; both stay 0 until a constructor or property sets them.
    ''' </summary>
    Private m_CodErogante As Integer = 0
    Private m_CodPercipiente As Integer = 0
    ''' <summary>
    ''' Stored as the enum but set and read as Integer through TipoArchivio, so 0 means Permanente
    ''' and 1 means Elaborato.
    ''' </summary>
    Private m_TipoArchivio As TipoArch = TipoArch.Permanente
    ''' <summary>
    ''' Holds only the connection string; each method opens its own APWCORRENTEContext from it and
    ''' disposes it on exit.
    ''' </summary>
    Private Parametri As SParametri
    ''' <summary>
    ''' GenDP is the loaded result that callers read, and GenDPInit is the template of types,
    ''' default values and descriptions that each load clones it from.
    ''' </summary>
    Public GenDP As New List(Of ClsDPVM)
    Public GenDPInit As New List(Of ClsDPVM)


#Region "New"
    ''' <summary>
    ''' These first three constructors only store codes and the connection string; both lists stay
    ''' empty until a property setter or a CaricaDPGen overload fills them.
    ''' </summary>
    Public Sub New(ByVal ConnStringLav As String)
        Parametri.ConnStringLav = ConnStringLav
    End Sub

    Public Sub New(ByVal CodErog As Integer, ByVal ConnStringLav As String)
        m_CodErogante = CodErog
        Parametri.ConnStringLav = ConnStringLav
    End Sub

    Public Sub New(ByVal CodErog As Integer, ByVal TipoArch As Integer, ByVal ConnStringLav As String)
        m_CodErogante = CodErog
        Me.TipoArchivio = TipoArch
        Parametri.ConnStringLav = ConnStringLav
    End Sub

    ''' <summary>
    ''' With a list, the template holds only the listed DP numbers; GenDP stays empty until
    ''' CodPercipiente is set or CaricaDPGen is called.
    ''' </summary>
    Public Sub New(ByVal CodErogante As Integer, ByVal TipoArch As Integer, ByVal ListaDP As List(Of Integer), ByVal ConnStringLav As String)
        m_CodErogante = CodErogante
        Me.TipoArchivio = TipoArch
        Parametri.ConnStringLav = ConnStringLav
        InizializzaGenDP(ListaDP)
        InizializzaGenDPErogante(ListaDP)
    End Sub

    ''' <summary>
    ''' Order matters: the template must exist before the erogante overlay can find entries in it,
    ''' and CaricaDPGen clones whatever the template holds at that point.
    ''' </summary>
    Public Sub New(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal TipoArch As Integer, ByVal ListaDP As List(Of Integer), ByVal ConnStringLav As String)
        m_CodErogante = CodErogante
        Me.TipoArchivio = TipoArch
        m_CodPercipiente = CodPercipiente
        Parametri.ConnStringLav = ConnStringLav
        InizializzaGenDP(ListaDP)
        InizializzaGenDPErogante(ListaDP)
        CaricaDPGen(ListaDP)
    End Sub

    ''' <summary>
    ''' Builds the full template for DP -1 to 4000, overlays the erogante configuration and loads
    ''' every stored value for the percipiente.
    ''' </summary>
    Public Sub New(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal TipoArch As Integer, ByVal ConnStringLav As String)
        m_CodErogante = CodErogante
        Me.TipoArchivio = TipoArch
        m_CodPercipiente = CodPercipiente
        Parametri.ConnStringLav = ConnStringLav
        InizializzaGenDP()
        InizializzaGenDPErogante()
        CaricaDPGen()
    End Sub
#End Region

#Region "Property"
    ''' <summary>
    ''' Setting it rebuilds the full template, replacing any list-based one, and applies the new
    ''' erogante's configuration; GenDP keeps its old values until CaricaDPGen runs again.
    ''' </summary>
    Public Property CodErogante() As Integer
        Get
            Return m_CodErogante
        End Get
        Set(ByVal value As Integer)
            m_CodErogante = value
            InizializzaGenDP()
            InizializzaGenDPErogante()
        End Set
    End Property

    ''' <summary>
    ''' Parameterised property: the optional list affects only the setter, where it selects the
    ''' list-filtered reload; either way GenDP is rebuilt from the current template, which is not
    ''' rebuilt here.
    ''' </summary>
    Public Property CodPercipiente(Optional ListaDP As List(Of Integer) = Nothing) As Integer
        Get
            Return m_CodPercipiente
        End Get
        Set(ByVal value As Integer)
            m_CodPercipiente = value
            If Not IsNothing(ListaDP) Then
                CaricaDPGen(ListaDP)
            Else
                CaricaDPGen()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Integer view of m_TipoArchivio; the loading methods select a source only for 0 and 1.
    ''' </summary>
    Public Property TipoArchivio As Integer
        Get
            Return m_TipoArchivio
        End Get
        Set(value As Integer)
            m_TipoArchivio = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Carica l'elenco delle DP relativo all'utenze e standardizza i valori delle stesse
    ''' </summary>
    Private Sub InizializzaGenDP()
        ' Clearing first means repeated calls give the same result: 4002 entries, one per DP from
        ' -1 to 4000, in ascending order.
        Try
            GenDPInit.Clear()

            ' -1 and 0 are numeric with value 0, and 1 to 100 are text with an empty value; DP 0
            ' later receives the percipiente code and DP 10 the Cofi value.
            For index As Integer = -1 To 100
                Dim GenDPElemInit As New ClsDPVM
                With GenDPElemInit
                    .DP = index
                    If index = -1 OrElse index = 0 Then
                        .Tipo = "N"
                        .Valore = 0
                    Else
                        .Tipo = "C"
                        .Valore = String.Empty
                    End If
                    .Descrizione = String.Empty
                End With
                GenDPInit.Add(GenDPElemInit)
            Next

            ' Above 100 the type follows the range: 101 to 250 are "C", 251 to 300 are "D", and
            ' 301 to 4000 are "N". For example, DP 275 gets "D" with an empty value and DP 301
            ' gets "N" with 0.
            For index As Integer = 101 To 4000
                Dim GenDPElemInit As New ClsDPVM
                With GenDPElemInit
                    .DP = index
                    Select Case index
                        Case 101 To 250
                            .Tipo = "C"
                        Case 251 To 300
                            .Tipo = "D"
                        Case Else
                            .Tipo = "N"
                    End Select

                    ' C and D entries start as an empty string and N entries as 0, which are the
                    ' values Valorizzato treats as unset.
                    Select Case .Tipo
                        Case "C", "D"
                            .Valore = String.Empty
                        Case "N"
                            .Valore = 0
                    End Select
                    .Descrizione = String.Empty
                End With
                GenDPInit.Add(GenDPElemInit)
            Next

        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure InizializzaGenDP of clsGenDP", "", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Carica l'elenco delle DP relativo alla lista passata e standardizza i valori delle stesse
    ''' </summary>
    Private Sub InizializzaGenDP(ByVal ListaDP As List(Of Integer))
        Try
            ' Appends without clearing GenDPInit; the list constructors call it on a new, empty
            ' template.
            For Each index As Integer In ListaDP
                Dim GenDPElemInit As New ClsDPVM
                With GenDPElemInit
                    .DP = index

                    ' Uses the same ranges as the full build, with Is <= 100 catching 1 to 100 and
                    ' any negative other than -1; for example, the list {0, 50, 260, 500} yields
                    ' N, C, D and N.
                    Select Case index
                        Case Is = -1, 0
                            .Tipo = "N"
                        Case Is <= 100
                            .Tipo = "C"
                        Case 101 To 250
                            .Tipo = "C"
                        Case 251 To 300
                            .Tipo = "D"
                        Case Else
                            .Tipo = "N"
                    End Select

                    Select Case .Tipo
                        Case "C", "D"
                            .Valore = String.Empty
                        Case "N"
                            .Valore = 0
                    End Select
                    .Descrizione = String.Empty
                End With
                GenDPInit.Add(GenDPElemInit)
            Next

        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure InizializzaGenDP of clsGenDP", "", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Carica l'elenco delle DP relativo all'erogante passato e standardizza i valori delle stesse
    ''' </summary>
    Public Sub InizializzaGenDPErogante()
        Try
            ' Filters on the CodErogante property, so it uses the instance code at call time.
            Using Ctx As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim QueryCampiDP As IQueryable(Of ZCampiDp) = From x In Ctx.ZCampiDps
                                                               Where x.CodErogante.Equals(CodErogante)
                ' Any runs one query and the For Each runs the query a second time against the
                ' database.
                If QueryCampiDP.Any Then
                    For Each itm As ZCampiDp In QueryCampiDP
                        ' Each configured Iddp must already be in GenDPInit; otherwise FindIndex
                        ' returns -1, Item throws, and the Catch logs the error, leaving the
                        ' remaining rows unapplied.
                        Dim indice As Integer = GenDPInit.FindIndex(Function(x) x.DP.Equals(itm.Iddp))
                        Dim elemento As ClsDPVM = GenDPInit.Item(indice)
                        With elemento
                            ' Only a type of C, D or N replaces the template type; a missing or
                            ' other value keeps the template type.
                            If Not IsNothing(itm.Tipo) Then
                                Select Case itm.Tipo
                                    Case "C", "D", "N"
                                        .Tipo = itm.Tipo
                                End Select
                            End If

                            ' The value is reset from the configured type, so a row with an
                            ' unrecognised Tipo keeps the default value. For example, DP 120
                            ' configured as "N" changes from "C" with an empty string to "N" with
                            ' 0.
                            Select Case itm.Tipo
                                Case "C", "D"
                                    .Valore = String.Empty
                                Case "N"
                                    .Valore = 0
                            End Select

                            ' The description always comes from Deco, even when the type was not
                            ' accepted.
                            .Descrizione = itm.Deco
                        End With
                        ' ClsDPVM is a class, so the element was already changed in place; this
                        ' assignment stores the same reference.
                        GenDPInit.Item(indice) = elemento
                    Next
                End If
            End Using
        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure InizializzaGenDPErogante of clsGenDP", "", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Carica l'elenco delle DP relativo all'erogante passato sulla base di una lista e standardizza i valori delle stesse
    ''' </summary>
    Public Sub InizializzaGenDPErogante(ByVal ListaDP As List(Of Integer))
        Try
            Using Ctx As New APWCORRENTEContext(Parametri.ConnStringLav)
                ' Runs one query per listed DP instead of one per erogante, so rows for DPs
                ' outside the list are never read.
                For Each ind As Integer In ListaDP
                    Dim QueryCampiDP As IQueryable(Of ZCampiDp) = From x In Ctx.ZCampiDps
                                                                   Where x.CodErogante.Equals(CodErogante) And x.Iddp.Equals(ind)
                    If QueryCampiDP.Any Then
                        For Each itm As ZCampiDp In QueryCampiDP
                            ' The listed DPs were added to the template by
                            ' InizializzaGenDP(ListaDP), so the lookup finds them when that method
                            ' ran first with the same list.
                            Dim indice As Integer = GenDPInit.FindIndex(Function(x) x.DP.Equals(itm.Iddp))
                            Dim elemento As ClsDPVM = GenDPInit.Item(indice)
                            With elemento
                                If Not IsNothing(itm.Tipo) Then
                                    Select Case itm.Tipo
                                        Case "C", "D", "N"
                                            .Tipo = itm.Tipo
                                    End Select
                                End If

                                Select Case itm.Tipo
                                    Case "C", "D"
                                        .Valore = String.Empty
                                    Case "N"
                                        .Valore = 0
                                End Select

                                .Descrizione = itm.Deco
                            End With
                            GenDPInit.Item(indice) = elemento
                        Next
                    End If
                Next
            End Using
        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure InizializzaGenDPErogante of clsGenDP", "", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Carica l'elenco delle DP relativo all'utenze per l'erogante e il percipiente passato e ne riempe i valori avvaledosi degli archivi DP
    ''' </summary>
    Public Sub CaricaDPGen()
        Try
            ' GenDP is rebuilt on every load; cloning keeps the values written below out of the
            ' template, so the next load starts from the defaults again.
            GenDP.Clear()
            For Each elemento As ClsDPVM In GenDPInit
                GenDP.Add(elemento.Clone())
            Next

            Using Ctx As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim indice As Integer
                Dim elemento As ClsDPVM
                Dim anaDp As ZAnaDp
                Dim valoriStr As Object
                Dim valoriNum As Object

                ' DP 0 and DP 10 must be present in the template, which a list-based template
                ' includes only when they were listed.
                indice = GenDP.FindIndex(Function(x) x.DP.Equals(0))
                elemento = GenDP.Item(indice)
                elemento.Descrizione = "Codice percipiente"
                elemento.Valore = CodPercipiente
                GenDP.Item(indice) = elemento

                ' First throws if no ZAnaDps row exists for the pair; the Catch then logs the
                ' error, and GenDP keeps only the defaults plus DP 0.
                anaDp = Ctx.ZAnaDps.First(Function(x) x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodPercipiente))
                indice = GenDP.FindIndex(Function(x) x.DP.Equals(10))
                elemento = GenDP.Item(indice)
                elemento.Valore = anaDp.Cofi
                GenDP.Item(indice) = elemento

                valoriStr = Nothing
                ' 0 reads the permanent text table and 1 the elaborated one; the two row types
                ' differ, so the result is held as Object and CodDp and ValoreDp are resolved at
                ' run time by late binding.
                Select Case TipoArchivio
                    Case 0
                        valoriStr = From x In Ctx.ZTestiDpPers
                                    Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente)
                    Case 1
                        valoriStr = From x In Ctx.ZTestiDpElas
                                    Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente)
                End Select
                ' Text rows fill only C and D entries, and a row for an N entry is skipped; DP 10
                ' is text by default and its rows are applied after the Cofi, so a text row for DP
                ' 10 replaces it.
                For Each VarStr As Object In valoriStr
                    indice = GenDP.FindIndex(Function(x) x.DP.Equals(VarStr.CodDp))
                    elemento = GenDP.Item(indice)
                    Select Case elemento.Tipo
                        Case "C", "D"
                            elemento.Valore = VarStr.ValoreDp
                            GenDP.Item(indice) = elemento
                    End Select
                Next
                Select Case TipoArchivio
                    Case 0
                        valoriNum = From x In Ctx.ZNumDpPers
                                    Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente)
                    Case 1
                        valoriNum = From x In Ctx.ZNumDpElas
                                    Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente)
                End Select
                ' Numeric rows fill only N entries, so a number stored for a DP typed C or D is
                ' ignored.
                For Each VarNum As Object In valoriNum
                    indice = GenDP.FindIndex(Function(x) x.DP.Equals(VarNum.CodDp))
                    elemento = GenDP.Item(indice)
                    Select Case elemento.Tipo
                        Case "N"
                            elemento.Valore = VarNum.ValoreDp
                            GenDP.Item(indice) = elemento
                    End Select
                Next
            End Using


        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure CaricaGenDP of clsGenDP", "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Carica l'elenco delle DP relativo all'utenze e al percipiente passato e ne riempe i valori avvaledosi degli archivi DP
    ''' </summary>
    ''' <param name="CodErogante">IN. Codice erogante</param>
    ''' <param name="CodPercipiente">IN. Codice del percipiente.</param>
    ''' <param name="TipoArchivio">IN. Se Elaborato gli archivi DP elaborati, se Permanente gli archivi DP permanenti</param>
    Public Sub CaricaDPGen(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal TipoArchivio As TipoArch)
        Try
            ' Rebuilds the full template, replacing any list-based one, before the parameters are
            ' applied.
            InizializzaGenDP()
            ' Field types and descriptions are read for the employer passed in, and the instance
            ' code is put back afterwards. The queries below use the parameters, which shadow the
            ' properties.
            Dim CodEroganteIstanza As Integer = m_CodErogante
            m_CodErogante = CodErogante
            InizializzaGenDPErogante()
            m_CodErogante = CodEroganteIstanza
            GenDP.Clear()
            For Each elemento As ClsDPVM In GenDPInit
                GenDP.Add(elemento.Clone())
            Next

            Using Ctx As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim indice As Integer
                Dim elemento As ClsDPVM
                Dim anaDp As ZAnaDp
                Dim valoriStr As Object
                Dim valoriNum As Object

                ' Unlike the parameterless overload, the instance CodPercipiente and TipoArchivio
                ' stay unchanged, while GenDP and GenDPInit are overwritten.
                indice = GenDP.FindIndex(Function(x) x.DP.Equals(0))
                elemento = GenDP.Item(indice)
                elemento.Descrizione = "Codice percipiente"
                elemento.Valore = CodPercipiente
                GenDP.Item(indice) = elemento

                anaDp = Ctx.ZAnaDps.First(Function(x) x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodPercipiente))
                indice = GenDP.FindIndex(Function(x) x.DP.Equals(10))
                elemento = GenDP.Item(indice)
                elemento.Valore = anaDp.Cofi
                GenDP.Item(indice) = elemento

                valoriStr = Nothing
                ' Compares the archive kind with the enum members, whose values 0 and 1 are the
                ' ones the other overload tests directly.
                Select Case TipoArchivio
                    Case TipoArch.Permanente
                        valoriStr = From x In Ctx.ZTestiDpPers
                                    Where x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodPercipiente)
                    Case TipoArch.Elaborato
                        valoriStr = From x In Ctx.ZTestiDpElas
                                    Where x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodPercipiente)
                End Select
                For Each VarStr As Object In valoriStr
                    indice = GenDP.FindIndex(Function(x) x.DP.Equals(VarStr.CodDp))
                    elemento = GenDP.Item(indice)
                    Select Case elemento.Tipo
                        Case "C", "D"
                            elemento.Valore = VarStr.ValoreDp
                            GenDP.Item(indice) = elemento
                    End Select
                Next
                Select Case TipoArchivio
                    Case TipoArch.Permanente
                        valoriNum = From x In Ctx.ZNumDpPers
                                    Where x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodPercipiente)
                    Case TipoArch.Elaborato
                        valoriNum = From x In Ctx.ZNumDpElas
                                    Where x.CodErogante.Equals(CodErogante) And x.CodDipendente.Equals(CodPercipiente)
                End Select
                For Each VarNum As Object In valoriNum
                    indice = GenDP.FindIndex(Function(x) x.DP.Equals(VarNum.CodDp))
                    elemento = GenDP.Item(indice)
                    Select Case elemento.Tipo
                        Case "N"
                            elemento.Valore = VarNum.ValoreDp
                            GenDP.Item(indice) = elemento
                    End Select
                Next
            End Using

        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure CaricaGenDP of clsGenDP", "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Carica l'elenco delle DP relativo all'utenze e al percipiente passato e ne riempe i valori avvaledosi degli archivi DP
    ''' </summary>
    ''' <param name="ListaDP">IN. Lista delle variabili DP che si vogliono utilizzare</param>
    Public Sub CaricaDPGen(ByVal ListaDP As List(Of Integer))
        Try
            ' Only values are loaded here; DP 0 and DP 10 keep their template defaults, unlike in
            ' the other overloads.
            GenDP.Clear()
            For Each elemento As ClsDPVM In GenDPInit
                GenDP.Add(elemento.Clone())
            Next

            Dim indice As Integer
            Dim valoriStr As List(Of ZTestiDpPer)
            Dim valoriStrEla As List(Of ZTestiDpEla)
            Dim valoriNum As List(Of ZNumDpPer)
            Dim valoriNumEla As List(Of ZNumDpEla)
            Using Ctx As New APWCORRENTEContext(Parametri.ConnStringLav)
                Select Case TipoArchivio
                    Case TipoArch.Permanente
                        ' ListaDP.Contains becomes an IN filter in the database query, and ToList
                        ' brings the rows into memory for the FindIndex lookups.
                        valoriStr = (From x In Ctx.ZTestiDpPers
                                     Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente) And ListaDP.Contains(x.CodDp)).ToList

                        ' Entries are walked in template order, and each takes the first matching
                        ' row; entries with no row, or outside ListaDP, keep their defaults.
                        ' Changing elements inside For Each is allowed because the list itself is
                        ' not modified.
                        For Each elemento As ClsDPVM In GenDP
                            Select Case elemento.Tipo
                                Case "C", "D"
                                    indice = valoriStr.FindIndex(Function(x) x.CodDp.Equals(elemento.DP))
                                    If indice >= 0 Then
                                        elemento.Valore = valoriStr.Item(indice).ValoreDp
                                    End If
                            End Select
                        Next
                    Case TipoArch.Elaborato
                        valoriStrEla = (From x In Ctx.ZTestiDpElas
                                        Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente) And ListaDP.Contains(x.CodDp)).ToList

                        For Each elemento As ClsDPVM In GenDP
                            Select Case elemento.Tipo
                                Case "C", "D"
                                    indice = valoriStrEla.FindIndex(Function(x) x.CodDp.Equals(elemento.DP))
                                    If indice >= 0 Then
                                        elemento.Valore = valoriStrEla.Item(indice).ValoreDp
                                    End If
                            End Select
                        Next
                End Select
                ' Numeric rows fill only N entries; with TMP or VM neither Select Case matches, so
                ' GenDP holds only the cloned defaults.
                Select Case TipoArchivio
                    Case TipoArch.Permanente
                        valoriNum = (From x In Ctx.ZNumDpPers
                                     Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente) And ListaDP.Contains(x.CodDp)).ToList

                        For Each elemento As ClsDPVM In GenDP
                            Select Case elemento.Tipo
                                Case "N"
                                    indice = valoriNum.FindIndex(Function(x) x.CodDp.Equals(elemento.DP))
                                    If indice >= 0 Then
                                        elemento.Valore = valoriNum.Item(indice).ValoreDp
                                    End If
                            End Select
                        Next
                    Case TipoArch.Elaborato
                        valoriNumEla = (From x In Ctx.ZNumDpElas
                                        Where x.CodErogante.Equals(Me.CodErogante) And x.CodDipendente.Equals(Me.CodPercipiente) And ListaDP.Contains(x.CodDp)).ToList

                        For Each elemento As ClsDPVM In GenDP
                            Select Case elemento.Tipo
                                Case "N"
                                    indice = valoriNumEla.FindIndex(Function(x) x.CodDp.Equals(elemento.DP))
                                    If indice >= 0 Then
                                        elemento.Valore = valoriNumEla.Item(indice).ValoreDp
                                    End If
                            End Select
                        Next
                End Select
            End Using


        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure CaricaDPGen of clsGenDP", "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Restituisce l'elemento dell'elenco corrispondente alla DP passata
    ''' </summary>
    Public Function CercaElemento(ByVal DP As Integer) As ClsDPVM
        ' First throws InvalidOperationException when DP is not in GenDP, for example before any
        ' load has run.
        Return GenDP.First(Function(x) x.DP.Equals(DP))
    End Function

    ''' <summary>
    ''' One DP field holds its number, a value (a string for C and D, a number for N), a type code
    ''' and a description; only InsDPVM reads Operazione and TipoArchivio, to choose the update and
    ''' the target table.
    ''' </summary>
    Public Class ClsDPVM
        Public DP As Integer
        Public Valore As Object
        Public Tipo As String
        Public Descrizione As String
        Public Operazione As String
        Public TipoArchivio As TipoArch
        ''' <summary>
        ''' Shallow copy; the loading methods replace Valore rather than change it, so a clone's new
        ''' value does not reach the template entry.
        ''' </summary>
        Public Function Clone()
            Return MemberwiseClone()
        End Function
        ''' <summary>
        ''' Returns a Boolean typed as Object: for C and D it is True when Valore is not empty, for
        ''' N True when Valore is non-zero, and False for any other type; for example, N with 0.0
        ''' gives False.
        ''' </summary>
        Public ReadOnly Property Valorizzato As Object
            Get
                Dim Val As Boolean
                Select Case Me.Tipo
                    Case "C", "D"
                        Val = If(Me.Valore <> "", True, False)
                    Case "N"
                        Val = If(Me.Valore <> 0, True, False)
                End Select
                Return Val
            End Get
        End Property
    End Class

    ''' <summary>
    ''' As a structure field it needs no instantiation, so the constructors can assign ConnStringLav
    ''' directly.
    ''' </summary>
    Private Structure SParametri
        Dim ConnStringLav As String
    End Structure

    ''' <summary>
    ''' Members have the implicit values 0 to 3; Permanente and Elaborato select the DP tables, VM
    ''' selects ZVarDps in InsDPVM, and no method here handles TMP.
    ''' </summary>
    Public Enum TipoArch
        Permanente
        Elaborato
        TMP
        VM
    End Enum

    ''' <summary>
    ''' Writes elements to five tables, grouped by each element's TipoArchivio and, except for VM,
    ''' by its type; all changes go through one context and a single SaveChanges, so on any
    ''' exception nothing is saved and the result is False.
    ''' </summary>
    Public Function InsDPVM(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal lDPVM As List(Of ClsDPVM)) As Boolean
        Dim Esito As Boolean = False
        Try
            Using Ctx As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim elementoVar As List(Of ZVarDp)
                Dim elementoStr As List(Of ZTestiDpPer)
                Dim elementoNum As List(Of ZNumDpPer)
                Dim elementoNumEla As List(Of ZNumDpEla)
                Dim elementoStrEla As List(Of ZTestiDpEla)

                ' VM elements go to ZVarDps whatever their Tipo, with CodVm matched to the
                ' element's DP.
                Dim QueryVarDp = From x In lDPVM
                                 Where x.TipoArchivio.Equals(TipoArch.VM)

                If QueryVarDp.Any Then
                    ' The pair's existing rows are read once and then matched in memory.
                    elementoVar = (From m In Ctx.ZVarDps
                                   Where m.CodErogante.Equals(CodErogante) And m.CodDipendente.Equals(CodPercipiente)).ToList

                    For Each itm As ClsGenDPVM.ClsDPVM In QueryVarDp
                        Dim AnaEla As ZVarDp = elementoVar.FirstOrDefault(Function(x) x.CodVm.Equals(itm.DP))
                        If IsNothing(AnaEla) Then
                            AnaEla = New ZVarDp
                            AnaEla.CodErogante = CodErogante
                            AnaEla.CodDipendente = CodPercipiente
                            AnaEla.CodVm = itm.DP
                            AnaEla.ValoreVm = 0
                            Ctx.ZVarDps.Add(AnaEla)
                            ' Adding the new row to the local list lets a later element with the
                            ' same DP in this call find it and build on its value.
                            elementoVar.Add(AnaEla)
                        End If

                        Select Case itm.Operazione
                            Case ""
                                AnaEla.ValoreVm = CDbl(itm.Valore)
                            Case "I"
                                AnaEla.ValoreVm += CDbl(itm.Valore)
                            Case "D"
                                AnaEla.ValoreVm -= CDbl(itm.Valore)
                        End Select
                        ' VM values are kept to 2 decimals, while the numeric DP values below are
                        ' kept to 5.
                        AnaEla.ValoreVm = Math.Round(CDbl(AnaEla.ValoreVm), 2)
                        'Controllo di 0
                        If AnaEla.ValoreVm = 0 Then
                            ' A zero result deletes the row; removing a row added in this call
                            ' detaches it, so nothing is inserted.
                            Ctx.ZVarDps.Remove(AnaEla)
                        End If
                    Next
                End If

                ' Permanent and elaborated elements need a Tipo, since Equals is called on it; N
                ' elements go to the ZNum tables and all others to the ZTesti tables.
                Dim QueryNumePer = From x In lDPVM
                                   Where x.TipoArchivio.Equals(TipoArch.Permanente) AndAlso x.Tipo.Equals("N")

                If QueryNumePer.Any Then
                    elementoNum = (From m In Ctx.ZNumDpPers
                                   Where m.CodErogante.Equals(CodErogante) And m.CodDipendente.Equals(CodPercipiente)).ToList

                    For Each itm As ClsGenDPVM.ClsDPVM In QueryNumePer
                        ' Unlike in the VM group, a new row is not added to elementoNum, so each
                        ' lookup here sees only rows loaded from the database.
                        Dim AnaNum As ZNumDpPer = elementoNum.FirstOrDefault(Function(x) x.CodDp.Equals(itm.DP))
                        If IsNothing(AnaNum) Then
                            AnaNum = New ZNumDpPer
                            AnaNum.CodErogante = CodErogante
                            AnaNum.CodDipendente = CodPercipiente
                            AnaNum.CodDp = itm.DP
                            AnaNum.ValoreDp = 0
                            Ctx.ZNumDpPers.Add(AnaNum)
                        End If

                        Select Case itm.Operazione
                            Case ""
                                AnaNum.ValoreDp = CDbl(itm.Valore)
                            Case "I"
                                AnaNum.ValoreDp += CDbl(itm.Valore)
                            Case "D"
                                AnaNum.ValoreDp -= CDbl(itm.Valore)
                        End Select
                        ' Rounding happens before the zero test, so for example 0.000001 becomes 0
                        ' and the row is removed.
                        AnaNum.ValoreDp = Math.Round(CDbl(AnaNum.ValoreDp), 5)
                        'Controllo di 0
                        If AnaNum.ValoreDp = 0 Then
                            Ctx.ZNumDpPers.Remove(AnaNum)
                        End If
                    Next
                End If

                ' Applies the same rules as the permanent numeric group, but to ZNumDpElas.
                Dim QueryNumEla = From x In lDPVM
                                  Where x.TipoArchivio.Equals(TipoArch.Elaborato) AndAlso x.Tipo.Equals("N")

                If QueryNumEla.Any Then
                    elementoNumEla = (From m In Ctx.ZNumDpElas
                                      Where m.CodErogante.Equals(CodErogante) And m.CodDipendente.Equals(CodPercipiente)).ToList

                    For Each itm As ClsGenDPVM.ClsDPVM In QueryNumEla
                        Dim AnaNumEla As ZNumDpEla = elementoNumEla.FirstOrDefault(Function(x) x.CodDp.Equals(itm.DP))
                        If IsNothing(AnaNumEla) Then
                            AnaNumEla = New ZNumDpEla
                            AnaNumEla.CodErogante = CodErogante
                            AnaNumEla.CodDipendente = CodPercipiente
                            AnaNumEla.CodDp = itm.DP
                            AnaNumEla.ValoreDp = 0
                            Ctx.ZNumDpElas.Add(AnaNumEla)
                        End If

                        Select Case itm.Operazione
                            Case ""
                                AnaNumEla.ValoreDp = CDbl(itm.Valore)
                            Case "I"
                                AnaNumEla.ValoreDp += CDbl(itm.Valore)
                            Case "D"
                                AnaNumEla.ValoreDp -= CDbl(itm.Valore)
                        End Select
                        AnaNumEla.ValoreDp = Math.Round(CDbl(AnaNumEla.ValoreDp), 5)
                        'Controllo di 0
                        If AnaNumEla.ValoreDp = 0 Then
                            Ctx.ZNumDpElas.Remove(AnaNumEla)
                        End If
                    Next
                End If


                ' Text elements always overwrite the stored value; Operazione is not used in the
                ' text groups.
                Dim QueryStrPer = From x In lDPVM
                                  Where x.TipoArchivio.Equals(TipoArch.Permanente) AndAlso Not x.Tipo.Equals("N")

                If QueryStrPer.Any Then
                    elementoStr = (From m In Ctx.ZTestiDpPers
                                   Where m.CodErogante.Equals(CodErogante) And m.CodDipendente.Equals(CodPercipiente)).ToList

                    For Each itm As ClsGenDPVM.ClsDPVM In QueryStrPer
                        Dim AnaStr As ZTestiDpPer = elementoStr.FirstOrDefault(Function(x) x.CodDp.Equals(itm.DP))
                        If IsNothing(AnaStr) Then
                            AnaStr = New ZTestiDpPer
                            AnaStr.CodErogante = CodErogante
                            AnaStr.CodDipendente = CodPercipiente
                            AnaStr.CodDp = itm.DP
                            AnaStr.ValoreDp = String.Empty
                            Ctx.ZTestiDpPers.Add(AnaStr)
                        End If

                        AnaStr.ValoreDp = itm.Valore

                        ' An empty value deletes the row, as a zero does for numeric values.
                        If AnaStr.ValoreDp = String.Empty Then
                            Ctx.ZTestiDpPers.Remove(AnaStr)
                        End If
                    Next
                End If

                ' Applies the same rules as the permanent text group, but to ZTestiDpElas.
                Dim QueryStrEla = From x In lDPVM
                                  Where x.TipoArchivio.Equals(TipoArch.Elaborato) AndAlso Not x.Tipo.Equals("N")

                If QueryStrEla.Any Then
                    elementoStrEla = (From m In Ctx.ZTestiDpElas
                                      Where m.CodErogante.Equals(CodErogante) And m.CodDipendente.Equals(CodPercipiente)).ToList

                    For Each itm As ClsGenDPVM.ClsDPVM In QueryStrEla
                        Dim AnaStrEla As ZTestiDpEla = elementoStrEla.FirstOrDefault(Function(x) x.CodDp.Equals(itm.DP))
                        If IsNothing(AnaStrEla) Then
                            AnaStrEla = New ZTestiDpEla
                            AnaStrEla.CodErogante = CodErogante
                            AnaStrEla.CodDipendente = CodPercipiente
                            AnaStrEla.CodDp = itm.DP
                            AnaStrEla.ValoreDp = String.Empty
                            Ctx.ZTestiDpElas.Add(AnaStrEla)
                        End If

                        AnaStrEla.ValoreDp = itm.Valore

                        If AnaStrEla.ValoreDp = String.Empty Then
                            Ctx.ZTestiDpElas.Remove(AnaStrEla)
                        End If
                    Next
                End If
                ' Reached only if every group ran without error, and Esito becomes True only after
                ' the save succeeds.
                Ctx.SaveChanges()
                Esito = True
            End Using
        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure InsDPVM of clsGenDP", "", "", "")
            Esito = False
        End Try
        Return Esito
    End Function
End Class
