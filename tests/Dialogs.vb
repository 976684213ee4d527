<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the message boxes and modal dialogs that a program routine opens, as NOTES.md says: a
''' timer started before the call ticks inside the modal loop.
''' </summary>
Module Dialogs
    ''' <summary>
    ''' Runs action; each message box that opens meanwhile is answered with the first of buttons
    ''' that it has, and its caption is recorded. onDialog gets every other modal form that opens.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ByVal ParamArray buttons As String()) As List(Of String)
        Return Driving(action, Nothing, buttons)
    End Function

    Public Function Driving(ByVal action As Action, ByVal onDialog As Func(Of Form, Boolean), ByVal ParamArray buttons As String()) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If handled.Contains(f) OrElse Not f.Visible Then Continue For
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       handled.Add(f)
                                       seen.Add(f.Text)
                                       Dim b As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) buttons.Contains(x.Text))
                                       If b Is Nothing Then b = f.Controls.OfType(Of Button)().First()
                                       b.PerformClick()
                                   ElseIf onDialog IsNot Nothing AndAlso f.Modal Then
                                       If onDialog(f) Then handled.Add(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Runs the form's own KeyDown handler, as a key pressed on the form does.</summary>
    Public Sub Press(ByVal form As Form, ByVal k As Keys)
        form.GetType().GetMethod(form.GetType().Name & "_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, New KeyEventArgs(k)})
    End Sub

    ''' <summary>
    ''' Press from the form's message queue: Mono doesn't tick a timer again while its own Tick
    ''' runs, so a spin or a message box started from onDialog would see no more ticks.
    ''' </summary>
    Public Sub PressLater(ByVal form As Form, ByVal k As Keys)
        form.BeginInvoke(New MethodInvoker(Sub() Press(form, k)))
    End Sub

    ''' <summary>True while the form's drums spin (its DRMACT).</summary>
    Public Function Spinning(ByVal form As Form) As Boolean
        Return CBool(form.GetType().GetField("DRMACT", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
    End Function

    ''' <summary>The program's own folder, where it reads and writes its files.</summary>
    Public Function ProgramDir() As String
        Return SLLOT6.My.Application.Info.DirectoryPath
    End Function

    ''' <summary>The factory settings, written as the menu's first start writes them.</summary>
    Public Sub FreshInstall()
        DftFont = "MS UI Gothic"    ' as Main picks it
        Answering(Sub()
                      KanInit()
                      RndSetInit() : RndSetWrite()
                      UsrRndInit() : UsrRndWrite()
                      KanriDataInit()
                  End Sub, "OK")
    End Sub
End Module
