Public Class frmPodglądObliczeń

End Class
