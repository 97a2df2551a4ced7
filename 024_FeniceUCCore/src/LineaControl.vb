''' <summary>
''' Separator line drawn across the control, horizontal or vertical, in ColoreLinea and
''' SpessoreLinea pixels; the background may be transparent.
''' </summary>
Public Class LineaControl
    Inherits Control

    ''' <summary>
    ''' Chooses the control edge the line runs along: the top edge for horizontal, the left edge for
    ''' vertical.
    ''' </summary>
    Public Enum OrientamentoLinea
        Orizzontale
        Verticale
    End Enum

    ''' <summary>
    ''' Defaults are a black line one pixel thick, running horizontally.
    ''' </summary>
    Private mColoreLinea As Color = Color.Black
    Private mSpessoreLinea As Integer = 1
    Private mOrientamento As OrientamentoLinea = OrientamentoLinea.Orizzontale

    Public Sub New()
        ' ResizeRedraw repaints the whole control on resize, so the line always spans the new
        ' width or height. SupportsTransparentBackColor lets BackColor be Transparent.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property ColoreLinea As Color
        Get
            Return mColoreLinea
        End Get
        Set(value As Color)
            mColoreLinea = value
            ' The control is invalidated so that the new colour is drawn at once.
            Invalidate()
        End Set
    End Property

    Public Property SpessoreLinea As Integer
        Get
            Return mSpessoreLinea
        End Get
        Set(value As Integer)
            mSpessoreLinea = value
            Invalidate()
        End Set
    End Property

    Public Property Orientamento As OrientamentoLinea
        Get
            Return mOrientamento
        End Get
        Set(value As OrientamentoLinea)
            mOrientamento = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using b As New SolidBrush(mColoreLinea)
            If mOrientamento = OrientamentoLinea.Orizzontale Then
                ' The line is a band along the top. For example, a control 200 wide with
                ' SpessoreLinea 3 fills the rectangle 0,0,200,3, and any part taller than the
                ' control is clipped.
                e.Graphics.FillRectangle(b, 0, 0, Width, mSpessoreLinea)
            Else
                ' The line is a band of SpessoreLinea pixels down the left edge, the full height
                ' of the control.
                e.Graphics.FillRectangle(b, 0, 0, mSpessoreLinea, Height)
            End If
        End Using
    End Sub
End Class
