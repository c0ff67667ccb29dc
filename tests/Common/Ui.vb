Imports System.Reflection
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests need to use the forms as a user does: run the message loop, answer the message
''' boxes and dialogs that a job opens, raise events, look at a drawing and at a form's own fields.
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
    ''' Runs a job, answering each modal window it opens as soon as it shows: a message box is
    ''' answered OK and its text returned (Mono's message box draws its text rather than holding it
    ''' in a control); a file dialog is given the file name, where there is one; any other dialog is
    ''' answered OK.
    ''' </summary>
    Public Function Answering(ByVal job As Action, Optional ByVal file As String = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(b) b.Modal AndAlso b.DialogResult = DialogResult.None).ToList()
                    Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        texts.Add(text.GetValue(box))
                        box.DialogResult = DialogResult.OK
                    ElseIf file IsNot Nothing Then
                        box.ActiveControl.Text = file
                        CType(box.AcceptButton, Button).PerformClick()
                    Else
                        box.DialogResult = DialogResult.OK
                    End If
                Next
            End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its On... method.</summary>
    Public Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>A private field of a form, such as its zoom or pan state.</summary>
    Public Function Member(ByVal form As Form, ByVal name As String) As Object
        Return form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>Calls a private method of a form.</summary>
    Public Sub Calls(ByVal form As Form, ByVal name As String, ByVal ParamArray args() As Object)
        form.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
    End Sub

    ''' <summary>
    ''' The pixels shown on a drawing panel, above its buttons, that pass the test (by default the
    ''' dark or coloured ones).
    ''' </summary>
    Public Function Ink(ByVal p As Panel, Optional ByVal test As Func(Of Color, Boolean) = Nothing) As Integer
        If test Is Nothing Then test = Function(c) c.GetBrightness() < 0.5
        Pump(100)
        Using b As New Bitmap(p.Width, p.Height - 40), g = Graphics.FromImage(b)
            g.CopyFromScreen(p.PointToScreen(Point.Empty), Point.Empty, b.Size)
            Return Enumerable.Range(0, b.Width * b.Height).Count(Function(i) test(b.GetPixel(i Mod b.Width, i \ b.Width)))
        End Using
    End Function

    ''' <summary>The ids of the processes now running whose command line names the given text.</summary>
    Public Function Running(ByVal text As String) As List(Of Integer)
        Dim found As New List(Of Integer)
        For Each folder In IO.Directory.GetDirectories("/proc")
            Dim pid As Integer
            If Integer.TryParse(IO.Path.GetFileName(folder), pid) Then
                Try
                    If IO.File.ReadAllText(folder & "/cmdline").Contains(text) Then found.Add(pid)
                Catch ex As IO.IOException
                Catch ex As UnauthorizedAccessException
                End Try
            End If
        Next
        Return found
    End Function

    ''' <summary>
    ''' Runs a job that starts a program or opens a document and waits for a process whose command
    ''' line names it (not xdg-open, which only starts a document's viewer). Then ends what the job
    ''' started, by the processes' ids, and returns whether such a process came up.
    ''' </summary>
    Public Function Opens(ByVal file As String, ByVal job As Action) As Boolean
        Dim before = Running(file)
        job()
        Dim started As New List(Of Integer)
        Dim viewer As Boolean
        For i = 1 To 100
            started = Running(file).Except(before).ToList()
            viewer = started.Except(Running("xdg-open")).Any()
            If viewer Then Exit For
            Thread.Sleep(50)
        Next
        ' The tools' stand-in for Process hides the framework's by name, so this one is reached
        ' by reflection.
        Dim framework = Type.GetType("System.Diagnostics.Process, System")
        For Each pid In started
            Try
                framework.GetMethod("GetProcessById", {GetType(Integer)}).Invoke(Nothing, {pid}).Kill()
            Catch ex As TargetInvocationException
                ' It ended on its own, as xdg-open does once its viewer ends.
            End Try
        Next
        Return viewer
    End Function

    ''' <summary>
    ''' Runs a job under a culture that writes decimals with a comma, while the solver bin\NAME.bat
    ''' first waits the given seconds, as a slow solver does. The script is put back afterwards.
    ''' </summary>
    Public Sub SlowSolverDecimalComma(ByVal name As String, ByVal seconds As Integer, ByVal job As Action)
        Dim bat = IO.Path.Combine(Application.StartupPath, "bin", name & ".bat")
        Dim script = IO.File.ReadAllText(bat)
        Dim culture = Thread.CurrentThread.CurrentCulture
        ' Rewritten in place, the script keeps its run bit; $0 still names it, so it finds its
        ' folder.
        IO.File.WriteAllText(bat, script.Replace("d=$(dirname ""$0"")", "sleep " & seconds & vbLf & "d=$(dirname ""$0"")"))
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            job()
        Finally
            Thread.CurrentThread.CurrentCulture = culture
            IO.File.WriteAllText(bat, script)
        End Try
    End Sub

    ''' <summary>A fresh folder for the files that a test writes.</summary>
    Public Function TempFolder() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "becond-tests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(path)
        Return path
    End Function
End Module
