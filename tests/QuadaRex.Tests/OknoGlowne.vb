''' <summary>
''' The main window's jobs: lintel selection, floors, the ring beam dialog and the calculation.
''' Each test starts from a new project in the shown main window.
''' </summary>
Public Class OknoGlowne
    ''' <summary>
    ''' These are the default form instances, shared with the other test classes, so state left by
    ''' one test is seen by the next unless it is reset.
    ''' </summary>
    Private ReadOnly formy As Global.QuadaRex.My.MyProject.MyForms = Global.QuadaRex.My.MyProject.Forms

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before each one: it shows the main
    ''' window, and NowyPlik puts the template back so that values changed by an earlier test do not
    ''' carry over.
    ''' </summary>
    Public Sub New()
        formy.frmMain.Show()
        NowyPlik()
    End Sub

    <Fact>
    Public Sub DoborNadprozaDlaSzerokosciILiczbyBelek()
        ' Index 2 of the type list and of the count list gives SBN 72/180 and three beams; each
        ' assignment raises DoborNadproza, so the width set last computes with all three.
        formy.frmMain.ComboBox1.SelectedIndex = 2      'SBN 72/180
        formy.frmMain.ComboBox3.SelectedIndex = 2      '3 belki
        formy.frmMain.TextBox5.Text = "200"
        Assert.Equal("240", formy.frmMain.TextBox1.Text)
        Assert.Equal(10.5, CDbl(formy.frmMain.TextBox2.Text))
        Assert.Equal(19.8, CDbl(formy.frmMain.TextBox3.Text))

        ' Szerokość, która nie jest jeszcze liczbą całkowitą, niczego nie przelicza.
        formy.frmMain.TextBox5.Text = "2"
        ' The text "2" parsed and set the length to 100; "2x" fails Integer.TryParse, so
        ' DoborNadproza returns early and the 100 remains.
        formy.frmMain.TextBox5.Text = "2x"
        Assert.Equal("100", formy.frmMain.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub StropyPomijanePrzezWyborSaWylaczoneIZerowane()
        ' With RadioButton1 checked, Not RadioButton1.Checked disables TextBox10–12, and
        ' RadioButton3 being off disables TextBox13–15, so all six are zeroed.
        formy.frmMain.RadioButton1.Checked = True
        For Each pole As TextBox In {formy.frmMain.TextBox10, formy.frmMain.TextBox11, formy.frmMain.TextBox12, formy.frmMain.TextBox13, formy.frmMain.TextBox14, formy.frmMain.TextBox15}
            Assert.False(pole.Enabled)
            Assert.Equal("0", pole.Text)
        Next
        ' RadioButton3 enables both groups, and their zeros stay until they are edited.
        formy.frmMain.RadioButton3.Checked = True
        Assert.True(formy.frmMain.TextBox10.Enabled)
        Assert.True(formy.frmMain.TextBox15.Enabled)
    End Sub

    <Fact>
    Public Sub WieniecLiczyA1As1MrdVrd()
        ' Each assignment raises Przelicz with whatever the other controls still hold, so only
        ' after the last line do the outputs match these inputs.
        With formy.frmWieniec
            .TextBox1.Text = "25"
            .TextBox2.Text = "30"
            .TextBox3.Text = "5"
            .TextBox4.Text = "30"
            .TextBox5.Text = "400"
            .ComboBox1.SelectedItem = "3"
            .ComboBox2.SelectedItem = "16"
            .ComboBox3.SelectedItem = "8"
            .ComboBox4.SelectedItem = "25/30"
            ' a1 = 30 + 8 + 16/2; As1 = 3·π·16²/400; d = 35 − 4.6 cm; x = As1·fyd/(b·fcd)
            Assert.Equal(46.0, CDbl(.TextBox6.Text))
            Assert.Equal(6.03, CDbl(.TextBox7.Text))
            ' With fyd = 400/1.15 = 347.8 and fcd = 25/1.4 = 17.86, x = 6.032·347.8/(25·17.86) =
            ' 4.70 cm, and Mrd = 2098·(30.4 − 2.35)/1000 = 58.85 kNm.
            Assert.Equal(58.85, CDbl(.TextBox8.Text))
            ' k = 1 + √(200/304) = 1.81 and ro = 6.032/(25·30.4) = 0.0079, so Vrd =
            ' 0.1286·1.81·(100·0.0079·25)^(1/3)·250·304/1000 = 47.91 kN.
            Assert.Equal(47.91, CDbl(.TextBox9.Text))
        End With
    End Sub

    <Fact>
    Public Sub ObliczeniePrzypadekA()
        ' WriteDataSet must come before Run, which works from ds and leaves its tables in mIO.rds;
        ' the template project gives case A.
        WriteDataSet()
        Run()
        Assert.Equal("A", mIO.rds.Tables("Przypadek obciążenia").Rows(1)(1))
        Assert.Equal(4.59, CDbl(mIO.rds.Tables("ULS").Rows(0)(1)))
        Assert.Equal(17.88, CDbl(mIO.rds.Tables("ULS").Rows(1)(1)))
        ' The bracketed share is demand over summed capacity, 4.59/40.99 = 11%, and blue marks
        ' capacity above demand; for shear it is 17.88/53.25 = 34%.
        Assert.Equal("Mrd,n + Mrd,w = 6.70 + 34.29 = 40.99 kNm > Msd = 4.59 kNm (11%)", formy.frmMain.Label18.Text)
        Assert.Equal(Color.Blue, formy.frmMain.Label18.ForeColor)
        Assert.StartsWith("Vrd,n + Vrd,w = 20.20 + 33.05 = 53.25 kNm > Vsd = 17.88 kNm (34%)", formy.frmMain.Label19.Text)
        Assert.StartsWith("Mka_n + Mka_w = 12.09 + ", formy.frmMain.Label21.Text)
        Assert.Equal(Color.Blue, formy.frmMain.Label21.ForeColor)
        Assert.Equal(745.0, CDbl(mIO.rds.Tables("obliczenie zarysowania wieńca").Rows(0)(1)))
    End Sub

    <Fact>
    Public Sub ObliczeniePrzypadekB()
        formy.frmMain.TextBox7.Text = "100"       'ściana nad stropem: h0 + h2 + h > leff·√3/2
        WriteDataSet()
        Run()
        ' The taller wall turns the case to B, in which the first design moment row is zero.
        Assert.Equal("B", mIO.rds.Tables("Przypadek obciążenia").Rows(1)(1))
        Assert.Equal(0.0, CDbl(mIO.rds.Tables("Momenty obliczeniowe").Rows(0)(1)))
        Assert.Equal(5.36, CDbl(mIO.rds.Tables("ULS").Rows(0)(1)))
        Assert.Equal(19.12, CDbl(mIO.rds.Tables("ULS").Rows(1)(1)))
        Assert.Equal(Color.Blue, formy.frmMain.Label18.ForeColor)

        formy.frmMain.TextBox6.Text = "150"       'strop ponad trójkątem: nie obciąża nadproża
        WriteDataSet()
        Run()
        Assert.Equal(0.0, CDbl(mIO.rds.Tables("Momenty obliczeniowe").Rows(2)(1)))
    End Sub

    <Fact>
    Public Sub UstawieniaZmieniajaNosnosciIPrzypadek()
        formy.frmMain.TextBox7.Text = "100"
        formy.frmSettings.CheckBox1.Checked = False     'bez współpracy wieńca
        formy.frmSettings.CheckBox3.Checked = True      'redukcja nośności do 75%
        WriteDataSet()
        Run()
        ' The lintel alone, 6.70 reduced to 75%, gives 5.03, so the text starts "5.0" and the ring
        ' beam adds 0; this is below case B's Msd of 5.36, hence red.
        Assert.StartsWith("Mrd,n + Mrd,w = 5.0", formy.frmMain.Label18.Text)
        Assert.Contains(" + 0 = ", formy.frmMain.Label18.Text)
        Assert.Contains(" < Msd = 5.36 kNm", formy.frmMain.Label18.Text)
        Assert.Equal(Color.Red, formy.frmMain.Label18.ForeColor)
        ' Mka scales the same way, 12.09·0.75 = 9.07, with no ring beam share.
        Assert.StartsWith("Mka_n + Mka_w = 9.07 + 0.00 = ", formy.frmMain.Label21.Text)

        formy.frmSettings.CheckBox2.Checked = True      'rozkład prostokątny: zawsze przypadek A
        WriteDataSet()
        Run()
        ' The case B inputs are unchanged, so only the setting brings the case back to A.
        Assert.Equal("A", mIO.rds.Tables("Przypadek obciążenia").Rows(1)(1))
    End Sub
End Class
