Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs a piece of a test on its own STA thread, as the program's forms need.</summary>
Module UiThread
    ''' <summary>
    ''' Runs action on a new STA background thread and waits up to a minute. An exception from it is
    ''' caught there and rethrown on the calling thread as the inner exception.
    ''' </summary>
    Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         action()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        ' A hung form then cannot keep the test process alive.
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(TimeSpan.FromSeconds(60)), "the forms did not finish within a minute")
        If failure IsNot Nothing Then Throw New Exception("UI thread failed", failure)
    End Sub
End Module
