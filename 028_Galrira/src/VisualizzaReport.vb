' Shows one report in a viewer window: the constructor rewrites each report's data source in the
' definition file, loads the named report, fills its header parameters from the shared module
' values and hands it to the viewer. The stored name is later read to choose which ribbon group to
' show.
Option Strict Off

Public Class VisualizzaReport

    Dim _nomeReport As String

    Public Sub New(ByVal nomeReport As String, ByVal PercorsoReport As String, ByVal stsql() As String)
        InitializeComponent()
        Dim flxRep As New C1.Win.FlexReport.C1FlexReport
        Dim xmldoc As New System.Xml.XmlDocument
        Dim XNList As Xml.XmlNodeList, XNode As Xml.XmlNode, i As Integer

        xmldoc.Load(PercorsoReport)
        XNList = xmldoc.SelectSingleNode("Reports").SelectNodes("Report")

        ' Queries pair with Report nodes by position, so stsql needs at least one entry per Report
        ' element.
        For i = 0 To XNList.Count - 1 'selezioniji vari reporthead 
            XNode = XNList(i).SelectSingleNode("DataSources").SelectSingleNode("DataSource")
            XNode.SelectSingleNode("ConnectionString").InnerText = sc_SisCalc.GlobConnString & "Provider=SQLOLEDB.1;Persist Security Info=True;Auto Translate=True"
            XNode.SelectSingleNode("RecordSource").InnerText = stsql(i)
        Next

        Me.C1FlexViewer1.DocumentSource = Nothing ' pulisco la form

        flxRep.Load(xmldoc, nomeReport)

        _nomeReport = nomeReport

        flxRep.DataSource.ParentReport.Parameters.FindByName("Proprietario").Value = SistemaElaborazioneStart.Proprietario
        flxRep.DataSource.ParentReport.Parameters.FindByName("Applicazione").Value = "ALAPAGPLUS - Sistema di calcolo"
        ' The code is padded to three digits: CodE 7 with DescE "Sede" gives "007 - Sede".
        flxRep.DataSource.ParentReport.Parameters.FindByName("Erogante").Value = Format(SistemaElaborazioneStart.CodE, "000") & " - " & SistemaElaborazioneStart.DescE

        flxRep.Culture = System.Globalization.CultureInfo.CurrentCulture
        Me.C1FlexViewer1.DocumentSource = flxRep
    End Sub

    Public Sub cambiaNome(ByVal nuovoNome As String)
        Me.Text = nuovoNome
    End Sub
    Public Sub chiudi()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ritorna il nome del report
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNomeReport() As String
        ' Returns the name passed to the constructor, such as "rptSCTestate".
        Return _nomeReport
    End Function

End Class
