''' <summary>
''' Builds a read-only report from an RTF template. On load, the picture in frmMain.PictureBox1 is
''' scaled to 80% through the clipboard and pasted over a fixed span of the template. Then each
''' #name# placeholder in the RTF markup is replaced with a value from the mIO.ds and mIO.rds tables
''' or from frmMain labels. One button copies the whole report to the clipboard and the other saves
''' it as an RTF file. Both buttons then close the form, and loading the form overwrites whatever
''' the user had on the clipboard.
''' </summary>
Public Class frmRaport
    Public Raport01 As String

    Private Sub frmRaport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RaportLoader()
    End Sub
    ''' <summary>
    ''' Reads back whatever image is on the clipboard after the KonwertImage call, so that call must
    ''' leave an image there, or GetImage has nothing to read. On return, the clipboard holds only
    ''' the scaled copy. For example, a 500×300 picture becomes 400×240.
    ''' </summary>
    Private Sub InsertImage()
        Clipboard.Clear()
        mBitmapKonwerter.KonwertImage(frmMain.PictureBox1)

        Dim iScale As Single
        iScale = 0.8!

        Dim oldImage As New Bitmap(Clipboard.GetImage())
        Dim newImage As Bitmap = New Bitmap(CInt(oldImage.Width * iScale), CInt(oldImage.Height * iScale))

        Dim gfx As Graphics = Graphics.FromImage(newImage)
        ' The destination rectangle is one pixel wider and taller than the bitmap, so the extra
        ' pixel falls outside it.
        gfx.DrawImage(oldImage, 0, 0, newImage.Width + 1, newImage.Height + 1)

        Clipboard.SetImage(newImage)
        gfx.Dispose()
        oldImage.Dispose()
        newImage.Dispose()
    End Sub


    ''' <summary>
    ''' Editing is enabled only while the paste and the Rtf rewrites run, and the box is locked
    ''' again at the end.
    ''' </summary>
    Private Sub RaportLoader()
        RichTextBox1.ReadOnly = False

        RichTextBox1.Clear()
        ' Must run before Paste, because Paste inserts the scaled image that InsertImage leaves on
        ' the clipboard.
        InsertImage()
        RichTextBox1.LoadFile(Application.StartupPath & "\Resources\Template.rtf", RichTextBoxStreamType.RichText)

        ' Selects the 7 characters starting at text index 19 so the pasted image replaces them.
        ' This depends on the exact layout of Template.rtf.
        RichTextBox1.SelectionStart = 19
        RichTextBox1.SelectionLength = 7
        RichTextBox1.Paste()

        RichTextBox1.SelectionAlignment = HorizontalAlignment.Center

        ' Replace works on the raw RTF markup, so each token must appear unbroken in the
        ' template's RTF. Values come from column 1 of fixed row indexes, so a missing table or
        ' too few rows throws an exception here.
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qsck#", mIO.ds.Tables("Ściana").Rows(4).Item(1))

        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#l1#", mIO.ds.Tables("Strop").Rows(1).Item(1))

        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qsk1d#", mIO.ds.Tables("Strop").Rows(2).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qsk1l#", mIO.ds.Tables("Strop").Rows(3).Item(1))

        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#l2#", mIO.ds.Tables("Strop").Rows(4).Item(1))

        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qsk2d#", mIO.ds.Tables("Strop").Rows(5).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qsk2l#", mIO.ds.Tables("Strop").Rows(6).Item(1))

        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qd_d#", mIO.rds.Tables("Obciążenia obliczeniowe").Rows(0).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qd_sc#", mIO.rds.Tables("Obciążenia obliczeniowe").Rows(1).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qd_s#", mIO.rds.Tables("Obciążenia obliczeniowe").Rows(2).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#qd_npr#", mIO.rds.Tables("Obciążenia obliczeniowe").Rows(3).Item(1))

        ' These rows hold flags that are shown as Tak or Nie instead of True or False.
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#wspwn#", TranslateStatus(mIO.ds.Tables("Savedata").Rows(3).Item(1)))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#redwyj#", TranslateStatus(mIO.ds.Tables("Savedata").Rows(5).Item(1)))

        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#szt#", mIO.ds.Tables("SBN").Rows(0).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#typ#", mIO.ds.Tables("SBN").Rows(1).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#rozmiar#", mIO.ds.Tables("SBN").Rows(2).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#katrys#", mIO.ds.Tables("SBN").Rows(4).Item(1))

        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#b#", mIO.ds.Tables("Wieniec").Rows(2).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#h#", mIO.ds.Tables("Wieniec").Rows(3).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#c#", mIO.ds.Tables("Wieniec").Rows(5).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#n#", mIO.ds.Tables("Wieniec").Rows(6).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#fi#", mIO.ds.Tables("Wieniec").Rows(7).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#fyk#", mIO.ds.Tables("Wieniec").Rows(9).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#beton#", mIO.ds.Tables("Wieniec").Rows(10).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#a1#", mIO.ds.Tables("Wieniec").Rows(11).Item(1))
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#As1#", mIO.ds.Tables("Wieniec").Rows(12).Item(1))
        ' These three fields are copied from label text on frmMain rather than from the data
        ' tables.
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#sgn1#", frmMain.Label18.Text)
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#sgn2#", frmMain.Label19.Text)
        RichTextBox1.Rtf = RichTextBox1.Rtf.Replace("#sgu1#", frmMain.Label21.Text)

        RichTextBox1.ReadOnly = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Selecting everything first makes Copy put the full formatted report on the clipboard,
        ' including the image.
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()


        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.Filter = "pliki Rich Text Format(*.rtf)|*.rtf"
        SaveFileDialog1.FilterIndex = 2

        Dim response As DialogResult
        response = SaveFileDialog1.ShowDialog
        If response = Windows.Forms.DialogResult.OK Then
            ' SaveFile with only a path writes the content as RTF.
            RichTextBox1.SaveFile(SaveFileDialog1.FileName)
        End If

        ' The form closes even when the dialog is cancelled.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Object cell passed by the caller is converted to Boolean. True maps to Tak and False
    ''' maps to Nie.
    ''' </summary>
    Function TranslateStatus(ByVal Status As Boolean) As String
        Select Case Status
            Case True
                Return "Tak"
            Case False
                Return "Nie"
            Case Else
                Return "Błąd!"
        End Select
    End Function
End Class
