Imports System.Xml
Imports System.ComponentModel
Imports C1.Win.FlexReport
Imports C1.Win.FlexViewer
Imports C1.Win.C1Document


Public Class frmVisualizzaReport


    Private _nomeReport As String
    Public Sub New(nomeReport As String, ByVal PercorsoReport As String, ByVal stsql As List(Of String), ByVal ConnectionString As String, Optional ByVal PercorsoLogo As String = "", Optional ByVal titolo As String = "", Optional ByVal licenza As String = "", Optional ByVal programma As String = "")
        ' Chiamata richiesta dalla finestra di progettazione.
        Try
            InitializeComponent()
            Dim Rep As C1FlexReport = New C1FlexReport

            Dim xml As XmlDocument = New XmlDocument()
            xml.Load(PercorsoReport)

            Dim nodoConnectionString As XmlNode
            Dim nodoReport As XmlNode
            Dim nodoDataSource As XmlNode
            Dim nodoConnection As XmlNode
            Dim nodoStatement As XmlNode

            Dim nodoReports As XmlNode = xml.SelectSingleNode("Reports")
            Dim elencoReport As XmlNodeList = nodoReports.SelectNodes("Report")

            'CICLO FOR PER CAMBIARE LA STRINGA DI CONNESSIONE E LA STRINGA SQL
            Dim x As Integer = 0
            Do While x < elencoReport.Count
                'RICERCA delle singole informazioni de cambiare ed e la ConnectionString
                nodoReport = elencoReport(x) 'report attuale

                nodoDataSource = nodoReport.SelectSingleNode("DataSources") 'nodo DataSources
                nodoConnection = nodoDataSource.SelectSingleNode("DataSource") 'nodo DataSource

                'CAMBIO DEL NODO CONNECTIONSTRING
                nodoConnectionString = nodoConnection.SelectSingleNode("ConnectionString")
                'sistemo la stringa di connessione
                nodoConnectionString.InnerText = ConnectionString &
                                       ";Provider=SQLOLEDB.1;" &
                                       "Persist Security Info=True;Auto Translate=True"

                'CAMBIO DEL NODO STRINGA SQL
                nodoStatement = nodoConnection.SelectSingleNode("RecordSource")  'PRENDO IL NODO DOVE È PRESENTE LA MIA QUERY SQL
                nodoStatement.InnerText = stsql(x)
                x = x + 1 'INCREMENTO CONTATORE
            Loop

            'QUI SERVE PER DISATTIVARE IL DOCUMENTO CON GLI INFO O CON IL VECCHIO PERCORSO 
            Me.C1FlexViewer1.DocumentSource = Nothing

            'CARICO IL DOCUMENTO CON LA NUOVA QUERY E IL DATASET NEL REPORT
            Rep.Load(xml, nomeReport)

            _nomeReport = nomeReport

            'SEZIONE PER LA SOSTITUZIONE DEI PARAMETRI--------------
            Rep.DataSource.ParentReport.Parameters.FindByName("Title").Value = titolo
            Rep.DataSource.ParentReport.Parameters.FindByName("License").Value = licenza
            Rep.DataSource.ParentReport.Parameters.FindByName("Program").Value = programma
            If PercorsoLogo <> "" Then
                Rep.DataSource.ParentReport.Parameters.FindByName("ImagePath").Value = PercorsoLogo
            End If

            '------------------------------

            Me.C1FlexViewer1.DocumentSource = Rep
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' For report files that keep their own connection: report x of the file reads stsql(x) where
    ''' one is given; the period and the title go to the report's parameters PeriodoDa, PeriodoA and
    ''' Title where the report has them.
    ''' </summary>
    Public Sub New(nomeReport As String, ByVal PercorsoReport As String, ByVal stsql As String(), ByVal PeriodoDa As String, ByVal PeriodoA As String, ByVal titolo As String)
        InitializeComponent()
        Dim Rep As C1FlexReport = New C1FlexReport
        Dim xml As XmlDocument = New XmlDocument()
        xml.Load(PercorsoReport)
        Dim x As Integer = 0
        For Each nodoReport As XmlNode In xml.SelectSingleNode("Reports").SelectNodes("Report")
            If x < stsql.Length AndAlso Not String.IsNullOrEmpty(stsql(x)) Then
                nodoReport.SelectSingleNode("DataSources/DataSource/RecordSource").InnerText = stsql(x)
            End If
            x = x + 1
        Next
        Rep.Load(xml, nomeReport)
        _nomeReport = nomeReport
        For Each parametro In {New With {.Nome = "PeriodoDa", .Valore = PeriodoDa}, New With {.Nome = "PeriodoA", .Valore = PeriodoA}, New With {.Nome = "Title", .Valore = titolo}}
            If Rep.Parameters.FindByName(parametro.Nome) IsNot Nothing Then Rep.Parameters.FindByName(parametro.Nome).Value = parametro.Valore
        Next
        Me.C1FlexViewer1.DocumentSource = Rep
    End Sub

    ''' <summary>
    ''' Writes the report shown to a PDF file: each report page is drawn on an A4 page image
    ''' (100 dpi, so a pixel is the hundredth of an inch that printing uses; 1 inch margins) and
    ''' placed on a page of the PDF.
    ''' </summary>
    Public Sub EsportaPDF(ByVal NomeFilePDF As String)
        Dim Rep As C1FlexReport = TryCast(Me.C1FlexViewer1.DocumentSource, C1FlexReport)
        If Rep Is Nothing Then Exit Sub
        Dim Documento As Printing.PrintDocument = Rep.CreatePrintDocument()
        Dim Flag As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(Printing.PrintDocument).GetMethod("OnBeginPrint", Flag).Invoke(Documento, {New Printing.PrintEventArgs()})
        Using Pdf As New PdfSharpCore.Pdf.PdfDocument()
            Dim AltrePagine As Boolean = True
            While AltrePagine
                Using Immagine As New Bitmap(827, 1169), Png As New IO.MemoryStream()
                    Immagine.SetResolution(100, 100)
                    Using g As Graphics = Graphics.FromImage(Immagine)
                        g.Clear(Color.White)
                        Dim Pagina As New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), New Rectangle(0, 0, 827, 1169), Nothing)
                        GetType(Printing.PrintDocument).GetMethod("OnPrintPage", Flag).Invoke(Documento, {Pagina})
                        AltrePagine = Pagina.HasMorePages
                    End Using
                    Immagine.Save(Png, Imaging.ImageFormat.Png)
                    Dim PaginaPdf As PdfSharpCore.Pdf.PdfPage = Pdf.AddPage()
                    PaginaPdf.Size = PdfSharpCore.PageSize.A4
                    Using xg As PdfSharpCore.Drawing.XGraphics = PdfSharpCore.Drawing.XGraphics.FromPdfPage(PaginaPdf)
                        xg.DrawImage(PdfSharpCore.Drawing.XImage.FromStream(Function() New IO.MemoryStream(Png.ToArray())), 0, 0, PaginaPdf.Width.Point, PaginaPdf.Height.Point)
                    End Using
                End Using
            End While
            Pdf.Save(NomeFilePDF)
        End Using
    End Sub

    Public Sub chiudi()
        Me.Close()
    End Sub

    Public Function GetNomeReport() As String
        Return _nomeReport
    End Function

    Public Sub cambiaNome(ByVal nuovoNome As String)
        Me.Text = nuovoNome
    End Sub

End Class
