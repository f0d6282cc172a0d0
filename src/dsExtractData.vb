''' <summary>
''' Typed dataset of a pay period that tpCentral extracted, Root\&lt;company&gt;\&lt;period&gt;\tpData.mdb.
''' </summary>
Partial Public Class dsExtractData
    Inherits DataSet

    ''' <summary>
    ''' The three tables are created empty by their initializers before the constructor body runs,
    ''' so New can add columns to them; rows come only from the adapters' fill methods below.
    ''' </summary>
    Public ReadOnly Property tblSystem As New DataTable("tblSystem")
    Public ReadOnly Property tblProfile As New DataTable("tblProfile")
    Public ReadOnly Property tblTotals As New DataTable("tblTotals")

    Public Sub New()
        tblSystem.Columns.Add("StartDatePeriod", GetType(Date))
        tblSystem.Columns.Add("EndDatePeriod", GetType(Date))
        ' These column names match the SELECT list of FillByPtrCompany, so the data adapter fills
        ' these typed columns by name instead of adding untyped ones.
        tblProfile.Columns.Add("idxProfile", GetType(Integer))
        tblProfile.Columns.Add("ptrCompany", GetType(Integer))
        tblProfile.Columns.Add("NameLong", GetType(String))
        tblProfile.Columns.Add("AltID", GetType(String))
        tblProfile.Columns.Add("NameDepartment", GetType(String))
        tblProfile.Columns.Add("Active", GetType(Boolean))
        tblProfile.Columns.Add("Hourly", GetType(Boolean))
        tblTotals.Columns.Add("ptrProfile", GetType(Integer))
        ' Splitting on the comma leaves a leading space, so " VacTotal" must be trimmed to
        ' "VacTotal" to match the column the query returns; the ten names give tblTotals eleven
        ' Integer columns with ptrProfile.
        For Each total As String In TotalColumns.Split(","c)
            tblTotals.Columns.Add(total.Trim, GetType(Integer))
        Next
        ' Only tables added to this dataset belong to it; each table is a separate instance per
        ' dataset, since a DataTable can be in one DataSet at a time.
        Tables.Add(tblSystem)
        Tables.Add(tblProfile)
        Tables.Add(tblTotals)
    End Sub

    ''' <summary>The minute totals of tblTotals that the export reads.</summary>
    Friend Const TotalColumns As String = "ClockedTotal, VacTotal, HolTotal, SickTotal, OT1, OT2, OT3, PTOTotal, JuryTotal, BereavementTotal"
End Class

Namespace dsExtractDataTableAdapters

    ''' <summary>
    ''' Fill reads every row of tblSystem with no filter; with ClearBeforeFill left True, earlier
    ''' rows are cleared first.
    ''' </summary>
    Public Class tblSystemTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillTable(dataTable, "SELECT StartDatePeriod, EndDatePeriod FROM tblSystem")
        End Function
    End Class

    Public Class tblProfileTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' The single ? marker is bound to ptrCompany by position; the result is the number of rows
        ''' added.
        ''' </summary>
        Public Function FillByPtrCompany(ByVal dataTable As DataTable, ByVal ptrCompany As Integer) As Integer
            Return FillTable(dataTable, "SELECT idxProfile, ptrCompany, NameLong, AltID, NameDepartment, Active, Hourly FROM tblProfile WHERE ptrCompany = ?", ptrCompany)
        End Function
    End Class

    Public Class tblTotalsTableAdapter
        Inherits TableAdapterBase

        Public Function FillByPtrProfile(ByVal dataTable As DataTable, ByVal ptrProfile As Integer) As Integer
            ' The column list comes from the same TotalColumns constant that built the table, so a
            ' name added there changes both the columns and the query, and it must exist in the
            ' database's tblTotals or the query fails.
            Return FillTable(dataTable, "SELECT ptrProfile, " & dsExtractData.TotalColumns & " FROM tblTotals WHERE ptrProfile = ?", ptrProfile)
        End Function
    End Class

    ''' <summary>
    ''' Has no fill method, only the inherited Connection and ClearBeforeFill.
    ''' </summary>
    Public Class tblTransactionsTableAdapter
        Inherits TableAdapterBase
    End Class

    ''' <summary>Holds the adapters that the form's designer code sets; the form calls nothing else.</summary>
    Public Class TableAdapterManager
        Public Enum UpdateOrderOption
            InsertUpdateDelete
        End Enum

        ''' <summary>
        ''' The manager has no methods; these properties only hold what is set on them.
        ''' </summary>
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property UpdateOrder As UpdateOrderOption
        Public Property tblProfileTableAdapter As tblProfileTableAdapter
        Public Property tblSystemTableAdapter As tblSystemTableAdapter
        Public Property tblTotalsTableAdapter As tblTotalsTableAdapter
        Public Property tblTransactionsTableAdapter As tblTransactionsTableAdapter
        ' Adapters of tables this program does not read.
        Public Property tblCompanyTableAdapter As Object
        Public Property tblDepartmentTableAdapter As Object
        Public Property tblHolidaysTableAdapter As Object
        Public Property tblLocationTableAdapter As Object
        Public Property tblOvertimeTableAdapter As Object
        Public Property tblPayTypeTableAdapter As Object
        Public Property tblShiftTableAdapter As Object
    End Class

End Namespace
