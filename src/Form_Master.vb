''' <summary>
''' Form whose load handler is empty, so it adds no behavior.
''' </summary>
Public Class Form_Master

    Private Sub Form_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
