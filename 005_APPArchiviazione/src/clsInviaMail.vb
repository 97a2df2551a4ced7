Imports System
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.IO

''' <summary>
''' Classe per spedire Email
''' </summary>
Public Class clsInviaMail
    Dim m_ConnString As String
    Dim m_UserSMTPMittente As String
    Dim m_MailMittente As String
    Dim m_MailDestinatario As String
    Dim m_MailDestinatarioCC As String
    Dim m_MailDestinatarioCCn As String
    Dim m_PasswordMittente As String
    Dim m_Smtp As String
    Dim m_PortaSmtp As String
    Dim m_OggettoMail As String
    Dim m_TestoMail As String
    Dim m_FirmaMail As String
    Dim m_SSL As Boolean = False
    Dim m_FormatoHTML As Boolean = False
    Dim m_NomeAllegato As String

    ''' <summary>
    ''' String di Connessione al DB
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

    ''' <summary>
    ''' Mail Address del mittente
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property MailMittente() As String
        Get
            Return m_MailMittente
        End Get
        Set(ByVal value As String)
            m_MailMittente = value
        End Set
    End Property

    ''' <summary>
    ''' Account SMTP del Mittente
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property UserSMTPMittente() As String
        Get
            Return m_UserSMTPMittente
        End Get
        Set(ByVal value As String)
            m_UserSMTPMittente = value
        End Set
    End Property

    ''' <summary>
    ''' Mail Address del destinatario
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property MailDestinatario() As String
        Get
            Return m_MailDestinatario
        End Get
        Set(ByVal value As String)
            m_MailDestinatario = value
        End Set
    End Property

    ''' <summary>
    ''' Mail Address Visibile destinatari in CC
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property MailDestinatarioCC() As String
        Get
            Return m_MailDestinatarioCC
        End Get
        Set(ByVal value As String)
            m_MailDestinatarioCC = value
        End Set
    End Property


    ''' <summary>
    ''' Mail Address NON Visibile destinatari in CCn
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property MailDestinatarioCCn() As String
        Get
            Return m_MailDestinatarioCCn
        End Get
        Set(ByVal value As String)
            m_MailDestinatarioCCn = value
        End Set
    End Property


    ''' <summary>
    ''' Password Account SMTP del Mittente
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property PasswordMittente() As String
        Get
            Return m_PasswordMittente
        End Get
        Set(ByVal value As String)
            m_PasswordMittente = value
        End Set
    End Property


    ''' <summary>
    ''' Server SMTP di invio
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property Smtp() As String
        Get
            Return m_Smtp
        End Get
        Set(ByVal value As String)
            m_Smtp = value
        End Set
    End Property


    ''' <summary>
    ''' Porta SMTP invio
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property NumPortaSMTP() As String
        Get
            Return m_PortaSmtp
        End Get
        Set(ByVal value As String)
            m_PortaSmtp = value
        End Set
    End Property


    ''' <summary>
    ''' Oggetto della mail
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property OggettoMail() As String
        Get
            Return m_OggettoMail
        End Get
        Set(ByVal value As String)
            m_OggettoMail = value
        End Set
    End Property


    ''' <summary>
    ''' Testo da inserire nella mail
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property TestoMail() As String
        Get
            Return m_TestoMail
        End Get
        Set(ByVal value As String)
            m_TestoMail = value
        End Set
    End Property


    ''' <summary>
    ''' Firma da inserire in calce alla mail
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property FirmaMail() As String
        Get
            Return m_FirmaMail
        End Get
        Set(ByVal value As String)
            m_FirmaMail = value
        End Set
    End Property

    ''' <summary>
    ''' Campo SSL Si/No
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public Property SSL() As String
        Get
            Return m_SSL
        End Get
        Set(ByVal value As String)
            ' SSL is stored as Boolean but exposed as String. Only text convertible to Boolean,
            ' such as "True" or "False", can be assigned; anything else throws
            ' InvalidCastException.
            m_SSL = value
        End Set
    End Property

    ''' <summary>
    ''' Formato Mail Flag True False Se = True Invia in formato HTML Se = False Invia in formato TEXT
    ''' </summary>
    ''' <value>True/False</value>
    ''' <returns>True/False</returns>
    Public Property FormatoHTML() As Boolean
        Get
            Return m_FormatoHTML
        End Get
        Set(ByVal value As Boolean)
            m_FormatoHTML = value
        End Set
    End Property


    Public Property NomeAllegato() As String
        Get
            Return m_NomeAllegato
        End Get
        Set(ByVal value As String)
            m_NomeAllegato = value
        End Set
    End Property


    ''' <summary>
    ''' Sends one message using the current property values. A new SmtpClient is configured on each
    ''' call, so property changes take effect on the next send. No exception is caught here, so
    ''' errors from SmtpClient.Send reach the caller.
    ''' </summary>
    Public Sub InviaMail()
        Dim smtpClient As New SmtpClient()
        Dim mail As New MailMessage()

        ' Credentials are set even when the user and password are empty.
        smtpClient.Credentials = New System.Net.NetworkCredential(m_UserSMTPMittente, m_PasswordMittente)

        ' NumPortaSMTP must hold a whole number, e.g. "587" gives 587. An empty or non-numeric
        ' string throws InvalidCastException here, before anything is sent.
        smtpClient.Port = CLng(m_PortaSmtp)
        smtpClient.Host = m_Smtp
        smtpClient.EnableSsl = m_SSL


        mail = New MailMessage

        'Utente mittente
        mail.From = New System.Net.Mail.MailAddress(m_MailMittente)

        'Utente destinatario
        IndirizziEmailTo(mail)

        'Destinatari in CC
        IndirizziEmailCC(mail)

        'Destinatari in Ccn
        IndirizziEmailCCn(mail)

        'imposto oggetto e corpo del messaggio
        mail.Subject = m_OggettoMail
        ' The body format follows FormatoHTML. When it is True, TestoMail is sent as HTML, so it
        ' should already contain the markup.
        mail.IsBodyHtml = m_FormatoHTML

        mail.Body = m_TestoMail

        'Carico l'allegato nella mail

        mail.Attachments.Clear()

        ' The attachment is optional. An empty name sends the message without one, and a Nothing
        ' name also compares equal to "" in VB, so it is skipped as well.
        If m_NomeAllegato <> "" Then
            ' The attachment reads from this stream when Send runs, so the file must exist and
            ' stay readable until then. The recipient sees only the file name, without the folder.
            Dim fs As System.IO.FileStream = System.IO.File.OpenRead(m_NomeAllegato)
            Dim allegato As New Attachment(fs, System.IO.Path.GetFileName(m_NomeAllegato))
            mail.Attachments.Add(allegato)
        End If

        'Invia
        Try
            smtpClient.Send(mail)
        Finally
            ' Mono's MailMessage.Dispose leaves the attachments open: they are released here.
            mail.Attachments.Dispose()
            mail.Dispose()
            smtpClient.Dispose()
        End Try


    End Sub

    Private Sub IndirizziEmailTo(ByRef mail As MailMessage)

        Dim arrmailTo As Object
        If m_MailDestinatario <> "" Then
            arrmailTo = Split(m_MailDestinatario, ";")
            Dim i As Integer
            For i = LBound(arrmailTo) To UBound(arrmailTo)
                If arrmailTo(i) <> "" Then mail.To.Add(arrmailTo(i))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same splitting rule as IndirizziEmailTo, for visible copy recipients.
    ''' </summary>
    Private Sub IndirizziEmailCC(ByRef mail As MailMessage)

        Dim arrmailToCC As Object
        If m_MailDestinatarioCC <> "" Then
            arrmailToCC = Split(m_MailDestinatarioCC, ";")
            Dim i As Integer
            For i = LBound(arrmailToCC) To UBound(arrmailToCC)
                If arrmailToCC(i) <> "" Then mail.CC.Add(arrmailToCC(i))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same splitting rule as IndirizziEmailTo, for hidden copy recipients.
    ''' </summary>
    Private Sub IndirizziEmailCCn(ByRef mail As MailMessage)

        Dim arrmailToCCn As Object
        If m_MailDestinatarioCCn <> "" Then
            arrmailToCCn = Split(m_MailDestinatarioCCn, ";")
            Dim i As Integer
            For i = LBound(arrmailToCCn) To UBound(arrmailToCCn)
                If arrmailToCCn(i) <> "" Then mail.Bcc.Add(arrmailToCCn(i))
            Next
        End If

    End Sub

End Class
