<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on a thread of its own, so that it gets fresh default instances of the forms
''' (My.Forms keeps one set a thread), and answers the modal boxes that a job opens.
''' </summary>
Module Ui
    Friend ReadOnly Property Forms() As Global.IPL_Helper_4._0.My.MyProject.MyForms
        Get
            Return Global.IPL_Helper_4._0.My.MyProject.Forms
        End Get
    End Property

    Sub Run(ByVal test As Action)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              test()
                                          Catch ex As Exception
                                              failure = ex
                                          Finally
                                              For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                                  f.Dispose()
                                              Next
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Assert.True(t.Join(60000), "the job did not end")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Runs a job and closes each modal box it opens with the next of the answers; returns the
    ''' titles of the boxes that were answered.
    ''' </summary>
    Function Answering(ByVal job As Action, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim titles As New List(Of String)
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f) Then
                                           answered.Add(f)
                                           titles.Add(f.Text)
                                           Dim answer = answers(Math.Min(titles.Count, answers.Length) - 1)
                                           If answer = DialogResult.OK AndAlso f.AcceptButton IsNot Nothing Then
                                               f.AcceptButton.PerformClick()
                                           Else
                                               f.DialogResult = answer
                                           End If
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Dispose()
        End Try
        Return titles
    End Function

    ''' <summary>
    ''' Opens an IPL file holding the text in the main window through File, Open; returns its path.
    ''' </summary>
    Function OpenIpl(ByVal text As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, text)
        Forms.iplmain.Show()
        Forms.iplmain.OpenFileDialog1.FileName = path
        Answering(Sub() Forms.iplmain.MenuItem2.PerformClick(), DialogResult.OK)
        Return path
    End Function

    ''' <summary>
    ''' Raises an event of a control or timer through its protected On method, as a double-click of
    ''' the mouse or a tick of the clock would.
    ''' </summary>
    Sub Raise(ByVal target As Object, ByVal onEvent As String)
        target.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub
End Module
