' Holds module-wide state fields and a shared DataSet, plus helpers to delete a file and report
' the outcome and to get the directory of a full path.
Imports System
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Net.Mail


Module UtilXML
    Public ds1 As DataSet
    Private m_IDStudio As String, m_CFDitta As String, m_Nome As String, m_Cognome As String, m_CFPerc As String, m_Mese As String, m_Anno As String, m_Tipo As String, m_NomeFile As String
    Private m_Utente As String, m_Password As String
    Private m_CodErogante As Long, m_Ufficiale As Int32, m_RagSoc As String, m_PasswordErog As String
    Private PathPDF As String

    ''' <summary>
    ''' Returns True only if the file is absent after the attempt, including when it never existed;
    ''' a non-empty folder returns False untouched, and errors show a message box and return False.
    ''' </summary>
    Public Function FileKill(ByVal path As String, Optional ByVal folder As String = "") As Boolean
        Dim xInfo As New IO.FileInfo(path)
        FileKill = False
        Try
            If folder = "" Then
                If xInfo.Exists = True Then xInfo.Delete()
                ' FileInfo caches Exists, so without Refresh the stale True would be reported
                ' after a successful delete.
                xInfo.Refresh()
                FileKill = Not (xInfo.Exists)
            Else
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure FileKill")
        End Try
    End Function

    Private Function ReturnFileDirectory(ByVal FileFullPath As String) As String
        Dim File As New IO.FileInfo(FileFullPath)
        Return File.DirectoryName
    End Function

End Module
