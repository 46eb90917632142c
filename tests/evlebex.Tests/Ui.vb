Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test's steps on one thread, as the program runs its forms on one UI thread; the
''' default form instances (MainForm, Startform) belong to that thread.
''' </summary>
Friend Module Ui
    Private ReadOnly Steps As New BlockingCollection(Of Action)
    Private Worker As Thread

    Sub Run(body As Action)
        If Worker Is Nothing Then
            ' The test host is not the program's exe: its database is the copy beside evlebex.exe.
            dbsource = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "Evlebex.sqlite")
            Worker = New Thread(Sub()
                                    For Each s In Steps.GetConsumingEnumerable()
                                        s()
                                    Next
                                End Sub)
            Worker.IsBackground = True
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Steps.Add(Sub()
                          Try
                              body()
                              Application.DoEvents()
                          Catch ex As Exception
                              failure = ExceptionDispatchInfo.Capture(ex)
                          End Try
                          done.Set()
                      End Sub)
            If Not done.Wait(120000) Then Throw New TimeoutException("The UI thread did not finish the step.")
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private LaterFailure As ExceptionDispatchInfo

    ''' <summary>
    ''' Runs the step once the UI thread's message loop turns again: inside a modal dialog or
    ''' Application.Run. A failure closes the open forms, ending that loop, and ThrowLaterFailure
    ''' throws it.
    ''' </summary>
    Sub Later(stepBody As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               t.Dispose()
                               Try
                                   stepBody()
                               Catch ex As Exception
                                   LaterFailure = ExceptionDispatchInfo.Capture(ex)
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       f.Close()
                                   Next
                               End Try
                           End Sub
        t.Start()
    End Sub

    Sub ThrowLaterFailure()
        Dim f = LaterFailure
        LaterFailure = Nothing
        If f IsNot Nothing Then f.Throw()
    End Sub

    ''' <summary>
    ''' Closes the message box that the next step opens and gives back the number of message boxes
    ''' closed.
    ''' </summary>
    Function CloseMessageBoxes(stepBody As Action) As Integer
        Dim closed As Integer = 0
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name.Contains("MessageBox") Then
                                       f.Close()
                                       closed += 1
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            stepBody()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return closed
    End Function

    ''' <summary>The program's forms, as its own code names them.</summary>
    ReadOnly Property Forms As evlebex.My.MyProject.MyForms
        Get
            Return evlebex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>A new Startform and MainForm, shown as Start shows them.</summary>
    Function OpenMainForm() As evlebex.MainForm
        Forms.MainForm = Nothing
        Forms.Startform = Nothing
        Forms.Startform.Show()
        Forms.Startform.StartButton.PerformClick()
        Return Forms.MainForm
    End Function

    ''' <summary>MainForm with a typed spectrum and concentration, then Calculate: Result opens.</summary>
    Function OpenResult() As evlebex.Result
        Dim main = OpenMainForm()
        Forms.Result = Nothing
        main.SubstanceTextBox.Text = "Test"
        main.ConcTextBox.Text = "0.000001"
        For Each row In {({"290", "20000", "0.1"}), ({"300", "15000", "0.1"}), ({"320", "8000", "0.1"}), ({"350", "2000", "0.1"}), ({"400", "0", "0.1"})}
            main.ExpDataDGV.Rows.Add(row)
        Next
        main.CaliButton.PerformClick()
        Return Forms.Result
    End Function

    ''' <summary>
    ''' Runs xclip on X's clipboard, pumping the UI thread's messages meanwhile so that the
    ''' program can answer it as the clipboard's owner; gives back what xclip printed.
    ''' </summary>
    Function XClip(args As String) As String
        Return Clip("xclip", "-selection clipboard " & args, Nothing)
    End Function

    ''' <summary>
    ''' Puts text on X's clipboard as another program owns it. xsel answers only text targets,
    ''' as a spreadsheet does; xclip gives its text for every target, and Mono reads that as its
    ''' own serialized formats.
    ''' </summary>
    Sub XSel(text As String)
        Clip("xsel", "--clipboard --input", text)
    End Sub

    Private Function Clip(command As String, args As String, input As String) As String
        Dim info As New ProcessStartInfo(command, args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardInput = input IsNot Nothing}
        ' Mono takes the clipboard over only as its messages are handled: a request sent at once
        ' goes unanswered.
        Pump(Date.Now.AddSeconds(1), Function() False)
        Using p = Process.Start(info)
            If input IsNot Nothing Then
                p.StandardInput.Write(input)
                p.StandardInput.Close()
            End If
            Dim output = p.StandardOutput.ReadToEndAsync()
            Pump(Date.Now.AddSeconds(20), Function() p.HasExited)
            Return If(input Is Nothing, output.Result, "")
        End Using
    End Function

    Private Sub Pump(until As Date, done As Func(Of Boolean))
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub
End Module
