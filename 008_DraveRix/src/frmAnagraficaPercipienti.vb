Imports EvmeLin.Models
Imports APWEntityEXT

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Dim at class level makes this field and the ones below Private, unlike the Friend controls
    ''' above, so only code of this class can reach them.
    ''' </summary>
    Dim mComune As RsComuniQ
    ''' <summary>
    ''' Items are typed Object, so using a member of an item needs a cast to its real type, and a
    ''' wrong cast fails only at run time. Like the two lists below, the field is Nothing rather
    ''' than an empty list until something assigns it, so code that reads it first must check for
    ''' Nothing.
    ''' </summary>
    Dim ListaDati As List(Of Object)

    ' Definizione delle istanze delle classi

    ''' <summary>
    ''' This field starts as Nothing until assigned.
    ''' </summary>
    Dim cDPVM As ClsGenDPVM
    Dim Parametri As Variabili.SParametri

    ''' <summary>
    ''' Callers subscribe with AddHandler or a WithEvents field to learn that the form has closed.
    ''' RaiseEvent with no subscriber does nothing. With subscribers, the handlers run one after
    ''' another on the raising thread before RaiseEvent returns.
    ''' </summary>
    Public Event FormChiusa As FormChiusaEventHandler

End Class
