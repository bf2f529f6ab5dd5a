Imports System.Collections.Concurrent
Imports System.Threading
Imports System.Windows.Forms

' The program runs on one UI thread, and My.Application, My.Forms and the handler that saves
' My.Settings at shutdown belong to it; so every test runs on one such thread too.
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)()
    Private failure As Exception

    Sub New()
        Dim uiThread As New Thread(
            Sub()
                For Each job In Work.GetConsumingEnumerable()
                    job()
                Next
            End Sub) With {.IsBackground = True}
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
    End Sub

    Sub OnUiThread(body As Action)
        Using done As New ManualResetEventSlim()
            Work.Add(
                Sub()
                    Try
                        body()
                    Catch ex As Exception
                        failure = If(failure, ex)
                    End Try
                    done.Set()
                End Sub)
            done.Wait()
        End Using
        Dim thrown = failure
        failure = Nothing
        If thrown IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(thrown).Throw()
    End Sub

    ' Runs act from the message loop once the window that is being shown is up. A failing act
    ' closes every window, so that a broken job fails its test instead of leaving it waiting.
    Sub Later(act As Action)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Dispose()
                Try
                    act()
                Catch ex As Exception
                    failure = ex
                    For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
                        form.Close()
                    Next
                End Try
            End Sub
        timer.Start()
    End Sub

    Sub Choose(group As Control, text As String)
        group.Controls.OfType(Of RadioButton)().Single(Function(button) button.Text = text).Checked = True
    End Sub

    Function Chosen(group As Control) As String
        Return group.Controls.OfType(Of RadioButton)().Single(Function(button) button.Checked).Text
    End Function
End Module
