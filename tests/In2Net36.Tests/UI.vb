Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs the tests on one UI thread with a message loop, as the program runs its forms, so that the
''' program's default form instances are shared by the tests.
''' </summary>
Public NotInheritable Class UI
    Private Shared host As Form

    Shared Sub New()
        Dim ready As New ManualResetEvent(False)
        Dim created As Form = Nothing
        Dim t As New Thread(Sub()
                                created = New Form()
                                Dim handle = created.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        host = created
    End Sub

    ''' <summary>Runs body on the UI thread and fails the test with its exception.</summary>
    Public Shared Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        host.Invoke(Sub()
                        Try
                            body()
                        Catch ex As Exception
                            failure = ExceptionDispatchInfo.Capture(ex)
                        End Try
                    End Sub)
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Handles window messages until the condition holds; False when the time ran out.</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 15000) As Boolean
        Dim watch = Stopwatch.StartNew()
        While Not condition()
            If watch.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>Handles window messages for a while, so that posted work gets done.</summary>
    Public Shared Sub Pump(Optional milliseconds As Integer = 300)
        WaitFor(Function() False, milliseconds)
    End Sub

    ''' <summary>
    ''' Hands the next modal window that opens (a MsgBox, an InputBox, a form shown with ShowDialog)
    ''' to handler, which answers it as a user would.
    ''' </summary>
    Public Shared Sub OnDialog(handler As Action(Of Form))
        OnDialog(Of Form)(handler, Function(f) f.Modal)
    End Sub

    ''' <summary>Hands the next window of type T that shows (and that match accepts) to handler.</summary>
    Public Shared Sub OnDialog(Of T As Form)(handler As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (match Is Nothing OrElse match(f)))
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   timer.Dispose()
                                   handler(dialog)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Closes the next modal window with the given answer (Yes, No, OK, Cancel).</summary>
    Public Shared Sub Answer(result As DialogResult)
        OnDialog(Sub(f) f.DialogResult = result)
    End Sub
    ''' <summary>
    ''' Keeps closing every window of type T that opens (such as the warning that each page
    ''' not on https shows) until disposed; Count tells how many were closed.
    ''' </summary>
    Public Shared Function Dismiss(Of T As Form)() As Dismisser
        Return New Dismisser(GetType(T))
    End Function

    Public Class Dismisser
        Implements IDisposable
        Public Count As Integer
        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 50}

        Friend Sub New(type As Type)
            AddHandler timer.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) type.IsInstanceOfType(x) AndAlso x.Visible).ToList()
                                           Count += 1
                                           If f.Modal Then f.DialogResult = DialogResult.Cancel Else f.Close()
                                       Next
                                   End Sub
            timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class
End Class
