Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Module tpPaylocityMod

#Region " GLOBAL DECLARATIONS "
    Dim tpConnection As New OleDbConnection
    Dim tpDataSet As New DataSet
    Dim tpDataAdaptor As New OleDbDataAdapter
    Dim tpSql As String

    ''' <summary>
    ''' Every field is a String, so hours and amount are stored as text.
    ''' </summary>
    Structure tpTransRec
        Dim Id, Det, detCode, hours, amount As String
    End Structure

#End Region

End Module
