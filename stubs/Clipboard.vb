''' <summary>
''' Stand-in for the clipboard's image calls (stubs/): under Mono Clipboard.GetImage returns
''' Nothing, so a copy of the image is also kept in the process, as the clipboard keeps its own
''' copy. Each call is handed on to System.Windows.Forms.Clipboard as well.
''' </summary>
Friend Class Clipboard
    Private Shared obraz As Image

    Public Shared Sub Clear()
        obraz = Nothing
        System.Windows.Forms.Clipboard.Clear()
    End Sub

    Public Shared Sub SetImage(ByVal image As Image)
        obraz = CType(image.Clone(), Image)
        System.Windows.Forms.Clipboard.SetImage(obraz)
    End Sub

    Public Shared Function GetImage() As Image
        Dim schowek As Image = System.Windows.Forms.Clipboard.GetImage()
        If schowek Is Nothing Then schowek = obraz
        Return schowek
    End Function
End Class
