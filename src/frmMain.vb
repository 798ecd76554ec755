''' <summary>
''' Loading starts a new project through NowyPlik, and the menu items and buttons hand file,
''' calculation, report and image actions to shared procedures. WriteDataSet runs before Run and
''' before both saves, so the calculation and the files use the form as it stands. PictureBox1_Paint
''' reads ds rather than the controls, so the scheme is invalidated after a calculation, a new
''' project or an open. Changing the lintel type, width or beam count refills the lintel fields, the
''' floor radio buttons disable and zero the unused floor fields, and the ring beam summary is
''' copied back after its dialog closes.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NowyPlik()
    End Sub

    ''' <summary>
    ''' Picks the lintel from the catalogue with the same arguments WriteDataSet gives
    ''' Dobor_Nadproza_Mcr and _Mka. While the width is not a whole number yet, nothing is
    ''' recomputed.
    ''' </summary>
    Private Sub DoborNadproza(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged, ComboBox1.SelectedIndexChanged, ComboBox3.SelectedIndexChanged
        If Not Integer.TryParse(TextBox5.Text, Nothing) Then Exit Sub
        TextBox1.Text = Dobor_Nadproza_l(ComboBox1.Text, CInt(TextBox5.Text))
        TextBox2.Text = Dobor_Nadproza_Mrd(ComboBox1.Text, CInt(TextBox5.Text), CInt(ComboBox3.SelectedItem))
        TextBox3.Text = Dobor_Nadproza_V(ComboBox1.Text, CInt(TextBox5.Text), CInt(ComboBox3.SelectedItem))
    End Sub

    ' Pola stropów, których wybór nie obejmuje, są wyłączone i wyzerowane.
    Private Sub Stropy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        For Each pole As TextBox In {TextBox10, TextBox11, TextBox12}
            pole.Enabled = Not RadioButton1.Checked
            If Not pole.Enabled Then pole.Text = "0"
        Next
        For Each pole As TextBox In {TextBox13, TextBox14, TextBox15}
            pole.Enabled = RadioButton3.Checked
            If Not pole.Enabled Then pole.Text = "0"
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmWieniec.ShowDialog()
        ' Podsumowanie wieńca, tak jak wypełnia je ReadDataSet: b, h + ha, As1, f_yk, beton.
        TextBox18.Text = frmWieniec.TextBox1.Text
        TextBox19.Text = Val(frmWieniec.TextBox2.Text) + Val(frmWieniec.TextBox3.Text)
        TextBox20.Text = frmWieniec.TextBox7.Text
        TextBox21.Text = frmWieniec.TextBox5.Text
        TextBox22.Text = frmWieniec.ComboBox4.Text
    End Sub

    Private Sub UstawieniaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UstawieniaToolStripMenuItem.Click
        frmSettings.ShowDialog()
    End Sub

    Private Sub Oblicz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, ObliczToolStripMenuItem.Click
        WriteDataSet()
        Run()
        PictureBox1.Invalidate()
    End Sub

    Private Sub NowyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NowyToolStripMenuItem.Click
        NowyPlik()
        PictureBox1.Invalidate()
    End Sub

    Private Sub OtwórzToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtwórzToolStripMenuItem.Click
        OtworzPlik()
        PictureBox1.Invalidate()
    End Sub

    Private Sub ZapiszToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszToolStripMenuItem.Click
        WriteDataSet()
        ZapiszPlik()
    End Sub

    Private Sub ZapiszJakoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszJakoToolStripMenuItem.Click
        WriteDataSet()
        ZapiszPlikJako()
    End Sub

    Private Sub ZapiszRysunekPNGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszRysunekPNGToolStripMenuItem.Click
        ZapisywanieBitmapy()
    End Sub

    Private Sub ZapiszRysunekJPGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszRysunekJPGToolStripMenuItem.Click
        ZapisywanieBitmapyDoPliku()
    End Sub

    Private Sub ZakończToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZakończToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PodglądObliczeńToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PodglądObliczeńToolStripMenuItem.Click
        frmPodglądObliczeń.ShowDialog()
    End Sub

    Private Sub RaportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RaportToolStripMenuItem.Click
        frmRaport.ShowDialog()
    End Sub

    ''' <summary>
    ''' Draws the scheme from the input last written to ds (after a calculation or a file load):
    ''' above, the wall with the opening, the lintel, the ring beam and the load; below, the
    ''' section of the ring beam with its bars on the n lintels.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim g As Graphics = e.Graphics
        'po nieudanym odczycie pliku ds może być pusty lub niepełny - wtedy nic nie rysujemy
        If ds.Tables("Ściana").Rows.Count < 4 Or ds.Tables("SBN").Rows.Count < 4 Or ds.Tables("Wieniec").Rows.Count < 12 Then Exit Sub
        Dim lo As Double = Val(ds.Tables("Ściana").Rows(0)(1))      'otwór [cm]
        Dim ln As Double = Val(ds.Tables("SBN").Rows(2)(1))         'długość belki [cm]
        If lo <= 0 Or ln < lo Then Exit Sub
        Dim n As Integer = Val(ds.Tables("SBN").Rows(0)(1))
        Dim hn As Double = Val(ds.Tables("SBN").Rows(3)(1))
        Dim bn As Double = Val(Split(ds.Tables("SBN").Rows(1)(1), "/").Last) / 10    'szerokość belki [cm]
        Dim gr As Double = Val(ds.Tables("Ściana").Rows(3)(1))
        Dim b As Double = Val(ds.Tables("Wieniec").Rows(2)(1))
        Dim h As Double = Val(ds.Tables("Wieniec").Rows(3)(1))
        Dim pr As Integer = Val(ds.Tables("Wieniec").Rows(6)(1))
        Dim fi As Double = Val(ds.Tables("Wieniec").Rows(7)(1)) / 10
        Dim a1 As Double = Val(ds.Tables("Wieniec").Rows(11)(1)) / 10
        Dim opis As New Font("Microsoft Sans Serif", 8)
        Dim srodek As New StringFormat With {.Alignment = StringAlignment.Center}
        Dim szer As Integer = PictureBox1.ClientSize.Width

        'widok ściany z otworem, belką, wieńcem i obciążeniem
        Dim s As Double = 250 / ln
        Dim x0 As Integer = (szer - 250) \ 2
        Dim yW As Integer = 45, hW As Integer = Math.Max(CInt(h * s), 4)
        Dim yN As Integer = yW + hW + 25, yO As Integer = yN + Math.Max(CInt(hn * s), 4), yD As Integer = 215
        Dim xo1 As Integer = x0 + CInt((ln - lo) / 2 * s), xo2 As Integer = xo1 + CInt(lo * s)
        DrawFillRectangle(g, Brushes.Gainsboro, New Point(5, yW), New Point(szer - 5, yD))
        DrawFillRectangle(g, Brushes.Silver, New Point(5, yW), New Point(szer - 5, yW + hW))
        DrawFillRectangle(g, Brushes.DarkGray, New Point(x0, yN), New Point(x0 + 250, yO))
        DrawRoundedRectangle(g, x0, yN, 250, yO - yN, 4, Pens.Black)
        DrawFillRectangle(g, Brushes.White, New Point(xo1, yO), New Point(xo2, yD))
        DrawFillTriangle(g, Brushes.Black, New Point(xo1, yO), New Point(xo1 - 5, yO + 9), New Point(xo1 + 5, yO + 9))
        DrawTriangle(g, Pens.Black, New Point(xo2, yO), New Point(xo2 - 5, yO + 9), New Point(xo2 + 5, yO + 9))
        For i As Integer = 0 To 6
            ZnakForce(g, New Point(xo1 + (xo2 - xo1) * i \ 6, yW - 2))
        Next
        DrawLine(g, Pens.ForestGreen, New Point(xo1, yW - 27), New Point(xo2, yW - 27))
        'wymiar otworu
        DrawLine(g, Pens.Black, New Point(xo1 - 8, yD + 12), New Point(xo2 + 8, yD + 12))
        ZnakArch(g, Pens.Black, xo1, yD + 12)
        ZnakArch(g, Pens.Black, xo2, yD + 12)
        DrawText(g, (xo1 + xo2) \ 2, yD + 14, lo & " cm", opis, srodek, Brushes.Black)

        'przekrój wieńca z prętami na n belkach
        Dim s2 As Double = 90 / Math.Max(Math.Max(b, gr), Math.Max(n * bn, 1))
        Dim cx As Integer = szer \ 2, yP As Integer = 250
        Dim xb As Integer = cx - CInt(b * s2 / 2), hP As Integer = CInt(h * s2), hnP As Integer = Math.Max(CInt(hn * s2), 3)
        DrawFillRectangle(g, Brushes.Silver, New Point(xb, yP), New Point(xb + CInt(b * s2), yP + hP))
        For i As Integer = 0 To pr - 1
            Dim xp As Double = If(pr = 1, b / 2, a1 + (b - 2 * a1) * i / (pr - 1))
            DrawCircle(g, Brushes.Black, New Point(xb + CInt(xp * s2), yP + hP - CInt(a1 * s2)), Math.Max(CInt(fi * s2 / 2), 2))
        Next
        For i As Integer = 0 To n - 1
            Dim xn As Integer = cx - CInt(n * bn * s2 / 2) + CInt(i * bn * s2)
            DrawFillRectangle(g, Brushes.DarkGray, New Point(xn, yP + hP), New Point(xn + CInt(bn * s2), yP + hP + hnP))
            DrawRoundedRectangle(g, xn, yP + hP, CInt(bn * s2), hnP, 2, Pens.Black)
        Next
        DrawText(g, cx, yP + hP + hnP + 6, "b = " & b & " cm, h = " & h & " cm, " & pr & " x fi" & fi * 10, opis, srodek, Brushes.Black)
        opis.Dispose()
        srodek.Dispose()
    End Sub

End Class
