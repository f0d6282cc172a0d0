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

    ''' <summary>
    ''' The data root that tpCentral configured, and the common database under it.
    ''' </summary>
    Structure tpDataPathRec
        Dim Root, Database As String
    End Structure

    Public tpDataPath As tpDataPathRec

#End Region

    'reads the data root that tpCentral saved; returns True when it is set and exists
    Public Function TPGetDataPath() As Boolean
        tpDataPath.Root = GetSetting("tpCentral", "Settings", "DataPath", "")
        tpDataPath.Database = tpDataPath.Root & "\Database\TPData.mdb"
        TPGetDataPath = tpDataPath.Root <> "" AndAlso IO.Directory.Exists(tpDataPath.Root)
    End Function

    'returns the connection string with its Data Source set to DataSource, all else kept
    Public Function TPChangeDatabaseDataSource(ByVal ConnString As String, ByVal DataSource As String) As String
        Dim builder As New Common.DbConnectionStringBuilder
        builder.ConnectionString = ConnString
        builder("Data Source") = DataSource
        TPChangeDatabaseDataSource = builder.ConnectionString
    End Function

    'FN becomes the pay period folder that tpCentral named in ExportFile.tmp after its last
    'extract; it stays as it was when there is no such file
    Public Sub tpGetExportFileTmp(ByRef FN As String)
        Dim tmpFile As String = IO.Path.Combine(tpDataPath.Root, "ExportFile.tmp")
        If IO.File.Exists(tmpFile) Then
            Using reader As IO.StreamReader = IO.File.OpenText(tmpFile)
                FN = reader.ReadLine()
            End Using
        End If
    End Sub

    'returns the file's text, its lines separated by CR LF whatever ended them in the file
    Public Function tpReadFile(ByVal FileName As String) As String
        tpReadFile = String.Join(vbCrLf, IO.File.ReadAllLines(FileName))
    End Function

End Module
