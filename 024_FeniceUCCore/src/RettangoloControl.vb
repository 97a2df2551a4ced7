''' <summary>
''' Frame drawn along the control's edges in ColoreLinea and SpessoreLinea pixels; the background
''' may be transparent.
''' </summary>
Public Class RettangoloControl
    Inherits Control

    ''' <summary>
    ''' Defaults are a black frame one pixel thick.
    ''' </summary>
    Private mColoreLinea As Color = Color.Black
    Private mSpessoreLinea As Integer = 1

    Public Sub New()
        ' ResizeRedraw redraws the frame when the control is resized. Without it, stale edges
        ' would stay on screen.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property ColoreLinea As Color
        Get
            Return mColoreLinea
        End Get
        Set(value As Color)
            mColoreLinea = value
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

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using p As New Pen(mColoreLinea, mSpessoreLinea)
            ' Inset alignment keeps a thick pen inside the bounds, so no part of the frame is
            ' clipped.
            p.Alignment = Drawing2D.PenAlignment.Inset
            ' DrawRectangle covers width+1 by height+1 pixels, hence the -1. A 100x50 control gets
            ' a frame on pixels 0 to 99 and 0 to 49.
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class
