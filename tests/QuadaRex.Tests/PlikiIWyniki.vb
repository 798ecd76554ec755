Imports System.IO

''' <summary>
''' Files and results: saving and opening a project, the calculation preview, the report and the
''' scheme drawing.
''' </summary>
Public Class PlikiIWyniki
    ''' <summary>
    ''' These are the shared default form instances, the same ones the other test classes use.
    ''' </summary>
    Private ReadOnly formy As Global.QuadaRex.My.MyProject.MyForms = Global.QuadaRex.My.MyProject.Forms

    ''' <summary>
    ''' Runs before each test, so each one starts from the template in the shown main window.
    ''' </summary>
    Public Sub New()
        formy.frmMain.Show()
        NowyPlik()
    End Sub

    <Fact>
    Public Sub ZapisanyProjektOtwieraSieZTymiSamymiDanymi()
        ' A GUID in the name keeps repeated runs from sharing a file.
        Dim plik As String = Path.Combine(Path.GetTempPath(), "projekt" & Guid.NewGuid().ToString("N") & ".sbn")
        ' Edits go to all three forms, so the round trip proves that each one is written and read
        ' back.
        formy.frmMain.TextBox23.Text = "Dom jednorodzinny"
        formy.frmMain.TextBox5.Text = "180"
        formy.frmMain.ComboBox1.SelectedIndex = 1
        formy.frmMain.RadioButton3.Checked = True
        formy.frmMain.TextBox13.Text = "4"
        formy.frmWieniec.TextBox1.Text = "30"
        formy.frmWieniec.TextBox3.Text = "6"
        formy.frmSettings.CheckBox3.Checked = True
        ' Saving writes ds, so WriteDataSet copies the form first, as the menu handlers do;
        ' setting mIO.filename directly lets ZapiszPlik save without asking for a path.
        WriteDataSet()
        mIO.filename = plik
        ZapiszPlik()

        NowyPlik()
        ' NowyPlik brings the width back to 120, so the later 180 can only come from the file.
        Assert.Equal("120", formy.frmMain.TextBox5.Text)
        OtworzPlik(plik)
        Assert.Equal("Dom jednorodzinny", formy.frmMain.TextBox23.Text)
        Assert.Equal("180", formy.frmMain.TextBox5.Text)
        Assert.Equal("SBN 72/120", formy.frmMain.ComboBox1.Text)
        ' SBN 72/120 at a width of 180 gives a 210 cm lintel.
        Assert.Equal("210", formy.frmMain.TextBox1.Text)
        Assert.True(formy.frmMain.RadioButton3.Checked)
        Assert.Equal("4", formy.frmMain.TextBox13.Text)
        Assert.Equal("30", formy.frmWieniec.TextBox1.Text)
        Assert.Equal("24", formy.frmWieniec.TextBox2.Text)
        Assert.Equal("6", formy.frmWieniec.TextBox3.Text)
        ' ReadDataSet fills TextBox19 as h + ha, here 24 + 6 = 30.
        Assert.Equal("30", formy.frmMain.TextBox19.Text)
        Assert.True(formy.frmSettings.CheckBox3.Checked)
        ' The title carries the file name without its extension.
        Assert.Contains(Path.GetFileNameWithoutExtension(plik) & " - BELLAVEX", formy.frmMain.Text)

        ' Nowy projekt nie ma ścieżki: Zapisz pyta o nią i nie nadpisuje otwartego wcześniej pliku.
        Dim drugi As String = Path.Combine(Path.GetTempPath(), "drugi" & Guid.NewGuid().ToString("N") & ".sbn")
        NowyPlik()
        ' The timer answers the path dialog with the second file name, and ZapiszPlik waits until
        ' then.
        Dim zegar As Timer = OdpowiadajOknom(drugi)
        ZapiszPlik()
        zegar.Dispose()
        ' The first file still holds 180 and the second the template's 120, so the save went only
        ' to the new path.
        OtworzPlik(plik)
        Assert.Equal("180", formy.frmMain.TextBox5.Text)
        OtworzPlik(drugi)
        Assert.Equal("120", formy.frmMain.TextBox5.Text)
        File.Delete(plik)
        File.Delete(drugi)
    End Sub

    <Fact>
    Public Sub PodgladPokazujeWszystkieTabeleZPogrubionymiNaglowkami()
        ' The preview shows the results of Run, so a calculation comes first.
        WriteDataSet()
        Run()
        formy.frmPodglądObliczeń.Show()
        Dim siatka As DataGridView = formy.frmPodglądObliczeń.DataGridView1
        Dim wiersze As Integer = 0
        For Each wiersz As DataGridViewRow In siatka.Rows
            ' The grid's blank row for new entries is not part of the data.
            If wiersz.IsNewRow Then Continue For
            wiersze += 1
            ' A header row has an empty first cell and text in the fourth, and exactly those rows
            ' must be bold, no others.
            Dim naglowek As Boolean = CStr(wiersz.Cells(0).Value) = "" And CStr(wiersz.Cells(3).Value) <> ""
            Dim czcionka As Font = wiersz.Cells(3).Style.Font
            Assert.Equal(naglowek, czcionka IsNot Nothing AndAlso czcionka.Bold)
        Next
        ' 20 nagłówków, 34 wiersze danych i 60 wierszy wyników
        Assert.Equal(114, wiersze)
        formy.frmPodglądObliczeń.Close()
    End Sub

    <Fact>
    Public Sub RaportZawieraWprowadzoneWartosciIWyniki()
        ' Index 1 of the count list is two beams, which the report text must state.
        formy.frmMain.ComboBox3.SelectedIndex = 1
        WriteDataSet()
        Run()
        formy.frmRaport.Show()
        Dim tekst As String = formy.frmRaport.RichTextBox1.Text
        ' The report must carry no '#' character, and each input and each of the three result
        ' lines must appear word for word.
        Assert.DoesNotContain("#", tekst)
        Assert.Contains("Typ nadproza: SBN 120/120", tekst)
        Assert.Contains("Liczba belek: 2 szt.", tekst)
        Assert.Contains("Ciezar sciany qsck = 4 kN/m2", tekst)
        Assert.Contains("Klasa betonu C20/25", tekst)
        Assert.Contains("Wspolpraca wienca: Tak", tekst)
        Assert.Contains(formy.frmMain.Label18.Text, tekst)
        Assert.Contains(formy.frmMain.Label19.Text, tekst)
        Assert.Contains(formy.frmMain.Label21.Text, tekst)
        formy.frmRaport.Close()
    End Sub

    <Fact>
    Public Sub RysunekNieJestPustyIZmieniaSieZDanymi()
        ' Sampling every second pixel, more than 50 dark ones show that a scheme was drawn,
        ' because the Gainsboro, Silver and DarkGray fills are all brighter than 0.5, so only the
        ' black lines, bars and text count.
        Dim pierwszy As Bitmap = Rysunek()
        Dim ciemne As Integer = 0
        For x As Integer = 0 To pierwszy.Width - 1 Step 2
            For y As Integer = 0 To pierwszy.Height - 1 Step 2
                If pierwszy.GetPixel(x, y).GetBrightness() < 0.5 Then ciemne += 1
            Next
        Next
        Assert.True(ciemne > 50)

        ' Paint reads ds, not the controls, so the new width shows only after WriteDataSet, and no
        ' Run is needed.
        formy.frmMain.TextBox5.Text = "300"
        WriteDataSet()
        Dim drugi As Bitmap = Rysunek()
        Dim rozne As Boolean = False
        For x As Integer = 0 To pierwszy.Width - 1
            For y As Integer = 0 To pierwszy.Height - 1
                If pierwszy.GetPixel(x, y) <> drugi.GetPixel(x, y) Then rozne = True
            Next
        Next
        Assert.True(rozne)
    End Sub

    <Fact>
    Public Sub PlikNieBedacyProjektemNieZamykaRysunku()
        Dim plik As String = Path.Combine(Path.GetTempPath(), "zly" & Guid.NewGuid().ToString("N") & ".sbn")
        File.WriteAllText(plik, "<nie xml")
        ' OtworzPlik called with a path lets the parse error reach the caller.
        Assert.ThrowsAny(Of Exception)(Sub() OtworzPlik(plik))
        File.Delete(plik)
        ' This captures the picture as the failed load left it.
        Dim obraz As New Bitmap(formy.frmMain.PictureBox1.Width, formy.frmMain.PictureBox1.Height)
        formy.frmMain.PictureBox1.DrawToBitmap(obraz, New Rectangle(Point.Empty, obraz.Size))
        NowyPlik()
        ' y = 100 lies between the wall view's top at 45 and its bottom at 215, which Paint fills
        ' whenever ds is complete, so after NowyPlik this point must differ from the capture.
        Assert.True(Rysunek().GetPixel(obraz.Width \ 2, 100) <> obraz.GetPixel(obraz.Width \ 2, 100))
    End Sub

    <Fact>
    Public Sub NieudaneOtwarcieZostawiaProjektDoObliczenia()
        Dim plik As String = Path.Combine(Path.GetTempPath(), "zly" & Guid.NewGuid().ToString("N") & ".sbn")
        File.WriteAllText(plik, "<nie xml")
        formy.frmMain.TextBox5.Text = "300"
        ' Button2 runs the calculation, and the label text is kept to compare after the failed
        ' open.
        formy.frmMain.Button2.PerformClick()
        Dim wynik As String = formy.frmMain.Label18.Text
        ' OtworzPlik without a path asks through a dialog; the timer answers it with the bad file
        ' and then confirms the message that follows.
        Dim zegar As Timer = OdpowiadajOknom(plik)
        OtworzPlik()
        zegar.Dispose()
        File.Delete(plik)
        ' The failed open leaves the form as it was, with the width still 300.
        Assert.Equal("300", formy.frmMain.TextBox5.Text)
        ' Clearing the label means the second calculation has to write it again, and it must give
        ' the same result as before the open.
        formy.frmMain.Label18.Text = ""
        formy.frmMain.Button2.PerformClick()
        Assert.Equal(wynik, formy.frmMain.Label18.Text)
    End Sub

    ' Okno pliku i komunikat obsługuje zegar, jak użytkownik: wpisuje nazwę pliku i zatwierdza.
    Private Function OdpowiadajOknom(ByVal plik As String) As Timer
        ' The newest open form is taken as the main window, and any form opened later counts as a
        ' dialog to answer.
        Dim glowne As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        ' A Forms timer keeps ticking while a modal dialog's message loop runs, so it can answer a
        ' dialog that the calling code is waiting on; the caller disposes of it once the call
        ' returns.
        Dim zegar As New Timer With {.Interval = 500, .Enabled = True}
        AddHandler zegar.Tick, Sub()
                                   Dim okno As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If okno Is glowne Then Exit Sub
                                   ' A focused ComboBox is taken as the file name field, and other
                                   ' dialogs are only confirmed.
                                   If TypeOf okno.ActiveControl Is ComboBox Then okno.ActiveControl.Text = plik
                                   okno.AcceptButton.PerformClick()
                               End Sub
        Return zegar
    End Function

    Private Function Rysunek() As Bitmap
        ' Refresh paints at once and DoEvents clears pending messages; after KonwertImage the
        ' picture is read from the clipboard and copied into a new Bitmap, so later clipboard use
        ' cannot change it.
        formy.frmMain.PictureBox1.Refresh()
        Application.DoEvents()
        KonwertImage(formy.frmMain.PictureBox1)
        Return New Bitmap(Clipboard.GetImage())
    End Function
End Class
