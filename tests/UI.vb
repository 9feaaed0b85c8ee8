<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' steps on one thread that owns every window, as the program's own thread does,
''' and starts the main window as the program starts it.
''' </summary>
Module UI

    Private ReadOnly Steps As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Worker As System.Threading.Thread = Start_Worker()
    Private ReadOnly Answers As New List(Of Timer)

    Private Function Start_Worker() As System.Threading.Thread
        Dim objThread As New System.Threading.Thread(Sub()
                                                         For Each objStep As Action In Steps.GetConsumingEnumerable()
                                                             objStep()
                                                         Next
                                                     End Sub) With {.IsBackground = True}
        objThread.SetApartmentState(System.Threading.ApartmentState.STA)
        objThread.Start()
        Return objThread
    End Function

    ''' <summary>Runs objStep on the window thread and waits for it.</summary>
    Sub Run(ByVal objStep As Action)
        Dim objError As Exception = Nothing
        Dim objDone As New System.Threading.ManualResetEventSlim
        Steps.Add(Sub()
                      ' A window that no answer closes is closed after a while, and fails the step.
                      Dim objWatch As New Timer With {.Interval = 20000}
                      AddHandler objWatch.Tick, Sub()
                                                    For Each objForm As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                                                        objError = If(objError, New TimeoutException("unanswered window: " & objForm.Text))
                                                        objForm.Close()
                                                    Next
                                                End Sub
                      Answers.Add(objWatch)
                      objWatch.Start()
                      Try
                          objStep()
                      Catch ex As Exception
                          objError = If(objError, ex)
                      End Try
                      Answers.ForEach(Sub(t) t.Dispose())
                      Answers.Clear()
                      objDone.Set()
                  End Sub)
        If Not objDone.Wait(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("a window was left unanswered")
        If objError IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(objError).Throw()
    End Sub

    ''' <summary>
    ''' Answers the next window titled strTitle, once it shows during this step, with objAnswer;
    ''' called on the window thread before the code that opens it.
    ''' </summary>
    Sub Answer(ByVal strTitle As String, ByVal objAnswer As Action(Of Form))
        Dim objTimer As New Timer With {.Interval = 100}
        AddHandler objTimer.Tick, Sub()
                                      Dim objForm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = strTitle AndAlso f.Visible)
                                      If objForm Is Nothing Then Exit Sub
                                      objTimer.Dispose()
                                      objAnswer(objForm)
                                  End Sub
        Answers.Add(objTimer)
        objTimer.Start()
    End Sub

    ''' <summary>The stand-in database's port (stubs/orca/setup.sh).</summary>
    ReadOnly Property ORCA_Port As String
        Get
            Return If(Environment.GetEnvironmentVariable("ORCA_PORT"), "54320")
        End Get
    End Property

    ''' <summary>
    ''' The main window, started as the program starts it when it is not open: the trial dialog is
    ''' answered with its trial button and, on a first start, the ORCA settings dialog with the
    ''' stand-in database. Call it on the window thread.
    ''' </summary>
    Function Main_Window() As frmMain
        Dim objMain As frmMain = Global.ORCA_Misyu_Tokusoku.My.MyProject.Forms.frmMain
        If objMain.Visible Then Return objMain

        Answer("試用版", Sub(f) CType(f, frmKaniPass).cmdTrial.PerformClick())
        Get_Sys_ORCA2()
        If strORCAIPAddress.Length = 0 Then
            Answer("初回起動", Sub(f) f.Close())
            Answer("ORCA設定", Sub(f)
                                 With CType(f, frmORCASetting2_2)
                                     .txtIPAddress.Text = "127.0.0.1"
                                     .txtPort.Text = ORCA_Port
                                     .txtDBName.Text = "orca"
                                     .txtUser.Text = "orca"
                                     .txtPassword.Text = "orca"
                                     .cmdSave.PerformClick()
                                 End With
                             End Sub)
        End If
        objMain.Show()
        Return objMain
    End Function

End Module
