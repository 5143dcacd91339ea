Imports Dravovio

''' <summary>
''' Text and logo items: the preview, the placeholders, editing, hiding, nudging, logos and the
''' divider mode, through the form's own handlers.
''' </summary>
Public Class YaziTestleri
    Inherits FormTesti

    ''' <summary>
    ''' Exercises text and logo items through the form's own handlers, with `YaziEkle`, `Kod` and
    ''' `Noktalar` used to add an item and read back the generated G-code and its points. Each test
    ''' compares the code or the preview bitmap before and after an action. These actions cover
    ''' editing in the panel, hiding, nudging, placing by click, logos and the divider mode. Pixel
    ''' counts compare against a baseline taken first, so the assertions do not depend on the empty
    ''' preview.
    ''' </summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Sub Her_yontemin_yazisi_onizlemede_gorunur(yontem As Integer)
        Dim bos As Integer = Piksel(f, AddressOf Siyah)
        YaziEkle(f, "TRISCAM", yontem)
        Assert.True(Noktalar(Kod(f)).Count > 20)
        Assert.True(Piksel(f, AddressOf Siyah) > bos + 50)
        Assert.False(f.pnlDegerlerText.Visible)
    End Sub

    <Fact>
    Sub Tarih_saat_ve_vardiya_yer_tutuculari_yazilir()
        Dim simdi As String = Date.Now.ToString("HH:mm")
        ' Compares "HH:mm" strings lexically; exactly 08:00 or 16:00, and also 00:00, fall through
        ' to shift "3".
        Dim vardiya As String = If(simdi > "00:00" And simdi < "08:00", "1", If(simdi > "08:00" And simdi < "16:00", "2", "3"))
        For Each ornek In {({"+D", Date.Now.ToString("dd.MM.yyyy")}), ({"+H", simdi}), ({"+V", vardiya})}
            YaziEkle(f, ornek(0))
            Dim yer_tutucu As String = Kod(f)
            ' Putting the expanded value in as literal text and regenerating must give identical
            ' code, which shows the placeholder was substituted.
            f.textlist(0).ytext = ornek(1)
            f.PbxGcodeYarat_Click(Nothing, Nothing)
            Assert.Equal(Kod(f), yer_tutucu)
            ' Deleting the item keeps the next sample at index 0.
            Tikla(f.pboxSil)
        Next
    End Sub

    <Theory>
    <InlineData(0, False)>
    <InlineData(1, False)>
    <InlineData(2, False)>
    <InlineData(0, True)>
    Sub Sol_kenarindaki_dik_cizgi_harfin_tabanina_dik_kalir(yontem As Integer, divizor As Boolean)
        ' An L whose stem lies on the glyph's left edge: down the stem, out along the foot, back,
        ' and up the stem again to end the stroke.
        File.WriteAllText(Path.Combine(Path.GetDirectoryName(GetType(Triscam).Assembly.Location), "fonts", "Dik.chr"),
                          "CHR_76 18; 0,21 0,0 10,0 0,0 0,21;" & vbLf)
        ' Clicking `PictureBox7` switches divider mode on, as the last test shows.
        If divizor Then Tikla(f.PictureBox7)
        YaziEkle(f, "L", yontem)
        f.textlist(0).Font = "Dik"
        f.PbxGcodeYarat_Click(Nothing, Nothing)
        Dim p = Noktalar(Kod(f))
        ' The stem runs from point 1 back to point 0 and the foot from point 1 to point 2; the
        ' stem must be 10 long and its dot product with the foot about 0, that is, perpendicular.
        Dim govde As New PointF(p(0).X - p(1).X, p(0).Y - p(1).Y)
        Dim taban As New PointF(p(2).X - p(1).X, p(2).Y - p(1).Y)
        Assert.Equal(10.0, Math.Sqrt(govde.X ^ 2 + govde.Y ^ 2), 1)
        Assert.Equal(0.0, govde.X * taban.X + govde.Y * taban.Y, 1)
        ' The glyph ends where it started, so point 4 equals point 0.
        Assert.Equal(p(0), p(4))
    End Sub

    <Fact>
    Sub Cift_tiklayip_OK_ogeyi_tasir()
        YaziEkle(f, "A")
        ' With nothing selected, a double-click must not open the panel.
        f.lboxText.SelectedIndex = -1
        CiftTikla(f.lboxText)
        Assert.False(f.pnlDegerlerText.Visible)
        Assert.True(f.pboxTextEkle.Enabled)
        Dim once = Noktalar(Kod(f))(0)
        f.lboxText.SelectedIndex = 0
        CiftTikla(f.lboxText)
        Assert.True(f.pnlDegerlerText.Visible)
        f.txtX0.Text = "40"
        f.Button3.PerformClick()
        ' Setting X0 to 40 moves the first point by 30, so the item started at X0 10.
        Assert.Equal(once.X + 30, Noktalar(Kod(f))(0).X, 3)
        Assert.Equal(40D, f.textlist(0).X0)
    End Sub

    <Fact>
    Sub Sayi_alanindaki_harf_mesaj_verir_ve_panel_acik_kalir()
        Tikla(f.pboxTextEkle)
        f.txttextboyu.Text = "a"
        Assert.Equal("Hatalı Değer Girdiniz", Mesajlar(Sub() f.Button3.PerformClick()))
        Assert.True(f.pnlDegerlerText.Visible)
    End Sub

    <Fact>
    Sub Sag_tik_ogeyi_gizler_ve_geri_getirir()
        YaziEkle(f, "AB")
        YaziEkle(f, "CD")
        Dim iki As Integer = Noktalar(Kod(f)).Count
        f.lboxText.SelectedIndex = 0
        ' A right click toggles the item's hidden state; the list shows "GİZLİ" while it is hidden
        ' and "T1" after the second click.
        FareBirak(f.lboxText, MouseButtons.Right, 1, 1)
        Assert.Equal("GİZLİ", f.lboxText.Items(0))
        Assert.True(Noktalar(Kod(f)).Count < iki)
        FareBirak(f.lboxText, MouseButtons.Right, 1, 1)
        Assert.Equal("T1", f.lboxText.Items(0))
        Assert.Equal(iki, Noktalar(Kod(f)).Count)
    End Sub

    <Fact>
    Sub Shift_sag_ve_sol_secili_ogeyi_yarim_birim_tasir_ve_yerini_maviyle_gosterir()
        YaziEkle(f, "A")
        Dim once = Noktalar(Kod(f))(0)
        f.lboxText.SelectedIndex = 0
        hareket(Keys.Shift Or Keys.Right)
        Assert.Equal(once.X + 0.5, Noktalar(Kod(f))(0).X, 3)
        ' The blue test counts strongly blue pixels that mark the selected item's place.
        Assert.True(Piksel(f, Function(c) c.B > 200 AndAlso c.R < 60 AndAlso c.G < 60) > 10)
        hareket(Keys.Shift Or Keys.Left)
        Assert.Equal(once.X, Noktalar(Kod(f))(0).X, 3)
        Assert.True(Piksel(f, Function(c) c.B > 200 AndAlso c.R < 60 AndAlso c.G < 60) > 10)
    End Sub

    <Fact>
    Sub Onizlemeye_tiklamak_secili_ogeyi_oraya_koyar()
        YaziEkle(f, "A")
        f.lboxText.SelectedIndex = -1
        ' With nothing selected, a click leaves X0 at its default of 10.
        FareBirak(f.PictureBox1, MouseButtons.Left, 100, 100)
        Assert.Equal(10D, f.textlist(0).X0)
        f.lboxText.SelectedIndex = 0
        Dim h As Integer = f.PictureBox1.Height
        FareBirak(f.PictureBox1, MouseButtons.Left, h \ 2, h \ 4)
        ' Click coordinates become percent of the picture height, rounded to 2 places, with Y
        ' negated; for h = 400 the click at (200, 100) gives X0 50 and Y0 -25.
        Assert.Equal(Math.Round(CDec(h \ 2) * 100 / h, 2), f.textlist(0).X0)
        Assert.Equal(Math.Round(-CDec(h \ 4) * 100 / h, 2), f.textlist(0).Y0)
        ' For an odd height, h \ 2 drops half a pixel, hence the lower bound of 49.5.
        Assert.InRange(f.textlist(0).X0, 49.5D, 50D)
    End Sub

    <Fact>
    Sub Enter_kafa_konumunu_alir()
        f.lblX.Text = "12,5"
        f.lblY.Text = "-7"
        ' Enter copies the head position labels into the text and logo origin boxes.
        Tus(f.txtX0, Keys.Return)
        Tus(f.txtLX0, Keys.Return)
        Assert.Equal({"12,5", "-7", "12,5", "-7"}, {f.txtX0.Text, f.txtY0.Text, f.txtLX0.Text, f.txtLY0.Text})
    End Sub

    <Fact>
    Sub Dxf_logosu_eklenir_ve_cizilir()
        Dim dxf As String = Path.Combine(Path.GetTempPath(), "kare.dxf")
        Dim cizgi = Function(x1 As String, y1 As String, x2 As String, y2 As String) _
            String.Join(vbLf, {"0", "LINE", "100", "AcDbLine", "10", x1, "20", y1, "30", "0.0", "11", x2, "21", y2, "31", "0.0"})
        File.WriteAllText(dxf, String.Join(vbLf, {"0", "SECTION", "2", "ENTITIES",
            cizgi("0.0", "0.0", "1.0", "1.0"), cizgi("1.0", "1.0", "21.0", "1.0"), cizgi("21.0", "1.0", "21.0", "11.5"), "0", "ENDSEC", "0", "EOF", ""}))
        Dim bos As Integer = Piksel(f, AddressOf Siyah)
        Tikla(f.pboxLogoEkle)
        Assert.True(f.pnlLogo.Visible)
        Assert.Equal("L1", f.lboxText.Items(0))
        f.lblLogoYolu.Text = dxf
        f.txtLX0.Text = "5"
        f.btnLOk.PerformClick()
        Assert.False(f.pnlLogo.Visible)
        ' Each DXF vertex comes out shifted by (5, -30), and shared line ends are not repeated;
        ' for example (21, 11.5) becomes (26, -18.5).
        Assert.Equal({New PointF(5, -30), New PointF(6, -29), New PointF(26, -29), New PointF(26, -18.5)}, Noktalar(Kod(f)))
        Assert.True(Piksel(f, AddressOf Siyah) > bos + 50)
    End Sub

    <Fact>
    Sub Divizor_modu_ayna_cizgilerini_cizer_ve_A_eksenini_kullanir()
        YaziEkle(f, "AB")
        Dim cizgi = Function()
                        Dim resim = CType(f.PictureBox1.BackgroundImage, Bitmap)
                        ' This samples a 5-pixel-wide column at 38 % of the image height and
                        ' counts the rows holding an opaque, darker pixel there.
                        Dim x As Integer = resim.Height * 38 \ 100
                        Return Enumerable.Range(0, resim.Height).Count(Function(y) Enumerable.Range(x - 2, 5).Any(Function(i) resim.GetPixel(i, y).A = 255 AndAlso resim.GetPixel(i, y).R < 160))
                    End Function
        Dim once As Integer = cizgi()
        Tikla(f.PictureBox7)
        Assert.True(cizgi() > once + 20)
        ' Divider mode adds a G00 M5 move at the divider speed, and switching it off removes the
        ' move and the button image.
        Assert.Contains("G00 M5 F" & f.txtDivizorHizi.Text, Kod(f))
        Tikla(f.PictureBox7)
        Assert.Null(f.PictureBox7.BackgroundImage)
        Assert.DoesNotContain("G00 M5 F" & f.txtDivizorHizi.Text, Kod(f))
    End Sub

End Class
