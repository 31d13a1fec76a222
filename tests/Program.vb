<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program in the test process as My.MyApplication starts it, and raises the events that a
''' user's actions raise.
''' </summary>
Module Program

    ''' <summary>Raises a control's or timer's own event through its protected On... method.</summary>
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Starts the program on a thread of its own and calls act once Form1 shows, then clicks OK;
    ''' returns Form1 when the program has ended, and throws what act threw.
    ''' </summary>
    Function RunProgram(act As Action(Of Form1)) As Form1
        Dim form As Form1 = Nothing
        Dim failure As Exception = Nothing
        Dim thread As New Thread(
            Sub()
                form = Global.EaseDisabled.My.MyProject.Forms.Form1
                AddHandler form.Shown,
                    Sub()
                        Try
                            act(form)
                        Catch ex As Exception
                            failure = ex
                        End Try
                        Raise(form.GlassButton1, "OnClick", EventArgs.Empty)
                    End Sub
                Call New Global.EaseDisabled.My.MyApplication().Run(New String() {})
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(30000), "the program did not end")
        If failure IsNot Nothing Then Throw failure
        Return form
    End Function
End Module
