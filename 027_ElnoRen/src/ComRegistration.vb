Imports Microsoft.Win32
Imports System.Runtime.InteropServices

' COM registration of the controls as ActiveX controls: called by their ComRegisterFunction /
' ComUnregisterFunction when the assembly is registered for COM (regasm), it adds (removes) the
' keys under HKCR\CLSID\{ClassId} that let a host site the class as a control.
Friend Module ComRegistration

    Friend Sub RegisterControl(ByVal t As Type)
        Using k As RegistryKey = Registry.ClassesRoot.CreateSubKey("CLSID\" & t.GUID.ToString("B"))
            k.CreateSubKey("Control").Close()
            Using m As RegistryKey = k.CreateSubKey("MiscStatus")
                ' OLEMISC_RECOMPOSEONRESIZE | CANTLINKINSIDE | INSIDEOUT | ACTIVATEWHENVISIBLE | SETCLIENTSITEFIRST
                m.SetValue("", "131457")
            End Using
            Using tl As RegistryKey = k.CreateSubKey("TypeLib")
                tl.SetValue("", Marshal.GetTypeLibGuidForAssembly(t.Assembly).ToString("B"))
            End Using
            Dim major, minor As Integer
            Marshal.GetTypeLibVersionForAssembly(t.Assembly, major, minor)
            Using v As RegistryKey = k.CreateSubKey("Version")
                v.SetValue("", major & "." & minor)
            End Using
        End Using
    End Sub

    Friend Sub UnregisterControl(ByVal t As Type)
        Using k As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\" & t.GUID.ToString("B"), True)
            If k Is Nothing Then Return
            For Each n As String In New String() {"Control", "MiscStatus", "TypeLib", "Version"}
                k.DeleteSubKey(n, False)
            Next
        End Using
    End Sub

End Module
