''' <summary>
''' What the typed table adapters share: the connection the form points at a database, and
''' ClearBeforeFill.
''' </summary>
Public Class TableAdapterBase
    Public Property Connection As New OleDb.OleDbConnection
    Public Property ClearBeforeFill As Boolean = True

    ''' <summary>
    ''' Fills dataTable with the rows of sql, whose ? markers take values in order.
    ''' </summary>
    Protected Function FillTable(ByVal dataTable As DataTable, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Dim command As New OleDb.OleDbCommand(sql, Connection)
        For Each value As Object In values
            command.Parameters.AddWithValue("?", value)
        Next
        If ClearBeforeFill Then
            dataTable.Clear()
        End If
        Return New OleDb.OleDbDataAdapter(command).Fill(dataTable)
    End Function
End Class
