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

End Class
