Public Class frmWieniec

    ''' <summary>
    ''' Computes a1, As1, Mrd and Vrd of the ring beam whenever an input changes. The section
    ''' height is h + ha, as mStatyka takes it from the saved h. While an input is empty or not a
    ''' number, nothing is recomputed.
    ''' </summary>
    Private Sub Przelicz(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged,
            ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged, ComboBox4.SelectedIndexChanged
        Dim b, h, c, fi, fi_s, n, fyk As Double
        Try
            b = CDbl(TextBox1.Text)             'cm
            h = CDbl(TextBox2.Text) + CDbl(TextBox3.Text)   'cm
            c = CDbl(TextBox4.Text)             'mm
            fyk = CDbl(TextBox5.Text)           'MPa
            n = CDbl(ComboBox1.Text)
            fi = CDbl(ComboBox2.Text)           'mm
            fi_s = CDbl(ComboBox3.Text)         'mm
        Catch ex As InvalidCastException
            Exit Sub
        End Try
        Dim fck As Double = Beton_fck(ComboBox4.Text)

        Dim a1 As Double = c + fi_s + fi / 2                    'mm
        Dim As1 As Double = n * Math.PI * fi ^ 2 / 400          'cm2
        Dim d As Double = h - a1 / 10                           'cm
        Dim fcd As Double = fck / 1.4
        Dim fyd As Double = fyk / 1.15
        ' zasięg strefy ściskanej [cm]; cm2 * MPa * cm = 1 Nm
        Dim x As Double = As1 * fyd / (b * fcd)
        Dim Mrd As Double = As1 * fyd * (d - x / 2) / 1000      'kNm
        ' nośność na ścinanie bez zbrojenia poprzecznego, b i d w mm daje N
        Dim k As Double = Math.Min(1 + Math.Sqrt(200 / (d * 10)), 2)
        Dim ro As Double = Math.Min(As1 / (b * d), 0.02)
        Dim Vrd As Double = 0.18 / 1.4 * k * (100 * ro * fck) ^ (1 / 3) * (b * 10) * (d * 10) / 1000   'kN

        TextBox6.Text = Math.Round(a1, 2)
        TextBox7.Text = Math.Round(As1, 2)
        TextBox8.Text = Math.Round(Mrd, 2)
        TextBox9.Text = Math.Round(Vrd, 2)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
