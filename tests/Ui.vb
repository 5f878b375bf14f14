Imports System.Threading

''' <summary>
''' Runs a test's screen work on one UI thread and answers the windows it opens as a user would:
''' each queued answer waits for a window of its type to show, then acts on it (clicks a button,
''' fills a field). Modal windows keep the thread's timer running, so their answers come through.
''' </summary>
Public Module Ui
    Private marshal As Control
    Private actFailure As Exception
    Private ReadOnly pending As New List(Of KeyValuePair(Of String, Action(Of Form)))
    ''' <summary>
    ''' The texts of the message boxes answered so far.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(ByVal body As Action)
        If marshal Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    marshal = New Control()
                                    marshal.CreateControl()
                                    Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                                    AddHandler timer.Tick, AddressOf Answer
                                    timer.Start()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        marshal.Invoke(Sub()
                           pending.Clear()
                           actFailure = Nothing
                           Messages.Clear()
                           Try
                               body()
                           Catch ex As Exception
                               failure = ex
                           Finally
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   f.Dispose()
                               Next
                           End Try
                       End Sub)
        If actFailure IsNot Nothing Then failure = actFailure
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Acts on the next window of this type once it shows.
    ''' </summary>
    Public Sub WhenShown(ByVal typeName As String, ByVal act As Action(Of Form))
        pending.Add(New KeyValuePair(Of String, Action(Of Form))(typeName, act))
    End Sub

    ''' <summary>
    ''' Answers the next message box with the button that has this text (OK, Yes, No).
    ''' </summary>
    Public Sub Reply(ByVal button As String)
        WhenShown("MessageBoxForm", Sub(f)
                                        Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                        Click(f, button)
                                    End Sub)
    End Sub

    ''' <summary>
    ''' Clicks the button of the window that has this text or name.
    ''' </summary>
    Public Sub Click(ByVal f As Control, ByVal button As String)
        Dim b = All(f).OfType(Of Button).First(Function(c) c.Name = button OrElse c.Text.Replace("&", "") = button)
        b.PerformClick()
    End Sub

    ''' <summary>
    ''' Chooses the list's item and opens it, as a double-click does.
    ''' </summary>
    Public Sub Activate(ByVal lv As ListView, ByVal index As Integer)
        lv.Items(index).Selected = True
        GetType(ListView).GetMethod("OnItemActivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lv, {EventArgs.Empty})
    End Sub

    Public Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Public Function Opened(ByVal typeName As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = typeName OrElse f.Name = typeName)
    End Function

    Private Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Sub Answer(sender As Object, e As EventArgs)
        If pending.Count = 0 Then Exit Sub
        Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = pending(0).Key AndAlso x.Visible)
        If f Is Nothing Then Exit Sub
        Dim act = pending(0).Value
        pending.RemoveAt(0)
        ' Posted, so that a window the act opens runs its own loop while the timer goes on.
        marshal.BeginInvoke(Sub()
                                Try
                                    act(f)
                                Catch ex As Exception
                                    If actFailure Is Nothing Then actFailure = ex
                                    f.Close()
                                End Try
                            End Sub)
    End Sub
End Module
