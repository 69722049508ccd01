''' <summary>Closes the message boxes a test's own call opens, as a user pressing OK would.</summary>
Public Class MessageBoxes
    Implements IDisposable

    Private Running As Boolean = True
    Public Closed As Integer

    Public Sub New()
        ' A background thread looks every 300 ms for open forms whose type name contains
        ' "MessageBox" and closes each one through BeginInvoke on the form's own thread; Closed
        ' counts the closes.
        Dim t As New Threading.Thread(
            Sub()
                Do While Running
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If f.GetType().Name.Contains("MessageBox") Then
                            f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                            Closed += 1
                        End If
                    Next
                    Threading.Thread.Sleep(300)
                Loop
            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This only stops the loop, which ends at its next pass.
        Running = False
    End Sub

End Class
