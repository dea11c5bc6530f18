Partial Public Class Configurator
    Inherits Form

    ''' <summary>
    ''' Handles mniExit.Click requires mniExit to be a WithEvents field of this class.
    ''' </summary>
    Private Sub mniExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniExit.Click
        ' Close raises FormClosing, where a handler can cancel it. A form shown modelessly is also
        ' disposed, so it cannot be shown again.
        Me.Close()
    End Sub

End Class
