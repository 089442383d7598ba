Imports System.Reflection
Imports System.Threading

' Runs the program's forms on one UI thread with a message loop, as the program does, and
' answers the modal dialogs they open.
Friend Module Ui
    Private ReadOnly Host As Control = StartHost()

    Private Function StartHost() As Control
        Dim ready As New ManualResetEvent(False)
        Dim c As Control = Nothing
        Dim t As New Thread(Sub()
                                c = New Control()
                                c.CreateControl()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        ' The loop ends before the process does, so that no window is left half painted.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            c.Invoke(Sub() Application.ExitThread())
                                                            t.Join()
                                                        End Sub
        Return c
    End Function

    ''' <summary>
    ''' Runs work on the UI thread. Each message box it shows is read and closed, and a folder
    ''' dialog is answered OK on the folder set before it opened. Returns the messages shown.
    ''' </summary>
    Function Run(work As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim failure As Exception = Nothing
        Host.Invoke(Sub()
                        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
                        AddHandler answer.Tick, Sub() AnswerDialogs(shown)
                        answer.Start()
                        Try
                            work()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            answer.Dispose()
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return shown
    End Function

    Private Sub AnswerDialogs(shown As List(Of String))
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    shown.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                    f.Close()
                Case "DialogForm"
                    f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Starts the program afresh: the forms' default instances are dropped and the main window is
    ''' created and shown, which runs its Load handler.
    ''' </summary>
    Sub Start()
        Run(Sub()
                My.Forms.CARGO = Nothing
                My.Forms.Form1 = Nothing
                My.Forms.Options = Nothing
                My.Forms.TABLES = Nothing
                My.Forms.Waves = Nothing
                CARGO.Show()
            End Sub)
    End Sub

    ''' <summary>A private field of a form, as the computations left it.</summary>
    Function Field(form As Object, name As String) As Object
        Return form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>A copy of the test ship folder, so that saved files stay apart.</summary>
    Function ShipFolder() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "ship-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        For Each f In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ship"))
            IO.File.Copy(f, IO.Path.Combine(folder, IO.Path.GetFileName(f)))
        Next
        Return folder
    End Function

    ''' <summary>File > New on a copy of the test ship, the folder dialog answered with it.</summary>
    Function LoadShip() As String
        Dim folder = ShipFolder()
        Run(Sub()
                Form1.fbd.SelectedPath = folder
                CARGO.NewToolStripMenuItem.PerformClick()
            End Sub)
        Return folder
    End Function
End Module
