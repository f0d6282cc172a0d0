<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each run writes the same tpCentral DataPath setting, which is why the assembly attribute stops
''' the tests from running in parallel.
''' </summary>
Public Class ExportFormTests

    <Fact>
    Public Sub StartSelectsThePayPeriodOfTheLastExtract()
        Using run As New ExportFormRun
            Dim companyFolder As String = IO.Path.GetDirectoryName(run.Period)
            ' A second, empty period folder beside the extracted one makes the company list two
            ' periods.
            IO.Directory.CreateDirectory(IO.Path.Combine(companyFolder, "2026-11-30 to 2026-12-13"))
            ' The list reverses GetDirectories, so this folder is not the one listed first.
            Dim named As String = IO.Directory.GetDirectories(companyFolder)(0)
            ' ExportFile.tmp now names that folder, so the form must pick the period it names
            ' instead of the first one listed.
            IO.File.WriteAllText(IO.Path.Combine(run.Root, "ExportFile.tmp"), named & vbLf)

            Dim form As Exp_Lanravel = run.Start()

            Assert.Equal("Lanravel Export    Version: 1.0.0", form.Text)
            Assert.Equal({"Lanravel Foods", "Lanravel Farms"}, form.cboxCompany.Items.Cast(Of Object).Select(Function(item) form.cboxCompany.GetItemText(item)))
            Assert.Equal("Lanravel Foods", form.cboxCompany.Text)
            Assert.Equal(2, form.cboxPayPeriods.Items.Count)
            Assert.Equal(IO.Path.GetFileName(named), form.cboxPayPeriods.Text)
            ' With no other export folder set, the location shown is Export under the data root.
            Assert.Equal(IO.Path.Combine(run.Root, "Export"), form.TxtFileLocation.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACompanyWithoutFoldersListsNoPeriod()
        Using run As New ExportFormRun
            Dim form As Exp_Lanravel = run.Start()
            ' Index 1 is the second company, which has no folder because Extract creates a period
            ' only for the first.
            form.cboxCompany.SelectedIndex = 1
            Assert.Equal({"No Extracted Pay Period"}, form.cboxPayPeriods.Items.Cast(Of String))
            form.cboxCompany.SelectedIndex = 0
            Assert.Equal({IO.Path.GetFileName(run.Period)}, form.cboxPayPeriods.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub NoDataRootWhenTpCentralSetNoneOrItIsGone()
        Using run As New ExportFormRun
            ' With no setting, and then with a setting naming a folder that does not exist, there
            ' is no data root.
            DeleteSetting("tpCentral", "Settings", "DataPath")
            Assert.False(TPGetDataPath())
            SaveSetting("tpCentral", "Settings", "DataPath", IO.Path.Combine(run.Root, "gone"))
            Assert.False(TPGetDataPath())
        End Using
    End Sub

    <Fact>
    Public Sub BrowseSetsTheExportFolder()
        Using run As New ExportFormRun
            Dim form As Exp_Lanravel = run.Start()
            ' The click opens the folder browser, which the run's timer answers by choosing the
            ' first folder under Desktop.
            form.BtnBrowse.PerformClick()
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), form.TxtFileLocation.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesALinePerNonzeroCodeOfEachActiveHourlyEmployee()
        Using run As New ExportFormRun
            Dim form As Exp_Lanravel = run.Start()
            form.cboxCompany.SelectedIndex = 0
            ' No Out folder exists under the root, so the export must create the folders for this
            ' location before writing payroll.csv.
            form.TxtFileLocation.Text = IO.Path.Combine(run.Root, "Out\Week")
            form.txtFileName.Text = "payroll"
            form.BtnExport.PerformClick()

            ' Amounts are hundredths of hours in five digits: Ann's 4800 clocked minutes are 80
            ' hours, 08000; her 125 OT1 minutes are 2.08 hours, 00208; Carl's 240 sick minutes,
            ' 00400. Erin is not hourly, Gus is not active and Ivy is in the other company, so
            ' none of them has lines, and zero totals write no line.
            Assert.Equal({"0,1001,,Bakery,16,00800, ", "0,1001,,Bakery,13,00208, ", "0,1001,,Bakery,12,08000, ",
                          "0,1002,,Shipping,15,00800, ", "0,1002,,Shipping,17,00400, ", "0,1002,,Shipping,12,06400, "},
                         IO.File.ReadAllLines(IO.Path.Combine(run.Root, "Out/Week/payroll.csv")))
            Assert.Equal({"The export was created successfully!"}, run.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ExportStopsAtAnActiveEmployeeWithoutAltIdOrWithoutAFileName()
        Using run As New ExportFormRun
            ' Clearing the second employee's AltID makes the export fail partway through.
            tpCentral.Execute(IO.Path.Combine(run.Period, "tpData.mdb"), "UPDATE tblProfile SET AltID = NULL WHERE idxProfile = ?", 2)
            Dim form As Exp_Lanravel = run.Start()
            form.cboxCompany.SelectedIndex = 0
            form.BtnExport.PerformClick()

            Assert.Equal({"Employee 'Carl Diaz' does not have a valid Alternative ID number" & vbLf & vbTab & "check the employee profile in ZalvaRex Central", "Export was not successful!"}, run.Messages)
            ' The default file still holds the three lines written for the first employee before
            ' the export stopped.
            Assert.Equal(3, IO.File.ReadAllLines(IO.Path.Combine(run.Root, "Export/ta_00001.csv")).Length)

            run.Messages.Clear()
            ' A name of only a space counts as no name.
            form.txtFileName.Text = " "
            form.BtnExport.PerformClick()
            Assert.Equal({"You must enter a name for the file to continue."}, run.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DefinitionsWrittenAtCloseComeBackAtTheNextStart()
        Using run As New ExportFormRun
            Dim form As Exp_Lanravel = run.Start()
            ' Gives the twelve boxes of a form in the same order as values.
            Dim boxes = Function(f As Exp_Lanravel) {f.TxtFileLocation, f.txtFileName, f.TxtRegular, f.TxtOT1, f.txtOT2, f.txtOT3, f.TxtVac, f.TxtHoliday, f.TxtSick, f.txtPTO, f.txtJury, f.txtBereavement}
            Dim values As String() = {"/srv/out", "week", "R", "O1", "O2", "O3", "V", "H", "S", "P", "J", "B"}
            For i As Integer = 0 To values.Length - 1
                boxes(form)(i).Text = values(i)
            Next
            ' The definitions are saved and the form disposed, so the next Start must read the
            ' values back from saved settings.
            form.SetDefinitions()
            form.Dispose()

            Assert.Equal(values, boxes(run.Start()).Select(Function(box) box.Text))
        End Using
    End Sub

    <Fact>
    Public Sub FileNameIsTheLocationAndThePeriodEndDate()
        Using run As New ExportFormRun
            ' The expected name is the location, which already ends in a slash, followed by the
            ' period end date as two-digit month, day and year, then ".csv".
            Assert.Equal("/srv/out/112926.csv", run.Start().tpCreateFileName(run.Period, "/srv/out/"))
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheDataSourceKeepsProviderAndPassword()
        Dim changed As New Data.Common.DbConnectionStringBuilder
        ' Only Data Source is replaced in the setting's connection string; the checks below show
        ' that the other keys keep their values.
        changed.ConnectionString = TPChangeDatabaseDataSource(Global.Lanravel.My.MySettings.Default.TPDataConnectionString, "/srv/data/TPData.mdb")
        Assert.Equal("Microsoft.Jet.OLEDB.4.0", changed("Provider"))
        Assert.Equal("/srv/data/TPData.mdb", changed("Data Source"))
        Assert.Equal("YOUR_DB_PASSWORD", changed("Jet OLEDB:Database Password"))
    End Sub

    <Fact>
    Public Sub CheckForUpdatesSaysSoWhenTheUpdaterIsMissing()
        Using run As New ExportFormRun
            ' The test host's folder has no Payroll Export Updaters\Exp_Lanravel_Updater.exe.
            run.Start().btnUpdates.PerformClick()
            ' Only the second message is checked; it must report that the updater could not be
            ' launched.
            Assert.Equal(2, run.Messages.Count)
            Assert.StartsWith("Failed to launch Lanravel Updater.", run.Messages(1))
        End Using
    End Sub

End Class
