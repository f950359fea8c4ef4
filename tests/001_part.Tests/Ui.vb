Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tool on a UI thread of its own (the tool's My.Application is one per thread) and answers
''' it as a user would: each message box with Yes (its only button where it has one), keeping its
''' text, and each form awaited with When by the given steps.
''' </summary>
Public Module Ui
    Private ReadOnly timers As New List(Of Windows.Forms.Timer)
    Public ReadOnly Shown As New List(Of String)
    Private failure As Exception

    ''' <summary>
    ''' Runs act on a new UI thread; fails when it does not end within a minute.
    ''' </summary>
    Public Sub Run(act As Action)
        Shown.Clear()
        failure = Nothing
        Dim t As New Thread(Sub()
                                Every(Sub()
                                          For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
                                              Shown.Add(CStr(box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                              box.DialogResult = DialogResult.Yes
                                          Next
                                      End Sub)
                                Try
                                    act()
                                Catch ex As Exception
                                    failure = If(failure, ex)
                                End Try
                                timers.ForEach(Sub(x) x.Dispose())
                                timers.Clear()
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(60000) Then Throw New TimeoutException(String.Join(" / ", Shown))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Once a form of type T shows, runs steps on it (one time).
    ''' </summary>
    Public Sub [When](Of T As Form)(steps As Action(Of T))
        Dim ran As Boolean = False
        Every(Sub()
                  Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                  If ran OrElse f Is Nothing Then Return
                  ran = True
                  Try
                      steps(f)
                  Catch ex As Exception
                      failure = ex
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' A timer of its own for each, as a timer waits while its own handler runs.
    ''' </summary>
    Private Sub Every(act As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub() act()
        timers.Add(t)
        t.Start()
    End Sub
End Module
