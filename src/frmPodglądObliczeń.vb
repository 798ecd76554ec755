Public Class frmPodglądObliczeń

    ' Grid styles set before the window is shown are lost when it binds on showing, so the grid
    ' is filled as the window loads.
    Private Sub frmPodglądObliczeń_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OtworzRaport()
    End Sub
End Class
