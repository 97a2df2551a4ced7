Imports System.Reflection
Imports APPArchiviazione

' A host of the APPArchiviazione calls, doing what the calling program does: it passes the connection
' (the archive catalog) and the parameters to the clsArchiviazione call named on the command line, or
' sets the properties of a clsInviaMail and calls InviaMail, and writes out the result.
'   APPArchiviazioneHost.exe METHOD CONNECTION [ARG ...]      (a call of clsArchiviazione; omitted optional arguments take their defaults)
'   APPArchiviazioneHost.exe InviaMail [PROPERTY=VALUE ...]   (clsInviaMail)
'   APPArchiviazioneHost.exe APPEstraiFile "Data Source=127.0.0.1;Initial Catalog=APWARCH1;User ID=sa;Password=x" 1 /tmp/estratti 2
Module Host

    Sub Main(ByVal args As String())
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: APPArchiviazioneHost.exe METHOD CONNECTION [ARG ...] | InviaMail [PROPERTY=VALUE ...]")
            Environment.Exit(2)
        End If
        Try
            If String.Equals(args(0), "InviaMail", StringComparison.OrdinalIgnoreCase) Then
                Dim mail As New clsInviaMail
                For Each c As String In args.Skip(1)
                    Dim p As PropertyInfo = GetType(clsInviaMail).GetProperty(c.Substring(0, c.IndexOf("="c)), BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                    p.SetValue(mail, Converti(c.Substring(c.IndexOf("="c) + 1), p.PropertyType))
                Next
                mail.InviaMail()
                Console.WriteLine("InviaMail: sent to " & mail.MailDestinatario)
            Else
                Dim m As MethodInfo = GetType(clsArchiviazione).GetMethod(args(0), BindingFlags.Public Or BindingFlags.Static Or BindingFlags.IgnoreCase)
                Dim valori As String() = args.Skip(1).ToArray()
                Dim argomenti = m.GetParameters().Select(Function(x, i) If(i < valori.Length, Converti(valori(i), x.ParameterType), x.DefaultValue)).ToArray()
                Dim r As Object = m.Invoke(Nothing, argomenti)
                Console.WriteLine(m.Name & If(m.ReturnType Is GetType(Void), ": done", " = " & CStr(r)))
            End If
        Catch ex As Exception
            Console.WriteLine(args(0) & ": " & If(TryCast(ex, TargetInvocationException)?.InnerException, ex).Message)
            Environment.Exit(1)
        End Try
    End Sub

    Private Function Converti(ByVal valore As String, ByVal tipo As Type) As Object
        Return Convert.ChangeType(valore, tipo, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
