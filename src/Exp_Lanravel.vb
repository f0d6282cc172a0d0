''' <summary>
''' A Windows Forms window that exports pay-period time totals to a CSV file. On load it points the
''' shared "TPDataConnectionString" setting at the common database, fills the company list,
''' preselects a company and pay period and restores the user's export settings from a definition
''' file. Export builds a root\company\pay-period folder path, and tpGetPeriodDates repoints that
''' same setting at the pay period's tpData.mdb before NavigateRecords reads profiles and totals
''' through it, so the two must run in that order. Closing saves the settings back to the definition
''' file in the fixed line order that GetDefinitions reads them.
''' </summary>
Public Class Exp_Lanravel
    'this will initialize new instance of an OleDB
    'connection that can be used to connect
    'to the ZalvaRex database
    Dim tpConnection As New OleDb.OleDbConnection

    'this will initialize a new instance of a dataset
    'which will be used to store the records in 
    Dim tpDataSet As New DataSet

    'this will initialize a new instance of a OLEDBDATAAdapter
    'which will be used for adding or updating records
    Dim tpDataAdaptor As New OleDb.OleDbDataAdapter

    'this will hold the string sql instructions
    Dim tpSql As String

    'this will hold the filename and location for a payperiod
    Dim tpPayPeriodFileName As String

    'Name of the definition file
    Dim DefinitionFileName As String

    'this will hold the filename for the Definition file
    Dim tpDefinitionFileName As String

    'this will hold the beginning time for a payperiod
    Dim tpBeginPP As Date

    'this will hold the ending time for a payperiod
    Dim tpEndPP As Date

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Settings are saved before End, because End stops the process at once and no later close
        ' handler would get the chance to write them.
        SetDefinitions()
        End
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

        ' The dialog opens at the folder currently typed in. If the user cancels, SelectedPath
        ' keeps that starting value, so the text box is left unchanged.
        FolderBrowser.SelectedPath = TxtFileLocation.Text
        FolderBrowser.ShowDialog()
        TxtFileLocation.Text = FolderBrowser.SelectedPath

    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' The pay-period folder is root\company\pay period. For example, company "CompanyA" and
        ' period "PP01" give root\CompanyA\PP01.
        tpPayPeriodFileName = IO.Path.Combine(tpDataPath.Root, cboxCompany.Text)
        tpPayPeriodFileName = IO.Path.Combine(tpPayPeriodFileName, cboxPayPeriods.Text)
        ' Records are exported only when the period dates were read. A failure has already been
        ' reported by tpGetPeriodDates, so nothing more is shown here.
        If tpGetPeriodDates(tpPayPeriodFileName, tpBeginPP, tpEndPP) Then
            'routine has been successful so continue
            NavigateRecords()
            Exit Sub
        End If
    End Sub

    'this will get the beginning and ending dates for the payperiod
    'returns True when the dates were read
    Public Function tpGetPeriodDates(ByVal PPPath As String, ByRef TBegin As Date, ByRef TEnd As Date) As Boolean
        Dim EBreak As String
        Dim Work As Integer
        Dim AMTotal As Double
        Dim tmpTotal As Double
        Dim tmpName As String
        Dim dbFile As String
        Dim sFile As String
        Dim TPath As String
        Dim CFile As IO.StreamWriter
        Dim i As Double
        Dim tmpStr As String
        Dim dr As DataRow
        Dim tblSystem As DataTable

        tpGetPeriodDates = False
        Try
            ' The shared connection-string setting is rewritten and saved so that it points at the
            ' tpData.mdb inside this pay-period folder. NavigateRecords and later calls reuse this
            ' saved value, so they read from the pay period chosen here.
            My.Settings.Item("TPDataConnectionString") = TPChangeDatabaseDataSource(My.Settings.Item("TPDataConnectionString"), PPPath & "\tpData.mdb")
            My.Settings.Save()
            Me.taExtSystem.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")
            ' Only the first tblSystem row is used for the period's start and end dates.
            Me.taExtSystem.Fill(Me.DsExtractData.tblSystem)

            tblSystem = Me.DsExtractData.tblSystem
            ' A missing database or an empty tblSystem throws here. The Catch says so and returns
            ' False, so no export is written.
            TBegin = tblSystem.Rows(0).Item("StartDatePeriod")
            TEnd = tblSystem.Rows(0).Item("EndDatePeriod")
            tpGetPeriodDates = True
        Catch ex As Exception
            MsgBox("The pay period could not be read from " & PPPath & "." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Export Error")
        End Try
    End Function

    Private Sub NavigateRecords()
        Dim tmpName As String
        Dim sFile As String
        Dim CFile As IO.StreamWriter
        Dim i As Object
        Dim total As Object
        Dim tmpStr As String, EBreak As String
        Dim tblProfile As DataTable
        Dim tblTotals As DataTable
        Dim rTime As tpPaylocityMod.tpTransRec
        Dim Hours As Object
        Dim MinuteR As Object
        Dim Total2 As Object
        Dim idxProfile As Double
        Dim tmpMinutes As String
        Dim tmpHours As Double
        Const cb As String = ","
        Const qt As String = "" & Chr(34)

        ' Connection strings are copied from the setting last written by tpGetPeriodDates, so
        ' profiles and totals come from the selected pay period's database.
        Me.taExtProfile.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")


        tblProfile = Me.DsExtractData.tblProfile
        ' Only profiles for the company chosen in the company box are loaded, filtered by its
        ' SelectedValue rather than its displayed text.
        Me.taExtProfile.FillByPtrCompany(Me.DsExtractData.tblProfile, cboxCompany.SelectedValue)
        Me.taTotals.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")
        Me.taTrans.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")


        ' The output folder is created when it is missing, so the file can be written to a
        ' location typed in by hand.
        If System.IO.Directory.Exists(TxtFileLocation.Text) = False Then
            System.IO.Directory.CreateDirectory(TxtFileLocation.Text)
        End If

        'create csv file here with filename from above
        If Not txtFileName.Text.Trim = "" Then
            ' A name whose fourth-from-last character is a dot is kept as typed, so "week1.txt"
            ' stays as it is. "week1" becomes "week1.csv", and "data.xlsx" becomes "data.xlsx.csv"
            ' because its dot is five characters from the end.
            tmpName = txtFileName.Text.Trim
            If tmpName.Length >= 4 AndAlso tmpName.Substring(tmpName.Length - 4, 4).Substring(0, 1) = "." Then
                tmpName = TxtFileLocation.Text & "\" & tmpName
            Else
                tmpName = TxtFileLocation.Text & "\" & tmpName & ".csv"
            End If
            ' CreateText replaces any existing file of the same name without asking.
            CFile = IO.File.CreateText(tmpName)
            Try
                ' Inactive profiles are skipped without a message. Every active profile must have
                ' an AltID, or the whole export stops.
                For i = 0 To tblProfile.Rows.Count - 1
                    idxProfile = tblProfile.Rows(i).Item("idxProfile")
                    If tblProfile.Rows(i).Item("Active") Then
                        'Active Employee
                        total = 0
                        ' A null AltID is turned into an empty string, so the blank-ID check below
                        ' catches it the same way as an empty value.
                        If Not IsDBNull(tblProfile.Rows(i).Item("AltID")) Then
                            rTime.Id = tblProfile.Rows(i).Item("AltID")
                        Else
                            rTime.Id = ""
                        End If
                        rTime.Det = "E"

                        ' Fields that contain a comma or a quote are wrapped in quotes, with inner
                        ' quotes doubled. For example, Sales, East becomes "Sales, East", and A
                        ' "B" becomes "A ""B""".
                        tmpStr = tblProfile.Rows(i).Item("NameDepartment")
                        If tmpStr.Contains(cb) OrElse tmpStr.Contains(qt) Then tmpStr = qt & tmpStr.Replace(qt, qt & qt) & qt

                        'Complete all other vairables not listed above and make sure there are no empty fields
                        If Not rTime.Id.Trim = "" Then
                            'every thing is okay to export now
                            Me.taTotals.FillByPtrProfile(Me.DsExtractData.tblTotals, idxProfile)
                            ' The totals table is refilled for each profile, and only its first
                            ' row is used. A profile with no totals row writes no lines.
                            tblTotals = Me.DsExtractData.tblTotals
                            If tblTotals.Rows.Count > 0 Then

                                Dim drTotals As DataRow
                                drTotals = tblTotals.Rows(0)


                                'first record daysTotal
                                If tblProfile.Rows(i).Item("Hourly") Then

                                    ' Totals are stored in minutes and are written as hundredths
                                    ' of an hour in five digits. For example, 450 minutes gives
                                    ' 7.5 hours, then 750, written as 00750. 37 minutes gives
                                    ' about 61.67, which is rounded to 00062. A total of 0 gives
                                    ' 00000, which is not above zero, so no line is written.
                                    Hours = drTotals.Item("VacTotal") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = TxtVac.Text
                                    If rTime.hours > 0 Then
                                        ' Line layout is 0, AltID, empty field, department (quoted
                                        ' when it holds a comma or a quote), earning code, hours, then
                                        ' a trailing field holding a single space.
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If


                                    ' Each total uses the same conversion and its own earning code
                                    ' from the form. An hourly employee's lines come out in this
                                    ' order: vacation, holiday, sick, OT1, OT2, OT3, PTO, jury,
                                    ' bereavement, then regular clocked time. Employees not marked
                                    ' Hourly get no lines.
                                    Hours = drTotals.Item("HolTotal") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = TxtHoliday.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("SickTotal") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = TxtSick.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("OT1") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = TxtOT1.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("OT2") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = txtOT2.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("OT3") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = txtOT3.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("PTOTotal") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = txtPTO.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("JuryTotal") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = txtJury.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("BereavementTotal") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = txtBereavement.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If

                                    Hours = drTotals.Item("ClockedTotal") / 60
                                    Hours = (Hours * 100)
                                    rTime.hours = Format(Val(Hours), "00000")
                                    rTime.detCode = TxtRegular.Text
                                    If rTime.hours > 0 Then
                                        CFile.WriteLine("0," & rTime.Id & ",," & tmpStr & "," & rTime.detCode & "," & rTime.hours & ", ")
                                    End If


                                End If 'Check for Hourly Employee

                            End If
                        Else
                            ' One active employee with a blank AltID stops the whole export. The
                            ' file is closed, but it keeps the lines already written for earlier
                            ' employees, and the success message is skipped.
                            Dim Msg As String = "Employee '" & tblProfile.Rows(i).Item("NameLong") & "' does not have a valid Alternative ID number" & vbLf & vbTab & "check the employee profile in ZalvaRex Central"
                            MsgBox(Msg, MsgBoxStyle.OkOnly, "Lanravel Export")
                            MsgBox("Export was not successful!", MsgBoxStyle.Critical)
                            CFile.Close()
                            Exit Sub
                        End If 'if the id field is empty
                    End If 'Active Employee Only
                Next i
            Finally
                ' The writer is closed on every way out of the loop, including an exception. An
                ' exception still passes up to the caller, because there is no Catch here.
                CFile.Close()
            End Try
            ' This message is reached only when the loop finishes without hitting a blank AltID or
            ' an exception.
            MsgBox("The export was created successfully!", MsgBoxStyle.Information, "Successful Export")
        Else
            'no file name has been entered
            MsgBox("You must enter a name for the file to continue.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Export Error")
        End If 'no filename entered by the user

    End Sub

    Public Sub GetDefinitions()
        Dim CFile As IO.StreamWriter
        Dim tmpStr As String
        Dim tmpLines() As String

        Dim directory_path As String
        ' The definition folder is created here, on load, so SetDefinitions can later create the
        ' file inside it when the window closes.
        directory_path = System.IO.Directory.GetParent(tpDefinitionFileName).FullName
        'check to see if the directory exists
        If IO.Directory.Exists(directory_path) = False Then
            'the directory does not exist and we need to create it
            IO.Directory.CreateDirectory(directory_path)
        End If

        If IO.File.Exists(tpDefinitionFileName) = True Then
            Try
                tmpStr = tpReadFile(tpDefinitionFileName)
                ' The text is split on carriage returns only, so every line after the first still
                ' starts with a line feed, which Trim removes.
                tmpLines = tmpStr.Split(Chr(13))

                TxtFileLocation.Text = tmpLines(2).Trim
                txtFileName.Text = tmpLines(3).Trim
                TxtRegular.Text = tmpLines(4).Trim
                TxtOT1.Text = tmpLines(5).Trim
                txtOT2.Text = tmpLines(6).Trim
                txtOT3.Text = tmpLines(7).Trim
                TxtVac.Text = tmpLines(8).Trim
                TxtHoliday.Text = tmpLines(9).Trim
                TxtSick.Text = tmpLines(10).Trim
                txtPTO.Text = tmpLines(11).Trim
                txtJury.Text = tmpLines(12).Trim
                txtBereavement.Text = tmpLines(13).Trim

            Catch
            End Try
        End If
    End Sub

    Public Sub SetDefinitions()
        Dim CFile As Object
        Try
            ' CreateText overwrites the whole file. The WriteLine order below must stay in step
            ' with the indexes GetDefinitions reads.
            CFile = IO.File.CreateText(tpDefinitionFileName)
            CFile.WriteLine("V4.00")
            CFile.WriteLine("*******************************")
            CFile.WriteLine(TxtFileLocation.Text)
            CFile.WriteLine(txtFileName.Text)
            CFile.WriteLine(TxtRegular.Text)
            CFile.WriteLine(TxtOT1.Text)
            CFile.WriteLine(txtOT2.Text)
            CFile.WriteLine(txtOT3.Text)
            CFile.WriteLine(TxtVac.Text)
            CFile.WriteLine(TxtHoliday.Text)
            CFile.WriteLine(TxtSick.Text)
            CFile.WriteLine(txtPTO.Text)
            CFile.WriteLine(txtJury.Text)
            CFile.WriteLine(txtBereavement.Text)

            CFile.Close()
        Catch
            'Do not output a message here at all
        End Try
    End Sub

    Public Function ToBoolean(ByVal S As String) As Boolean
        ' The match is exact and case-sensitive, so "true" or " True" return False.
        If S = "True" Then
            ToBoolean = True
        Else
            ToBoolean = False
        End If
    End Function

    Public Function tpCreateFileName(ByVal FN As String, ByVal Loc As String) As String
        Dim tmpStr As String
        'okay, here we need to get the information from the file name
        tpGetPeriodDates(FN, tpBeginPP, tpEndPP)
        ' Loc is joined directly to the end date, formatted as six digits (month, day, two-digit
        ' year), so Loc must end with a path separator.
        tmpStr = Loc & Format(tpEndPP, "MMddyy") & ".csv"
        tpCreateFileName = tmpStr
    End Function


    Public Function GetProgramTitle() As String
        Dim sProgTitle As String
        Dim myAssembly As System.Reflection.Assembly
        Dim myName As System.Reflection.AssemblyName

        sProgTitle = ""
        ' Get the currently executing assembly.
        myAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        myName = myAssembly.GetName()
        ' Drops the first four characters of the assembly name. For example, "Exp_Lanravel" gives
        ' "Lanravel Export    Version: 1.2.3". A name shorter than four characters throws.
        sProgTitle = myName.Name.Substring(4) & " Export    "
        ' Only the major, minor and build numbers are shown; the revision number is left out.
        sProgTitle = sProgTitle & "Version: " & myName.Version.Major & "." & myName.Version.Minor & "." & myName.Version.Build
        GetProgramTitle = sProgTitle
    End Function

    Public Sub UpdatePayPeriodList(ByVal FN As String)
        Dim CPPName As String
        Dim Folders() As String
        Dim Fc As Object
        Dim i As Object
        Dim Path As String


        Path = IO.Path.Combine(tpDataPath.Root, cboxCompany.Text)

        If System.IO.Directory.Exists(Path) = True Then
            ' Each subfolder of the company folder is taken as one pay period, listed in the
            ' reverse of the order GetDirectories returned.
            Folders = System.IO.Directory.GetDirectories(Path)

            Array.Reverse(Folders)

            If Folders.GetUpperBound(0) >= 0 Then

                cboxPayPeriods.Items.Clear()
                For i = 0 To Folders.GetUpperBound(0)
                    cboxPayPeriods.Items.Add(IO.Path.GetFileName(Folders(i)))
                Next

                ' The first item is selected so that the pay-period box is never left empty.
                cboxPayPeriods.SelectedIndex = 0
            Else
                cboxPayPeriods.Items.Clear()
                ' A placeholder item is added when there are no pay-period folders. Exporting with
                ' it builds a path to a folder of that name, which tpGetPeriodDates then reports
                ' as unreadable.
                cboxPayPeriods.Items.Add("No Extracted Pay Period")
                cboxPayPeriods.SelectedIndex = 0
            End If
        Else
            cboxPayPeriods.Items.Clear()
            cboxPayPeriods.Items.Add("No Extracted Pay Period")
            cboxPayPeriods.SelectedIndex = 0
        End If

        If Not FN = "" Then
            ' FN is read as root\company\pay period. The last part selects the pay period and its
            ' parent folder selects the company, so ...\CompanyA\PP01 selects "CompanyA" and
            ' "PP01".
            Dim tmpPayPeriod As String = IO.Path.GetFileName(FN)
            Dim tmpCompany As String = IO.Path.GetDirectoryName(FN)
            tmpCompany = IO.Path.GetFileName(tmpCompany)
            cboxCompany.Text = tmpCompany
            cboxPayPeriods.Text = tmpPayPeriod
            Me.cboxCompany.SelectedText = tmpCompany
            Me.cboxPayPeriods.SelectedText = tmpPayPeriod
        End If

    End Sub


    Private Sub cboxCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxCompany.SelectedIndexChanged
        ' The pay-period list is rebuilt for the newly chosen company before the stored path is
        ' recomputed, so the path uses that company's first pay period.
        UpdatePayPeriodList("")
        tpPayPeriodFileName = IO.Path.Combine(tpDataPath.Root, cboxCompany.Text)
        tpPayPeriodFileName = IO.Path.Combine(tpPayPeriodFileName, cboxPayPeriods.Text)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub btnUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdates.Click
        Call tpCheckForUpdates()
    End Sub

    Public Function tpCheckForUpdates() As Boolean
        Dim i As Object
        Dim pid As Integer
        Dim aProcesses() As System.Diagnostics.Process

        Dim exePath As String = System.Windows.Forms.Application.StartupPath()

        Dim myProcess As New System.Diagnostics.ProcessStartInfo()

        myProcess.FileName = exePath & "\Payroll Export Updaters\" & "Exp_Lanravel_Updater.exe"
        myProcess.Arguments = "/checknow"

        ' When an updater is already running, its window is brought to the front instead of
        ' starting a second copy.
        If System.Diagnostics.Process.GetProcessesByName("Exp_Lanravel_Updater").Length > 0 Then
            'this means an instance of the updater is already running
            aProcesses = System.Diagnostics.Process.GetProcesses()

            ' The loop stops at the first process with the updater's name. Its Id is used only to
            ' activate that process's window.
            For i = 0 To aProcesses.GetUpperBound(0)
                If aProcesses(i).ProcessName = "Exp_Lanravel_Updater" Then
                    pid = aProcesses(i).Id
                    Exit For
                End If
            Next

            AppActivate(pid)
        Else

            Try
                ' The updater is started from the "Payroll Export Updaters" folder under the
                ' program folder, with /checknow as its argument.
                System.Diagnostics.Process.Start(myProcess)
            Catch ex As Exception
                'there was an error trying to start the updater
                MsgBox(ex.Message)
                MsgBox("Failed to launch Lanravel Updater." & vbCrLf & vbCrLf & "Check to make sure that Lanravel Updater is installed on this computer.", MsgBoxStyle.Exclamation)
            End Try

        End If
    End Function

    Private Sub cboxPayPeriods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxPayPeriods.SelectedIndexChanged
        tpPayPeriodFileName = IO.Path.Combine(tpDataPath.Root, cboxCompany.Text)
        tpPayPeriodFileName = IO.Path.Combine(tpPayPeriodFileName, cboxPayPeriods.Text)
    End Sub



    Private Sub btnUserGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserGuide.Click
        'This button will open up the users guide so that they can see some 
        'suggestions on how to use this software
        Dim exePath As String = System.Windows.Forms.Application.StartupPath()

        ' The user guide is opened from the program's startup folder.
        System.Diagnostics.Process.Start(exePath & "\LanravelExport.pdf")
    End Sub

    Private Sub Exp_Lanravel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = GetProgramTitle()

        ' Without a configured data path the program shows a message and ends, because every later
        ' step builds its paths from tpDataPath.Root.
        If TPGetDataPath() = True Then
            ' This default export folder is replaced if the definition file loaded below holds a
            ' saved location.
            Me.TxtFileLocation.Text = IO.Path.Combine(tpDataPath.Root, "Export")

            'let's update the common first
            My.Settings.Item("TPDataConnectionString") = TPChangeDatabaseDataSource(My.Settings.Item("TPDataConnectionString"), tpDataPath.Database)
            My.Settings.Save()

            'Update the table adapters
            Me.taCompany.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")
            Me.taTotals.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")

            Me.taExtProfile.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")
            Me.taExtSystem.Connection.ConnectionString = My.Settings.Item("TPDataConnectionString")

            'now fill the Table adapters with data
            Me.taCompany.Fill(Me.DsTPData.tblCompany)



            ' The stored path is cleared before tpGetExportFileTmp runs. Whatever it holds
            ' afterwards is used to preselect the company and pay period, and an empty value
            ' leaves the list's first entries selected.
            tpPayPeriodFileName = ""
            tpGetExportFileTmp(tpPayPeriodFileName)
            UpdatePayPeriodList(tpPayPeriodFileName)

            tpPayPeriodFileName = IO.Path.Combine(tpDataPath.Root, cboxCompany.Text)
            tpPayPeriodFileName = IO.Path.Combine(tpPayPeriodFileName, cboxPayPeriods.Text)

            'set the default definition file
            tpDefinitionFileName = IO.Path.Combine(tpDataPath.Root, "ExportDef\TP_Lanravel.def")
            GetDefinitions()

            ' The folder dialog is given its start folder only after the definitions have set the
            ' final export location.
            FolderBrowser.SelectedPath = TxtFileLocation.Text
        Else
            MsgBox("The data path has not been established." & vbNewLine & vbNewLine & "Run 'tpCentral' and configure you software before attempting to export time data.", MsgBoxStyle.Information)
            End
        End If
    End Sub
End Class
