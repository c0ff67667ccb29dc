''' <summary>
''' A launcher form whose buttons each start a separate executable. The program's path is built by
''' appending a fixed file name to Application.StartupPath, so each program must sit in the same
''' folder as this one. The click handlers share no state and can fire in any order, and every click
''' starts a new process.
''' </summary>
Public Class Form_BECOND
    ''' <summary>
    ''' Nothing runs at load, so the buttons depend on no setup here.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button_SOLSAREN_Click(sender As System.Object, e As System.EventArgs) Handles Button_SOLSAREN.Click
        ' If the file is absent, Process.Start throws a Win32Exception, which this handler does
        ' not catch.
        System.Diagnostics.Process.Start(Application.StartupPath & "\SOLSAREN.exe")
    End Sub

    Private Sub Button_ZENRARA_Click(sender As System.Object, e As System.EventArgs) Handles Button_ZENRARA.Click
        ' Repeated clicks each launch another instance, since no running process is checked for.
        System.Diagnostics.Process.Start(Application.StartupPath & "\ZENRARA.exe")
    End Sub

    Private Sub Button_NORROFEN_Click(sender As System.Object, e As System.EventArgs) Handles Button_NORROFEN.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\NORROFEN.exe")
    End Sub

    Private Sub Button_FENRATRO_Click(sender As System.Object, e As System.EventArgs) Handles Button_FENRATRO.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\FENRATRO.exe")
    End Sub

    Private Sub Button_ZENNOREN_Click(sender As System.Object, e As System.EventArgs) Handles Button_ZENNOREN.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\ZENNOREN.exe")
    End Sub

    Private Sub Button_BMEPW_Click(sender As System.Object, e As System.EventArgs) Handles Button_BMEPW.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\BMEPW.exe")
    End Sub

    Private Sub Button_API_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start(Application.StartupPath & "\API.exe")
    End Sub

End Class
