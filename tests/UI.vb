Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests on one thread with a message loop, the thread that makes the program's forms,
''' and drives modal dialogs from a timer.
''' </summary>
Friend Module UI
    Private host As Control

    Sub Run(ByVal body As Action)
        If host Is Nothing Then
            Dim ready As New Threading.ManualResetEvent(False)
            Dim loopThread As New Threading.Thread(Sub()
                                                       host = New Control()
                                                       host.CreateControl()
                                                       ready.Set()
                                                       Application.Run()
                                                   End Sub)
            loopThread.SetApartmentState(Threading.ApartmentState.STA)
            loopThread.IsBackground = True
            loopThread.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            body()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        Rethrow(failure)
    End Sub

    ''' <summary>Form2's default instance, shown, as the program starts it.</summary>
    Function Main() As Form2
        Dim form As Form2 = Global.functional_image.My.MyProject.Forms.Form2
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Calls open, which may show a modal dialog; once it is up, hands it to inside and closes it.
    ''' Returns the dialog, or Nothing when none opened.
    ''' </summary>
    Function Modal(ByVal open As Action, Optional ByVal inside As Action(Of Form) = Nothing) As Form
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim dialog As Form = Nothing
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   For Each form As Form In Application.OpenForms
                                       If form.Modal AndAlso form.Visible AndAlso Not before.Contains(form) Then dialog = form
                                   Next
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   Try
                                       If inside IsNot Nothing Then inside(dialog)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   dialog.Close()
                               End Sub
        timer.Start()
        open()
        timer.Stop()
        Rethrow(failure)
        Return dialog
    End Function

    Private Sub Rethrow(ByVal failure As Exception)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Raises a control's event through its protected On... method.</summary>
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {e})
    End Sub
End Module
