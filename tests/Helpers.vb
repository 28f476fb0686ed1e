
''' <summary>
''' Runs every test on one UI thread with its own message loop, points the program's data folder
''' at a temporary one, and answers the dialogs the program opens.
''' </summary>
Public Module Helpers
    Private ui As Form
    Private mainForm As Form1
    Public ReadOnly Messages As New List(Of String)

    Public Sub OnUi(body As Action)
        If ui Is Nothing Then
            Dim ready As New Threading.ManualResetEvent(False)
            Dim t As New Threading.Thread(Sub()
                                              ui = New Form
                                              Dim h = ui.Handle
                                              ready.Set()
                                              Application.Run()
                                          End Sub)
            t.SetApartmentState(Threading.ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
            ' The windows close and the loop ends before the runner unloads the tests, so no
            ' paint is cut off part way through.
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                 ui.Invoke(New Action(AddressOf Application.ExitThread))
                                                                 t.Join()
                                                             End Sub
        End If
        Dim err As ExceptionDispatchInfo = Nothing
        ui.Invoke(Sub()
                      Try
                          body()
                      Catch ex As Exception
                          err = ExceptionDispatchInfo.Capture(ex)
                      End Try
                  End Sub)
        If err IsNot Nothing Then err.Throw()
    End Sub

    ''' <summary>A fresh, empty data folder for the program, as PublicFolder and the names built on it.</summary>
    Public Function NewHome() As String
        Dim home As String = Path.Combine(Path.GetTempPath(), "callsearch-test-" & Guid.NewGuid.ToString("N")) & "/"
        PublicFolder = home
        iniFileName = home & "CallSearch.cfg"
        ini = New IniFiles(iniFileName)
        fccdata_name = home & "FCCdata.db"
        postal_name = home & "postal.db"
        DistrictFolder = home & "Districts\"
        Return home
    End Function

    ''' <summary>
    ''' The main window after its first start on the stand-in servers (downloads and loads), made
    ''' once and shared: the later tests look up and search its data.
    ''' </summary>
    Public Function Main() As Form1
        If mainForm Is Nothing Then
            NewHome()
            mainForm = New Form1
            mainForm.Show()
            CloseMessageBoxes()
            WaitFor(Function() mainForm.lblSunRise.Text.Contains("/"), 120)
        End If
        Return mainForm
    End Function

    Public Sub WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim stopAt As Date = Now.AddSeconds(seconds)
        Do Until done()
            If Now > stopAt Then Throw New TimeoutException("gave up waiting")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Calls one of the program's private members, such as an event handler.</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Try
            Return target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, args)
        Catch ex As Reflection.TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Public Sub Click(target As Object, handler As String)
        CallPrivate(target, handler, target, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The next time a form of type T opens, act runs on it (the answer a user would give).
    ''' Message boxes that open meanwhile are closed with their text kept in Messages.
    ''' </summary>
    Public Sub Answer(Of T As Form)(act As Action(Of T), Optional caption As String = Nothing)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If TypeOf f Is T AndAlso f.Visible AndAlso (caption Is Nothing OrElse f.Text = caption) Then
                                           timer.Stop()
                                           act(DirectCast(f, T))
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next dialog with that caption (an input box, a file dialog) with text.</summary>
    Public Sub AnswerText(caption As String, text As String)
        Answer(Of Form)(Sub(d)
                            d.Controls.OfType(Of Control).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = text
                            d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK" OrElse b.Text = "Save").PerformClick()
                        End Sub, caption)
    End Sub

    ''' <summary>Closes each message box as it opens, keeping its caption and text in Messages.</summary>
    Public Sub CloseMessageBoxes()
        Static timer As Timer
        If timer IsNot Nothing Then Return
        timer = New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.GetType.Name = "MessageBoxForm" Then
                                           ' A box closed before it is up stays open, so it is closed again on the next
                                           ' tick; Tag keeps it from being recorded twice.
                                           Dim text = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                           If f.Tag Is Nothing Then Messages.Add(f.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(f))))
                                           f.Tag = True
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub
End Module
