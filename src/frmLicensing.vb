''' <summary>
''' Shows the license text read-only and sets My.Settings.LicenceAgreement to True only when the
''' user ticks the checkbox and presses the button.
''' </summary>
Public Class frmLicensing

    Private Sub frmLicensing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.LoadFile(Application.StartupPath & "\Resources\License.rtf", RichTextBoxStreamType.RichText)
        RichTextBox1.ReadOnly = True
        ' Starts disabled so acceptance needs the checkbox, whose handler keeps the button's state
        ' matched to it.
        Button1.Enabled = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.LicenceAgreement = True
        Me.Close()
    End Sub
End Class
