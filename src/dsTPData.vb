''' <summary>
''' Typed dataset of the common database, Root\Database\TPData.mdb.
''' </summary>
Partial Public Class dsTPData
    Inherits DataSet

    Public ReadOnly Property tblCompany As New DataTable("tblCompany")

    Public Sub New()
        ' These two columns match the SELECT of Fill, so the adapter fills them by name.
        tblCompany.Columns.Add("idxCompany", GetType(Integer))
        tblCompany.Columns.Add("NameCompany", GetType(String))
        Tables.Add(tblCompany)
    End Sub
End Class

Namespace dsTPDataTableAdapters

    Public Class tblCompanyTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Reads every company with no WHERE and no ORDER BY, so rows come in the order the
        ''' database returns them.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillTable(dataTable, "SELECT idxCompany, NameCompany FROM tblCompany")
        End Function
    End Class

End Namespace
