''' <summary>
''' Class whose load handler and two other handlers all have empty bodies, alongside one private
''' integer field.
''' </summary>
Public Class pre

    Private x As Integer

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub pre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub pb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
