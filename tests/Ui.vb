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

    ' Answers every message box that comes while act runs with the given button; returns the last
    ' one's title ("" when none came).
    Function Answering(ByVal answer As DialogResult, ByVal act As Action) As String
        Dim seen As String = ""
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.GetType().Name = "MessageBoxForm" Then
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

    ' A click on a button: PerformClick acts only on a button that shows, so its tab comes first.
    Sub Press(ByVal form As Form, ByVal name As String)
        Dim button = Find(Of Button)(form, name)
        Dim page As Control = button.Parent
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        Find(Of TabControl)(form, "submittal").SelectedTab = CType(page, TabPage)
        button.PerformClick()
    End Sub

    ' Raises a control's event as the control does, through its protected On... method.
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        Try
            target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {args})
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Sub ClickCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer)
        Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(column, row))
    End Sub

    ' Opening a document is Process.Start, which under Mono here cannot reach a viewer and throws.
    Sub AssertOpensDocument(ByVal act As Action)
        Assert.Throws(Of ComponentModel.Win32Exception)(act)
    End Sub

    Sub Close(ByVal form As Form)
        Answering(DialogResult.Yes, AddressOf form.Close)
    End Sub
End Module
