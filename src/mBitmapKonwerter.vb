''' <summary>
''' Zapisuje obraz obszaru (Konwersja Graphics to Bitmap)
''' </summary>
Module mBitmapKonwerter

    ''' <summary>
    ''' Copies what a control currently shows on screen into a bitmap and saves it as PNG or JPEG
    ''' through a save dialog. KonwertImage copies the client area with gdi32 BitBlt and puts the
    ''' result on the clipboard. Both save routines capture frmMain.PictureBox1 this way and then
    ''' read the image back from the clipboard, which is the only link between capture and save.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal pHdc As IntPtr, ByVal iX As Integer, ByVal iY As Integer, ByVal iWidth As Integer,
                                                    ByVal iHeight As Integer, ByVal pHdcSource As IntPtr, ByVal iXSource As Integer, ByVal iYSource As Integer, ByVal dw As Integer) As Boolean
    Const SRC As Integer = &HCC0020 ' RasterOp 

    ''' <summary>
    ''' dg is untyped, so CreateGraphics and ClientSize are late-bound; it must be a control that
    ''' exposes both.
    ''' </summary>
    Sub KonwertImage(ByVal dg)
        'dg - nazwa dodana przez kontrolke dla której konwertujemy
        Dim Gx As Graphics
        Dim Pich As Graphics
        Dim hdccMAIN As IntPtr, hdcc As IntPtr
        Dim Img As Bitmap

        Gx = dg.CreateGraphics()

        Img = New Bitmap(dg.ClientSize.Width, dg.ClientSize.Height, Gx)
        Pich = Graphics.FromImage(Img)

        ' Each GetHdc locks its Graphics until the matching ReleaseHdc, so both handles are
        ' released before the clipboard step and the disposals.
        hdccMAIN = Pich.GetHdc()
        hdcc = Gx.GetHdc()
        BitBlt(hdccMAIN, 0, 0, dg.ClientSize.Width,
            dg.ClientSize.Height, hdcc, 0, 0, SRC)
        Gx.ReleaseHdc(hdcc)
        Pich.ReleaseHdc(hdccMAIN)
        ' Img is disposed below, so the clipboard is given a clone.
        Clipboard.SetImage(Img.Clone)
        Pich.Dispose()
        Gx.Dispose()
        Img.Dispose()
    End Sub

    Public Sub ZapisywanieBitmapy()
        Clipboard.Clear()

        KonwertImage(frmMain.PictureBox1)
        Dim Obrazek As Image = Clipboard.GetImage()
        Dim saveFd As New SaveFileDialog()

        saveFd.Title = "Zapis pliku graficznego do formatu PNG (Portable Network Graphics)"
        saveFd.DefaultExt = "png"
        saveFd.Filter = "Pliki graficzne PNG (*.png)|*.png"
        saveFd.OverwritePrompt = True


        If saveFd.ShowDialog() = DialogResult.OK Then
            Obrazek.Save(saveFd.FileName, System.Drawing.Imaging.ImageFormat.Png)
        End If
        saveFd.Dispose()
        Clipboard.Clear()
    End Sub

    ''' <summary>
    ''' Same as the PNG routine but saves JPEG, and does not clear the clipboard before or after.
    ''' </summary>
    Public Sub ZapisywanieBitmapyDoPliku()

        KonwertImage(frmMain.PictureBox1)

        Dim Obrazek As Image = Clipboard.GetImage()
        Dim saveFd As New SaveFileDialog()
        saveFd.Title = "Zapis pliku graficznego do formatu Jpeg"
        saveFd.DefaultExt = "jpg"
        saveFd.Filter = "Pliki graficzne JPG (*.jpg)|*.jpg"
        saveFd.OverwritePrompt = True


        If saveFd.ShowDialog() = DialogResult.OK Then
            Obrazek.Save(saveFd.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If
        saveFd.Dispose()

    End Sub


End Module
