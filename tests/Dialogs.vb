' The forms share the default instances of My.Forms: run the tests one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Dialogs
    ''' <summary>
    ''' Runs the action, closing each message box it opens, and returns how many were closed.
    ''' </summary>
    Function MessagesWhile(ByVal action As Action) As Integer
        Dim count As Integer = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal Then
                                           count += 1
                                           f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return count
    End Function
End Module
