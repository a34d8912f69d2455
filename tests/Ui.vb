<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Opens Form1 in the laid-out working folder and drives its controls as a user would.
Module Ui
    Function Open() As Form1
        Environment.CurrentDirectory = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "run")
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Answers the next message box with the given button; returns its title ("" when none came).
    Function Answering(ByVal answer As DialogResult, ByVal act As Action) As String
        Dim seen As String = ""
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           timer.Stop()
                                           seen = open.Text
                                           open.DialogResult = answer
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        act()
        timer.Dispose()
        Return seen
    End Function

    Sub Close(ByVal form As Form)
        Answering(DialogResult.Yes, AddressOf form.Close)
    End Sub
End Module
