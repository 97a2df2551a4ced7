''' <summary>
''' Request body for issuing a document. Property names keep the service's snake_case, because the
''' serializer uses them as field names unless they are mapped otherwise.
''' </summary>
Public Class DocumentoEmessoV2
    Public Property type As String = String.Empty
    Public Property numeration As String = String.Empty
    Public Property subject As String = String.Empty
    Public Property visible_subject As String = String.Empty

    ''' <summary>
    ''' Permette di specificare il netto della singola fattura.
    ''' Se emessa da paese diverso dall'Italia, il totale non deve comprendere l'IVA.
    ''' Richiesto.
    ''' </summary>
    Public Property amount_net As Decimal

    ''' <summary>
    ''' Permette di specificare il valore dell'IVA
    ''' </summary>
    Public Property amount_vat As Decimal

    ''' <summary>
    ''' Permette di indicare l'importo già pagato per l'intero documento
    ''' </summary>
    Public Property amount_due As Double
    Public Property amount_due_discount As Integer
    ''' <summary>
    ''' Nested objects and lists are created up front, so a new instance can be filled without
    ''' Nothing checks.
    ''' </summary>
    Public Property entity As New EntityClass
    ''' <summary>
    ''' Bracketed because Date is a Visual Basic keyword. Unlike the other strings it starts as
    ''' Nothing, and no date format is checked here.
    ''' </summary>
    Public Property [date] As String
    Public Property next_due_date As String
    Public Property attachment_token As String = String.Empty
    Public Property items_list As New List(Of ArticoloV2)
    Public Property payments_list As New List(Of PagamentoV2)
    Public Property payment_method As New PaymentMethodClass

    ''' <summary>
    ''' Permette di specificare se mostrare il metodo di pagamento nel documento emesso.
    ''' Opzionale, predefinito: 1
    ''' </summary>
    Public Property show_payment_method As Boolean = True
    ''' <summary>
    ''' Permette di indicare se il documento emesso utilizza l'ipotesi dello Split Payment.
    ''' Se usato, l'IVA riportata dentro document.amount_net non verrà considerata esigibile.
    ''' Opzionale, predefinito: 0
    ''' </summary>
    Public Property use_split_Payment As Boolean = False

    ''' <summary>
    ''' Indica il valore della cassa di previdenza
    ''' </summary>
    Public Property cassa As Decimal
    ''' <summary>
    ''' Indica il valore della rivalsa INPS
    ''' </summary>
    Public Property rivalsa As Decimal

    ''' <summary>
    ''' Indica il valore della ritenuta d'acconto
    ''' </summary>
    Public Property withholding_tax As Decimal

End Class

''' <summary>
''' Shape of the returned document. It adds number and lacks amount_due, show_payment_method and
''' use_split_Payment; fields absent from a response keep these defaults.
''' </summary>
Public Class DocumentoEmessoReturnV2
    Public Property type As String = String.Empty
    Public Property numeration As String = String.Empty
    Public Property subject As String = String.Empty
    Public Property visible_subject As String = String.Empty
    Public Property amount_net As Decimal
    Public Property amount_vat As Decimal
    Public Property amount_due_discount As Integer
    Public Property entity As New EntityClass
    Public Property [date] As String
    Public Property number As Integer
    Public Property next_due_date As String
    Public Property attachment_token As String = String.Empty
    Public Property items_list As New List(Of ArticoloV2)
    Public Property payments_list As New List(Of PagamentoV2)
    Public Property payment_method As New PaymentMethodClass

    Public Property cassa As Decimal
    Public Property rivalsa As Decimal
    Public Property withholding_tax As Decimal

End Class
