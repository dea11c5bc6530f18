' The forms are driven on one test thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers a message box or dialog with the given caption from a timer on the test's thread, so
''' that no test waits on one; Answered tells whether one came up.
''' </summary>
Friend Class DialogAnswer
    Implements IDisposable

    Private WithEvents Tmr As New Timer With {.Interval = 20}
    Private ReadOnly Caption As String
    Private ReadOnly Result As DialogResult
    Public Answered As Boolean = False

    Public Sub New(ByVal Caption As String, ByVal Result As DialogResult)
        Me.Caption = Caption
        Me.Result = Result
        Tmr.Start()
    End Sub

    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
        For Each f As Form In Application.OpenForms
            If f.Text = Caption AndAlso f.Modal Then
                Answered = True
                f.DialogResult = Result
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tmr.Dispose()
    End Sub

End Class
