Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tool's screens on one UI thread (Mono's WinForms works from the first one only) and
''' answers them as a user would: each message box with Yes (its only button where it has one),
''' keeping its text, and each form awaited with When by the given steps.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly timers As New List(Of Windows.Forms.Timer)
    Public ReadOnly Shown As New List(Of String)
    Private failure As Exception
    Public dbg As String

    Sub New()
        Dim t As New Thread(Sub()
                                For Each act In work.GetConsumingEnumerable()
                                    act()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    ''' <summary>
    ''' Runs act on the UI thread; fails when it does not end within a minute.
    ''' </summary>
    Public Sub Run(act As Action)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Shown.Clear()
                     failure = Nothing
                     Every(Sub()
                               dbg = Now.ToString("HH:mm:ss.fff") & " " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType.Name))
                               For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
                                   Shown.Add(CStr(box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                   box.DialogResult = DialogResult.Yes
                               Next
                           End Sub)
                     Try
                         act()
                     Catch ex As Exception
                         err = ex
                     End Try
                     err = If(failure, err)
                     timers.ForEach(Sub(t) t.Dispose())
                     timers.Clear()
                     done.Set()
                 End Sub)
        If Not done.Wait(60000) Then Throw New TimeoutException(dbg & " " & String.Join(" / ", Shown) & " OPEN: " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType.Name & ":" & f.Text)))
        If err IsNot Nothing Then Throw New Exception(err.Message & " SHOWN: " & String.Join(" / ", Shown), err)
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
