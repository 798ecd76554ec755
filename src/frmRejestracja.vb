''' <summary>
''' Shows this computer's request code from RequestCode as the window loads, copies it to the
''' clipboard with one button and closes with the other.
''' </summary>
Public Class frmRejestracja

    Private Sub frmRejestracja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = RequestCode()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Clipboard.SetText(TextBox1.Text)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
