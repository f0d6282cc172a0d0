' STAND-IN for tpCentral, the program that configures the data root and extracts pay periods
' into Access databases; it can't be had here. Given a folder, it makes that folder the data
' root and writes a small extract there (anew each time), as SQLite files under tpCentral's names:
'   Database\TPData.mdb           the common database, with two companies
'   <company>\<period>\tpData.mdb one extracted pay period of the first company
'   ExportFile.tmp                names that period, as tpCentral does after an extract
' Usage: mono tpCentral.exe <folder>
Imports Mono.Data.Sqlite

Public Module tpCentral

    Sub Main(ByVal args() As String)
        Console.WriteLine("Extracted " & Extract(args(0)))
    End Sub

    ''' <summary>Makes root the data root and extracts one pay period there; returns that period's folder.</summary>
    Public Function Extract(ByVal root As String) As String
        root = IO.Path.GetFullPath(root)
        SaveSetting("tpCentral", "Settings", "DataPath", root)

        Dim common As String = IO.Path.Combine(root, "Database")
        IO.Directory.CreateDirectory(common)
        common = IO.Path.Combine(common, "TPData.mdb")
        IO.File.Delete(common)
        Execute(common, "CREATE TABLE tblCompany (idxCompany INTEGER, NameCompany TEXT)")
        Execute(common, "INSERT INTO tblCompany VALUES (?, ?)", 1, "Lanravel Foods")
        Execute(common, "INSERT INTO tblCompany VALUES (?, ?)", 2, "Lanravel Farms")

        Dim period As String = IO.Path.Combine(IO.Path.Combine(root, "Lanravel Foods"), "2026-11-16 to 2026-11-29")
        IO.Directory.CreateDirectory(period)
        Dim db As String = IO.Path.Combine(period, "tpData.mdb")
        IO.File.Delete(db)
        Execute(db, "CREATE TABLE tblSystem (StartDatePeriod DATETIME, EndDatePeriod DATETIME)")
        Execute(db, "INSERT INTO tblSystem VALUES (?, ?)", #11/16/2026#, #11/29/2026#)
        Execute(db, "CREATE TABLE tblProfile (idxProfile INTEGER, ptrCompany INTEGER, NameLong TEXT, AltID TEXT, NameDepartment TEXT, Active BOOLEAN, Hourly BOOLEAN)")
        Execute(db, "CREATE TABLE tblTotals (ptrProfile INTEGER, ClockedTotal INTEGER, VacTotal INTEGER, HolTotal INTEGER, SickTotal INTEGER, OT1 INTEGER, OT2 INTEGER, OT3 INTEGER, PTOTotal INTEGER, JuryTotal INTEGER, BereavementTotal INTEGER)")
        Dim profile As String = "INSERT INTO tblProfile VALUES (?, ?, ?, ?, ?, ?, ?)"
        Dim totals As String = "INSERT INTO tblTotals VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Execute(db, profile, 1, 1, "Ann Baker", "1001", "Bakery", True, True)
        Execute(db, totals, 1, 4800, 0, 480, 0, 125, 0, 0, 0, 0, 0)
        Execute(db, profile, 2, 1, "Carl Diaz", "1002", "Shipping", True, True)
        Execute(db, totals, 2, 3840, 480, 0, 240, 0, 0, 0, 0, 0, 0)
        Execute(db, profile, 3, 1, "Erin Ford", "1003", "Office", True, False)
        Execute(db, totals, 3, 4800, 0, 0, 0, 0, 0, 0, 0, 0, 0)
        Execute(db, profile, 4, 1, "Gus Hale", DBNull.Value, "Bakery", False, True)
        Execute(db, profile, 5, 2, "Ivy Jones", "2001", "Fields", True, True)
        Execute(db, totals, 5, 4800, 0, 0, 0, 0, 0, 0, 0, 0, 0)

        IO.File.WriteAllText(IO.Path.Combine(root, "ExportFile.tmp"), period & Environment.NewLine)
        Return period
    End Function

    ''' <summary>Runs sql on the SQLite file at database, its ? markers taking values in order.</summary>
    Public Sub Execute(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object)
        Using connection As New SqliteConnection("Data Source=" & database)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                For Each value As Object In values
                    command.Parameters.Add(New SqliteParameter With {.Value = value})
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Module
