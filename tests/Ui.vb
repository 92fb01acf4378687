<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as the program runs: on a UI thread of its own (so the forms' default instances are
''' new), in an empty working folder, answering every message box and keeping its text.
''' </summary>
Friend Module Ui

    Friend Messages As New List(Of String)

    Friend Sub RunOnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Dim answerer As New System.Windows.Forms.Timer With {.Interval = 100}
                                     AddHandler answerer.Tick, AddressOf AnswerMessageBoxes
                                     answerer.Start()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         answerer.Dispose()
                                         For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                             form.Close()
                                         Next
                                     End Try
                                 End Sub)
        Messages.Clear()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "fritzdsl-" & Guid.NewGuid().ToString("N"))).FullName
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(TimeSpan.FromSeconds(90)), "the UI thread did not finish")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If form.GetType().Name = "MessageBoxForm" Then
                ' Mono's message box keeps its text in this field.
                Messages.Add(CStr(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)))
                form.Close()
            End If
        Next
    End Sub

    ''' <summary>Handles the UI's messages until the condition holds or 30 seconds have passed.</summary>
    Friend Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(30)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    ''' <summary>The sys-bin folders that the login window creates before the main window runs.</summary>
    Friend Sub MakeSysBin()
        For Each folder In {"sys-bin/log", "sys-bin/tr064", "sys-bin/recovery"}
            Directory.CreateDirectory(folder)
        Next
    End Sub

    ''' <summary>
    ''' Starts the router stand-in on a copy of its device data, which the test may change first,
    ''' shows the main window, waits until its refresh has ended and checks it; then ends the stand-in.
    ''' </summary>
    Friend Sub WithRefreshedMainWindow(changeData As Action(Of String), check As Action(Of Form1, String))
        Dim data As String = Directory.CreateDirectory("router-data").FullName
        For Each file In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            IO.File.Copy(file, Path.Combine(data, Path.GetFileName(file)))
        Next
        changeData?.Invoke(data)
        Dim router As Process = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Router.exe")}"" ""{data}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Assert.StartsWith("Router stand-in: serving", router.StandardOutput.ReadLine())
            MakeSysBin()
            Dim main As New Form1()
            main.Show()
            Assert.True(WaitFor(Function() RefreshEnded(main)), main.DSL_Status.Text)
            check(main, data)
        Finally
            router.Kill()
            router.WaitForExit()
        End Try
    End Sub

    ''' <summary>The TR-069 answer is the last step of a refresh that reached the router.</summary>
    Friend Function RefreshEnded(main As Form1) As Boolean
        Return main.DSL_Modem.Text.StartsWith("Name:") OrElse main.DSL_Modem.Text = "Unbekannt."
    End Function

End Module
