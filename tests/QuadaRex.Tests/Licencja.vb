''' <summary>
''' The licence gate and the new-project template.
''' </summary>
Public Class Licencja

    <Fact>
    Public Sub AkceptacjaLicencjiWlaczaPrzyciskIZapisujeZgode()
        ' A new frmLicensing is shown so that its Load and handlers run, and the accept button
        ' must follow the check box both ways before the click is tried.
        Dim okno As New frmLicensing
        okno.Show()
        Assert.Contains("WARUNKI LICENCJI", okno.RichTextBox1.Text)
        Assert.False(okno.Button1.Enabled)
        okno.CheckBox1.Checked = True
        Assert.True(okno.Button1.Enabled)
        okno.CheckBox1.Checked = False
        Assert.False(okno.Button1.Enabled)

        okno.CheckBox1.Checked = True
        ' Clicking accept with the box ticked is what sets LicenceAgreement in the shared settings
        ' object.
        okno.Button1.PerformClick()
        Assert.True(Global.QuadaRex.My.MySettings.Default.LicenceAgreement)
        ' MySettings.Default is one object for the whole test run, so the acceptance is undone
        ' here rather than left for later tests.
        Global.QuadaRex.My.MySettings.Default.LicenceAgreement = False
    End Sub

    <Fact>
    Public Sub AktywacjaOdrzucaNiewlasciwyKlucz()
        Dim okno As New frmAktywacja
        okno.Show()
        Assert.Equal(RequestCode(), okno.tbRequestCode.Text)
        ' The saved ID is expected not to fit this machine's request code, which is the state in
        ' which startup opens frmAktywacja.
        Assert.False(IsGoodKey(RequestCode(), "Wersja1", Global.QuadaRex.My.MySettings.Default.ID))
        ' A key that fills the mask but was not issued for this request code is refused.
        Assert.False(IsGoodKey(okno.tbRequestCode.Text, "Wersja1", "ABCDE-ABCDE-ABCDE-ABCDE"))
        okno.tbProductKey.Text = "ABCDE"
        ' Five characters fill only part of the product key mask, so MaskFull stays false.
        Assert.False(okno.tbProductKey.MaskFull)
        okno.Close()
    End Sub

    <Fact>
    Public Sub NowyProjektWypelniaFormularze()
        Dim formy = Global.QuadaRex.My.MyProject.Forms
        ' Assigning Nothing to a My.Forms entry disposes it, so the next access builds a fresh
        ' frmMain whose Load runs NowyPlik.
        formy.frmMain = Nothing       'nowe okno główne, tak jak przy starcie programu
        formy.frmMain.Show()
        Application.DoEvents()

        Assert.Equal("nowy - BELLAVEX - Kalkulator SBN", formy.frmMain.Text)
        Assert.Equal("SBN 120/120", formy.frmMain.ComboBox1.Text)
        Assert.Equal("1", formy.frmMain.ComboBox3.Text)
        Assert.Equal("2b", formy.frmMain.ComboBox2.Text)
        Assert.Equal("120", formy.frmMain.TextBox5.Text)
        Assert.Equal("150", formy.frmMain.TextBox1.Text)
        Assert.True(formy.frmMain.RadioButton2.Checked)
        ' The template ring beam has h = 24 and ha = 0, and the main form shows their sum, 24.
        Assert.Equal("24", formy.frmMain.TextBox19.Text)
        Assert.Equal("24", formy.frmWieniec.TextBox2.Text)
        Assert.Equal("0", formy.frmWieniec.TextBox3.Text)
        Assert.Equal("20/25", formy.frmWieniec.ComboBox4.Text)
        Assert.True(formy.frmWieniec.RadioButton2.Checked)
        Assert.True(formy.frmSettings.CheckBox1.Checked)
        Assert.False(formy.frmSettings.CheckBox3.Checked)
    End Sub
End Class
