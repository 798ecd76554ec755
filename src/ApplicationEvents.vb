Namespace My

    ' The following events are available for MyApplication:
    ' Startup: Raised when the application starts, before the startup form is created.
    ' Shutdown: Raised after all application forms are closed.
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Licence gate before the main window: the agreement must be accepted and the saved key
        ''' must fit this computer's request code, otherwise the program ends.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not My.Settings.LicenceAgreement Then
                frmLicensing.ShowDialog()
                If Not My.Settings.LicenceAgreement Then
                    e.Cancel = True
                    Return
                End If
                ' Zapis od razu: bez klucza program kończy się tu, a ustawienia nie zapisałyby się
                ' przy zamknięciu.
                My.Settings.Save()
            End If

            If Not IsGoodKey(RequestCode(), "Wersja1", My.Settings.ID) Then
                frmAktywacja.ShowDialog()
                If Not IsGoodKey(RequestCode(), "Wersja1", My.Settings.ID) Then e.Cancel = True
            End If
        End Sub
    End Class
End Namespace
