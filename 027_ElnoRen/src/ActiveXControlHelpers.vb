' Helpers the COM-visible controls share with their host: OLE colours, the focus and validation
' wiring of child controls. (The interop toolkit module the controls were written against is not
' to be had; these are the members they call.)
Friend Module ActiveXControlHelpers

    ''' <summary>The system colours by their OLE index (&amp;H800000nn), as .NET's ColorTranslator.FromOle reads them.</summary>
    Private ReadOnly ColoriDiSistema As KnownColor() = {KnownColor.ScrollBar, KnownColor.Desktop, KnownColor.ActiveCaption,
        KnownColor.InactiveCaption, KnownColor.Menu, KnownColor.Window, KnownColor.WindowFrame, KnownColor.MenuText,
        KnownColor.WindowText, KnownColor.ActiveCaptionText, KnownColor.ActiveBorder, KnownColor.InactiveBorder,
        KnownColor.AppWorkspace, KnownColor.Highlight, KnownColor.HighlightText, KnownColor.Control, KnownColor.ControlDark,
        KnownColor.GrayText, KnownColor.ControlText, KnownColor.InactiveCaptionText, KnownColor.ControlLightLight,
        KnownColor.ControlDarkDark, KnownColor.ControlLight, KnownColor.InfoText, KnownColor.Info}

    ''' <summary>An OLE colour (as a COM host passes it) as a Color.</summary>
    Friend Function GetColorFromOleColor(ByVal oleColor As Integer) As Color
        ' Mono's FromOle reads a system colour as an RGB value (button face came out black).
        If oleColor < 0 AndAlso (oleColor And &HFFFFFF) < ColoriDiSistema.Length Then Return Color.FromKnownColor(ColoriDiSistema(oleColor And &HFFFFFF))
        Return ColorTranslator.FromOle(oleColor)
    End Function

    ''' <summary>A Color as the OLE colour a COM host reads.</summary>
    Friend Function GetOleColorFromColor(ByVal inColor As Color) As Integer
        Return ColorTranslator.ToOle(inColor)
    End Function

    ''' <summary>Hooks handler to the LostFocus of the control and of every child it holds, so the
    ''' user control can raise its own Leave/Validating when the focus leaves it from a child.</summary>
    Friend Sub WireUpHandlers(ByVal ctl As Control, ByVal ValidationHandler As EventHandler)
        If ctl Is Nothing Then Return
        AddHandler ctl.LostFocus, ValidationHandler
        For Each child As Control In ctl.Controls
            WireUpHandlers(child, ValidationHandler)
        Next
    End Sub

    ''' <summary>When the user control itself loses the focus while it still holds it inside, the
    ''' focus goes back to the child that had it.</summary>
    Friend Sub HandleFocus(ByVal f As UserControl)
        If f.ContainsFocus AndAlso f.ActiveControl IsNot Nothing AndAlso Not f.ActiveControl.Focused Then
            f.ActiveControl.Focus()
        End If
    End Sub

End Module
