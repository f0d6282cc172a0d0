' STAND-IN for Lanravel Updater, the maker's program that "Check for Updates..." starts and that
' can't be had here. It shows that it was started, with what argument, and that there is no update
' server to ask here; then it ends. Lanravel.vbproj places it in "Payroll Export Updaters" beside
' the program where the build is not on Windows.
Module Exp_Lanravel_Updater

    Sub Main()
        MsgBox("Lanravel Updater (stand-in) was started with: " & Command() & vbCrLf & vbCrLf & "There is no update server to ask here.", MsgBoxStyle.Information, "Lanravel Updater")
    End Sub

End Module
