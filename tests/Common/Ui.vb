Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests need to use the forms as a user does: run the message loop, and answer the
''' message boxes and dialogs that a job opens.
''' </summary>
Public Module Ui

    ''' <summary>Lets the form handle what is waiting in its message queue.</summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 50)
        Dim stopAt = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While DateTime.Now < stopAt
    End Sub

    ''' <summary>
    ''' Runs a job that may open modal message boxes or dialogs; each is answered with reply as soon
    ''' as it shows (closed, where reply is None), and the texts they showed are returned in order.
    ''' </summary>
    Public Function Answering(ByVal job As Action, Optional ByVal reply As DialogResult = DialogResult.None) As List(Of String)
        Dim shown As New List(Of String)
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not before.Contains(f) AndAlso f.Modal Then
                        shown.Add(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text).Concat({f.Text}).Where(Function(t) t <> "")))
                        If reply = DialogResult.None Then f.Close() Else f.DialogResult = reply
                    End If
                Next
            End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>A fresh folder for the files that a test writes.</summary>
    Public Function TempFolder() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "becond-tests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(path)
        Return path
    End Function
End Module
