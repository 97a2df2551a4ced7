Imports System.Reflection

' A host of the ElnoRen controls, doing what the host program does through COM: it creates the
' control named on the command line, sets its properties (the connection first), calls its methods
' (Init with the host's parameters, a load, a job) and shows it on a form. Events, results and the
' properties named alone are written out, and again after each event of the control and when its window closes.
' Later commands (the host's own buttons: save, delete, ...) are read from standard input, one a line.
'   ElnoRenHost.exe CONTROL [PROPERTY=VALUE ...] [METHOD:ARG,ARG,... ...] [PROPERTY ...]
'   ElnoRenHost.exe IoSelezione "ParametriConnessione=Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=sa;Password=x" Init:1,0,true
Module Host

    Sub Main(ByVal args As String())
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: ElnoRenHost.exe CONTROL [PROPERTY=VALUE ...] [METHOD:ARG,ARG,... ...] [PROPERTY ...]")
            Environment.Exit(2)
        End If
        Application.EnableVisualStyles()
        Dim ctl As Control = DirectCast(Activator.CreateInstance(GetType(ElnoRen.cntComune).Assembly.GetType("ElnoRen." & args(0), True, True)), Control)
        Dim nomi As String() = args.Skip(1).Where(Function(c) c.IndexOfAny({"="c, ":"c}) < 0 AndAlso Proprieta(ctl, c) IsNot Nothing).ToArray()
        For Each ev As EventInfo In ctl.GetType().GetEvents(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            Dim nome As String = ev.Name
            Dim p = ev.EventHandlerType.GetMethod("Invoke").GetParameters().Select(Function(x) Expressions.Expression.Parameter(x.ParameterType)).ToArray()
            Dim scrivi As Action(Of Object()) = Sub(valori)
                                                    Console.WriteLine("event " & nome & "(" & String.Join(", ", valori) & ")")
                                                    ScriviProprieta(ctl, nomi)
                                                End Sub
            Dim corpo = Expressions.Expression.Invoke(Expressions.Expression.Constant(scrivi),
                Expressions.Expression.NewArrayInit(GetType(Object), p.Select(Function(x) Expressions.Expression.Convert(x, GetType(Object)))))
            ev.AddEventHandler(ctl, Expressions.Expression.Lambda(ev.EventHandlerType, corpo, p).Compile())
        Next
        Dim f As New Form With {.Text = "ElnoRen - " & args(0), .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
        f.Controls.Add(ctl)
        AddHandler f.Shown, Sub()
                                Esegui(ctl, args.Skip(1))
                                Dim leggi As New Threading.Thread(Sub()
                                                                      Dim riga As String = Console.ReadLine()
                                                                      Do Until riga Is Nothing
                                                                          Dim c As String = riga
                                                                          f.Invoke(Sub() Esegui(ctl, {c}))
                                                                          riga = Console.ReadLine()
                                                                      Loop
                                                                  End Sub) With {.IsBackground = True}
                                leggi.Start()
                            End Sub
        AddHandler f.FormClosed, Sub() ScriviProprieta(ctl, nomi)
        Application.Run(f)
    End Sub

    ''' <summary>PROPERTY=VALUE sets a property, METHOD:ARGS calls a method (omitted optional arguments take their defaults).</summary>
    Private Sub Esegui(ByVal ctl As Control, ByVal comandi As IEnumerable(Of String))
        For Each c As String In comandi
            Dim uguale As Integer = c.IndexOf("="c), duePunti As Integer = c.IndexOf(":"c)
            If uguale > 0 AndAlso (duePunti < 0 OrElse uguale < duePunti) Then
                Dim p As PropertyInfo = Proprieta(ctl, c.Substring(0, uguale))
                If p Is Nothing Then Console.WriteLine(c.Substring(0, uguale) & ": no such property") : Continue For
                p.SetValue(ctl, Converti(c.Substring(uguale + 1), p.PropertyType))
            ElseIf duePunti < 0 AndAlso Proprieta(ctl, c) IsNot Nothing Then
                ScriviProprieta(ctl, {c})
            Else
                Dim nome As String = If(duePunti < 0, c, c.Substring(0, duePunti))
                Dim m As MethodInfo = ctl.GetType().GetMethods().Where(Function(x) String.Equals(x.Name, nome, StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(x) x.GetParameters().Length).First()
                ' the last argument takes the rest (a connection string holds commas)
                Dim valori As String() = If(duePunti < 0, New String() {}, c.Substring(duePunti + 1).Split(New Char() {","c}, Math.Max(1, m.GetParameters().Length)))
                Dim pars = m.GetParameters()
                Dim argomenti = pars.Select(Function(x, i) If(i < valori.Length, Converti(valori(i), x.ParameterType), x.DefaultValue)).ToArray()
                Try
                    Dim r As Object = m.Invoke(ctl, argomenti)
                    If m.ReturnType IsNot GetType(Void) Then Console.WriteLine(nome & " = " & String.Join(", ", If(TryCast(r, Array)?.Cast(Of Object)(), {r})))
                Catch ex As TargetInvocationException
                    Console.WriteLine(nome & ": " & ex.InnerException.Message)
                End Try
            End If
        Next
    End Sub

    Private Function Proprieta(ByVal ctl As Control, ByVal nome As String) As PropertyInfo
        Return ctl.GetType().GetProperty(nome, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase Or BindingFlags.DeclaredOnly)
    End Function

    ''' <summary>Writes the named properties, an array's items joined.</summary>
    Private Sub ScriviProprieta(ByVal ctl As Control, ByVal nomi As IEnumerable(Of String))
        For Each n As String In nomi
            Dim v As Object = Proprieta(ctl, n).GetValue(ctl)
            Console.WriteLine(n & " = " & String.Join(", ", If(TryCast(v, Array)?.Cast(Of Object)(), {v})))
        Next
    End Sub

    ''' <summary>A value for a parameter or property; an array's items are separated by |.</summary>
    Private Function Converti(ByVal valore As String, ByVal tipo As Type) As Object
        If tipo.IsByRef Then tipo = tipo.GetElementType()
        If tipo.IsArray Then
            Dim parti As String() = valore.Split("|"c)
            Dim a As Array = Array.CreateInstance(tipo.GetElementType(), parti.Length)
            For i As Integer = 0 To parti.Length - 1 : a.SetValue(Converti(parti(i), tipo.GetElementType()), i) : Next
            Return a
        End If
        Return Convert.ChangeType(valore, tipo, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
