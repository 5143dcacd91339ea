Imports Dravovio
Imports ZXing

''' <summary>
''' The DataMatrix item and the Modbus count, through the replacements in stubs/.
''' </summary>
Public Class KutuphaneTestleri
    Inherits FormTesti

    ''' <summary>
    ''' Dark pixels are counted before and after the item is added, so the method-3 item must add
    ''' more than 20 sampled dark pixels to the preview.
    ''' </summary>
    <Fact>
    Sub Karekod_onizlemede_cizilir_ve_modulleri_ayni_yaziyi_verir()
        Dim bos As Integer = Piksel(f, AddressOf Siyah)
        YaziEkle(f, "TRISCAM-0001", 3)
        Assert.True(Piksel(f, AddressOf Siyah) > bos + 20)
        ' Each dark module is the point that comes before "M3 G01": X0 + column, Y0 - row.
        Dim satirlar = Kod(f).Split(ControlChars.Lf).Select(Function(s) s.Trim).ToList()
        ' The range starts at 1 so that satirlar(i - 1), the line that holds the point, always
        ' exists.
        Dim moduller = Enumerable.Range(1, satirlar.Count - 1).Where(Function(i) satirlar(i).StartsWith("M3 G01")).
            Select(Function(i) Noktalar(satirlar(i - 1))(0)).ToList()
        Dim kenar As Integer = 20
        Dim resim As New Bitmap(kenar * 5 + 20, kenar * 5 + 20)
        Using g = Graphics.FromImage(resim)
            g.Clear(Color.White)
            For Each m In moduller
                ' Column m.X - 10 and row -30 - m.Y become 5-pixel squares inside a 10-pixel white
                ' margin, so X13 Y-32 fills the square at (25, 20).
                g.FillRectangle(Brushes.Black, 10 + CInt(m.X - 10) * 5, 10 + CInt(-30 - m.Y) * 5, 5, 5)
            Next
        End Using
        Dim okuyucu As New BarcodeReader()
        okuyucu.Options.PureBarcode = True
        okuyucu.Options.PossibleFormats = {BarcodeFormat.DATA_MATRIX}
        Assert.Equal("TRISCAM-0001", okuyucu.Decode(resim).Text)
    End Sub

    <Fact>
    Sub Secilen_olcuye_sigmayan_yazi_mesaj_verir()
        ' Twelve characters do not fit a ten-by-ten symbol, so adding the item shows the length
        ' message.
        f.cboxKkodOlcusu.SelectedItem = "DM10X10"
        Assert.Equal("Yazi çok uzun", Mesajlar(Sub() YaziEkle(f, "TRISCAM-0001", 3)))
    End Sub

    <Fact>
    Sub Biten_parca_sayisi_Modbus_registerina_yazilir()
        Baglan(f)
        YaziEkle(f, "-")
        f.txtSayilan.Text = "41"
        f.chcboxModbus.Checked = True
        f.txtboxIp.Text = "127.0.0.1"
        f.txtboxPort.Text = Environment.GetEnvironmentVariable("TRISCAM_MODBUS_PORT")
        f.txtboxRegister.Text = "100"
        Dim kayit As String = Environment.GetEnvironmentVariable("TRISCAM_MODBUS_LOG")
        ' Only the bytes logged after once belong to this Play.
        Dim once As Integer = If(File.Exists(kayit), File.ReadAllBytes(kayit).Length, 0)
        Tikla(f.pboxPlay)
        Dim istek = File.ReadAllBytes(kayit).Skip(once).ToArray()
        ' After the two-byte Modbus TCP transaction id come protocol 0, length 6, unit 1 and
        ' function 6, which writes one register; the last two bytes hold 42, the count 41 after
        ' one finished part.
        Assert.Equal(New Byte() {0, 0, 0, 6, 1, 6, 0, 130, 0, 42}, istek.Skip(2).ToArray())
    End Sub

End Class
