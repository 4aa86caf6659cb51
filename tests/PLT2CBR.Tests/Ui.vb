<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives FrmMain as a user does. Each test runs on a thread of its own with the form shown, and
''' every modal window that comes up is closed at once, its title recorded.
''' </summary>
Friend Module Ui

    Sub WithForm(body As Action(Of FrmMain))
        Dim failure As Exception = Nothing
        Dim worker As New Threading.Thread(
            Sub()
                Try
                    Using form As New FrmMain()
                        form.Show()
                        body(form)
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        worker.SetApartmentState(Threading.ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs the action and returns the titles of the dialogs and message boxes it showed.
    ''' </summary>
    Function Titles(action As Action) As String()
        Dim found As New List(Of String)
        Using closer As New Timer With {.Interval = 20}
            AddHandler closer.Tick,
                Sub()
                    For Each shown In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal).ToList()
                        found.Add(shown.Text)
                        shown.Close()
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        Return found.ToArray()
    End Function

    ''' <summary>
    ''' Types the text into the box and moves the focus on, so that the box loses it.
    ''' </summary>
    Function Leave(form As FrmMain, box As Control, text As String) As String()
        box.Text = text
        box.Focus()
        Return Titles(Sub() form.btnExecute.Focus())
    End Function

    Function Material(form As FrmMain, fatness As String, depthPerPassage As String, Optional maxDepth As String = Nothing) As String()
        Dim shown = Leave(form, form.mtbFatness, fatness).Concat(Leave(form, form.mtbDepthPerPassage, depthPerPassage))
        If maxDepth IsNot Nothing Then shown = shown.Concat(Leave(form, form.mtbMaxDepth, maxDepth))
        Return shown.ToArray()
    End Function

    Function Execute(form As FrmMain) As String()
        Return Titles(Sub() form.btnExecute.PerformClick())
    End Function
End Module
