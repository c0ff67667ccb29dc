Imports Xunit
Imports BECOND_MAIN

Public Class LauncherTests

    <Fact>
    Public Sub A_button_starts_the_tool_of_its_name_from_the_launchers_folder()
        Dim launcher As New Form_BECOND
        launcher.Show()
        ' Opens waits for a new process whose command line names FENRATRO.exe, then kills it, so
        ' no tool is left running.
        Assert.True(Opens("FENRATRO.exe", Sub() launcher.Button_FENRATRO.PerformClick()))
        launcher.Close()
    End Sub

    <Fact>
    Public Sub The_BMEPW_button_fails_because_no_BMEPW_program_is_built()
        Dim launcher As New Form_BECOND
        launcher.Show()
        ' Checking this first ties the exception below to the missing program.
        Assert.False(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "BMEPW.exe")))
        Assert.ThrowsAny(Of Exception)(Sub() launcher.Button_BMEPW.PerformClick())
        launcher.Close()
    End Sub
End Class
