Imports Dravovio

''' <summary>
''' Project files and settings: saving and opening, quick-open, the settings panel, AYARLA, the
''' saved screen, the grid search and the Excel import.
''' </summary>
Public Class ProjeTestleri
    Inherits FormTesti

    Private Sub Duzenle()
        YaziEkle(f, "KAYIT")
        f.textlist(0).X0 = 33
        YaziEkle(f, "IKI", 1)
        f.txtJogHızı.Text = "1800"
        f.txtvardiya2.Text = "07:30"
        f.chcboxDatayiKaydet.Checked = True
    End Sub

    Private Sub Donduyse()
        Assert.Equal({"T1", "T2"}, f.lboxText.Items.Cast(Of String))
        Assert.Equal({"KAYIT", "IKI"}, f.textlist.Select(Function(t) t.ytext))
        Assert.Equal(33D, f.textlist(0).X0)
        Assert.Equal(1, f.textlist(1).yontem)
        Assert.Equal({"1800", "07:30"}, {f.txtJogHızı.Text, f.txtvardiya2.Text})
        Assert.True(f.chcboxDatayiKaydet.Checked)
    End Sub

    <Fact>
    Sub Kaydedilen_proje_ac_dugmesiyle_geri_gelir()
        Duzenle()
        Dim dosya As String = Path.Combine(Path.GetTempPath(), "kayit.txt")
        File.Delete(dosya)
        Mesajlar(Sub() Tikla(f.pboxDosyaKaydet), dosya)
        Assert.True(File.Exists(dosya))
        Mesajlar(Sub() Tikla(f.pboxnewfile))
        f.txtJogHızı.Text = "2500"
        f.txtvardiya2.Text = "08:00"
        f.chcboxDatayiKaydet.Checked = False
        Mesajlar(Sub() Tikla(f.pboxDosyaAc), dosya)
        Donduyse()
    End Sub

    <Fact>
    Sub Ikinci_hizli_ac_dugmesi_2PROJE_dosyasini_acar()
        Duzenle()
        File.Delete("/PROJELER/2PROJE.txt")
        Mesajlar(Sub() Tikla(f.pboxDosyaKaydet), "/PROJELER/2PROJE.txt")
        f.textlist.Clear()
        f.lboxText.Items.Clear()
        f.txtJogHızı.Text = "2500"
        f.txtvardiya2.Text = "08:00"
        f.chcboxDatayiKaydet.Checked = False
        f.Activate()
        Tikla(f.PictureBox22)
        Donduyse()
    End Sub

    <Fact>
    Sub Ayarlar_dugmesi_paneli_acar_TAMAM_kapatir()
        Tikla(f.pboxAyarlar)
        Assert.True(f.pnlAyarlar.Visible)
        f.btnpnlAayarlarTamam.PerformClick()
        Assert.False(f.pnlAyarlar.Visible)
    End Sub

    <Fact>
    Sub AYARLA_secilen_modelin_profilini_ve_cercevesini_kurar()
        Dim h As Integer = f.PictureBox1.Height
        Dim kirmizi = Function(x As Integer, y As Integer) CType(f.PictureBox1.BackgroundImage, Bitmap).GetPixel(x, y).R > 200 AndAlso CType(f.PictureBox1.BackgroundImage, Bitmap).GetPixel(x, y).G < 60
        Tikla(f.pboxAyarlar)
        f.CheckBox1.Checked = False
        f.CheckBox4.Checked = True
        f.Button1.PerformClick()
        Assert.Equal(100.0, f.machine(0))
        Assert.True(kirmizi(h * 9 \ 10, h \ 4))
        Assert.False(kirmizi(h, h \ 4))
        f.CheckBox4.Checked = False
        f.CheckBox3.Checked = True
        f.Button1.PerformClick()
        Assert.Equal(10.0, f.machine(5))
        Assert.True(kirmizi(h - 1, h \ 4))
    End Sub

    <Fact>
    Sub Model_ve_sayaclar_kapatip_acinca_geri_gelir()
        f.CheckBox1.Checked = False
        f.CheckBox5.Checked = True
        f.txtSayilan.Text = "17"
        f.txtHedef.Text = "40"
        Assert.Equal("Programdan Çıkılsın Mı?", Mesajlar(Sub() f.Close()))
        Dim yeni = Form()
        Assert.NotSame(f, yeni)
        Assert.True(yeni.CheckBox5.Checked)
        Assert.Equal({"17", "40"}, {yeni.txtSayilan.Text, yeni.txtHedef.Text})
    End Sub

    <Fact>
    Sub Tabloda_aranan_satir_ogelerin_yazilarini_doldurur()
        YaziEkle(f, "BIR")
        YaziEkle(f, "IKI")
        f.DataGridView1.Columns.Add("kod", "kod")
        f.DataGridView1.Columns.Add("a", "a")
        f.DataGridView1.Columns.Add("b", "b")
        f.DataGridView1.Rows.Add("K7", "X1", "Y2")
        f.DataGridView1.Rows.Add("K8", "ALFA", "BETA")
        f.txtsearch.Text = "K8"
        Tus(f.txtsearch, Keys.Enter)
        Assert.Equal({"ALFA", "BETA"}, f.textlist.Select(Function(t) t.ytext))
        f.txtsearch.Text = "K9"
        Assert.Equal("Data Bulunamadı", Mesajlar(Sub() Tus(f.txtsearch, Keys.Enter)))
    End Sub

    <Fact>
    Sub Excel_aktarimi_Mono_altinda_hatayi_gosterir_ve_tabloyu_bos_birakir()
        Dim dosya As String = Path.Combine(Path.GetTempPath(), "veri.xlsx")
        File.WriteAllText(dosya, "")
        Dim mesaj As String = Mesajlar(Sub() Tikla(f.pboxExcel), dosya)
        Assert.Contains("OleDb", mesaj)
        Assert.Equal(0, f.DataGridView1.Columns.Count)
    End Sub

End Class
