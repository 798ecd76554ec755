''' <summary>
''' Fills the request code on load, lets the user open the registration dialog, and accepts a
''' product key only if IsGoodKey matches it to that request code, then stores it in My.Settings.ID
''' and closes.
''' </summary>
Public Class frmAktywacja
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbRequestCode.Text = RequestCode()
    End Sub

    Private Sub btnRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistration.Click
        ' Hiding first keeps this form out of sight while the modal registration dialog runs; it
        ' returns only after that dialog closes.
        Me.Hide()
        frmRejestracja.ShowDialog()
        Me.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' MaskFull stays false until every mask position is filled, so a partial key gets the
        ' format message and never reaches IsGoodKey.
        If tbProductKey.MaskFull Then
            If IsGoodKey(tbRequestCode.Text, "Wersja1", tbProductKey.Text, "&&&&&-&&&&&-&&&&&-&&&&&", _
                   "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ") = True Then
                My.Settings.ID = tbProductKey.Text
                My.Settings.Save()
                MsgBox("Klucz OK. Dziękujemy za rejestracje programu")
                Me.Close()
            Else
                MsgBox("Niewłaściwy klucz. Skonstaktuj sie z dostawcą oprogramowania")
            End If
        Else
            MsgBox("Niepoprawny format klucza")
        End If
    End Sub
End Class
