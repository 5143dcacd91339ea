Imports Dravovio

''' <summary>
''' Project files and settings: saving and opening, quick-open, the settings panel, AYARLA, the
''' saved screen, the grid search and the Excel import.
''' </summary>
Public Class ProjeTestleri
    Inherits FormTesti

    ''' <summary>
    ''' Duzenle sets a known state, and Donduyse checks that exact state: two items, the first moved
    ''' to X0 33, the second made with method 1, plus jog speed, second-shift time and a checkbox.
    ''' Used together they test a round trip.
    ''' </summary>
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
        ' X0 is compared as a Decimal.
        Assert.Equal(33D, f.textlist(0).X0)
        Assert.Equal(1, f.textlist(1).yontem)
        Assert.Equal({"1800", "07:30"}, {f.txtJogHızı.Text, f.txtvardiya2.Text})
        Assert.True(f.chcboxDatayiKaydet.Checked)
    End Sub

    <Fact>
    Sub Kaydedilen_proje_ac_dugmesiyle_geri_gelir()
        Duzenle()
        Dim dosya As String = Path.Combine(Path.GetTempPath(), "kayit.txt")
        ' Deleting the file first means the File.Exists check proves this save wrote it.
        File.Delete(dosya)
        Mesajlar(Sub() Tikla(f.pboxDosyaKaydet), dosya)
        Assert.True(File.Exists(dosya))
        ' After the new file, the settings are changed to other values, so Donduyse can only pass
        ' if opening the file brings the saved values back.
        Mesajlar(Sub() Tikla(f.pboxnewfile))
        f.txtJogHızı.Text = "2500"
        f.txtvardiya2.Text = "08:00"
        f.chcboxDatayiKaydet.Checked = False
        Mesajlar(Sub() Tikla(f.pboxDosyaAc), dosya)
        Donduyse()
    End Sub

    <Fact>
    Sub Iptal_edilen_eksik_ya_da_proje_olmayan_dosya_acik_projeyi_korur()
        Duzenle()
        Dim baslik As String = f.Text
        ' No file name is given, so Mesajlar closes the open dialog, which acts as a cancel. No
        ' message may appear, and the title and project must stay the same.
        Assert.Equal("", Mesajlar(Sub() Tikla(f.pboxDosyaAc)))
        Assert.Equal(baslik, f.Text)
        Donduyse()
        Dim kayit As String = Path.Combine(Path.GetTempPath(), "Database.txt")
        ' A line in the Database.txt record format is not a project file, so opening it shows the
        ' message and keeps the open project.
        File.WriteAllText(kayit, "5001  15.12.2026" & vbCrLf)
        Assert.Equal("Proje Dosyası Değil", Mesajlar(Sub() Tikla(f.pboxDosyaAc), kayit))
        Assert.Equal(baslik, f.Text)
        Donduyse()
        ' Deleting 3PROJE.txt makes the PictureBox23 quick-open fail in the same way, again
        ' without changing the project.
        File.Delete("/PROJELER/3PROJE.txt")
        Assert.Equal("Proje Dosyası Değil", Mesajlar(Sub() Tikla(f.PictureBox23)))
        Assert.Equal(baslik, f.Text)
        Donduyse()
    End Sub

    <Fact>
    Sub Ozel_dosya_baglanti_yokken_acilir_ve_hatayi_gosterir()
        Duzenle()
        ' This test checks a file saved as 1PROJE.txt. Opening it shows "Özel Dosya Açtınız" and
        ' then exactly one more message, because no serial port is connected, and the project
        ' still loads.
        Dim dosya As String = Path.Combine(Path.GetTempPath(), "1PROJE.txt")
        File.Delete(dosya)
        Mesajlar(Sub() Tikla(f.pboxDosyaKaydet), dosya)
        f.textlist.Clear()
        f.lboxText.Items.Clear()
        Dim gelen = Mesajlar(Sub() Tikla(f.pboxDosyaAc), dosya).Split(ControlChars.Lf)
        Assert.Equal("Özel Dosya Açtınız", gelen(0))
        Assert.Equal(2, gelen.Length)
        Assert.NotEqual("oklediniz", gelen(1))
        Donduyse()
    End Sub

    <Fact>
    Sub Kaydedilmemis_ayar_ekrandaki_degeri_korur_kaydedilenler_yuklenir()
        FormuKapat()
        ' VB's DeleteSetting throws when the key is missing, so the Try lets the test run whether
        ' or not checkbox6 was saved before.
        Try
            DeleteSetting("Triscam", "checkbox", "checkbox6")
        Catch
        End Try
        SaveSetting("Triscam", "textboxes", "txtSayilan", "23")
        ' The new form loads the saved counter, 23, while CheckBox6 has no saved value and keeps
        ' its unchecked state.
        Dim yeni = Form()
        Assert.Equal("23", yeni.txtSayilan.Text)
        Assert.Equal(CheckState.Unchecked, yeni.CheckBox6.CheckState)
    End Sub

    <Fact>
    Sub Ikinci_hizli_ac_dugmesi_2PROJE_dosyasini_acar()
        Duzenle()
        File.Delete("/PROJELER/2PROJE.txt")
        ' The project is saved under the name 2PROJE.txt, then the screen is changed. Clicking
        ' PictureBox22 opens that file with no dialog to answer, so Donduyse proves the saved
        ' state came back.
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
        f.btnpnlAyarlarTamam.PerformClick()
        Assert.False(f.pnlAyarlar.Visible)
    End Sub

    <Fact>
    Sub AYARLA_secilen_modelin_profilini_ve_cercevesini_kurar()
        Dim h As Integer = f.PictureBox1.Height
        ' A pixel counts as red when R is above 200 and G is below 60. For h = 500, the checks
        ' look at x = 450, 500 and 499 on row 125.
        Dim kirmizi = Function(x As Integer, y As Integer) CType(f.PictureBox1.BackgroundImage, Bitmap).GetPixel(x, y).R > 200 AndAlso CType(f.PictureBox1.BackgroundImage, Bitmap).GetPixel(x, y).G < 60
        Tikla(f.pboxAyarlar)
        f.CheckBox1.Checked = False
        f.CheckBox4.Checked = True
        f.Button1.PerformClick()
        ' With the CheckBox4 model, AYARLA sets f.machine(0) to 100, and the red frame reaches x =
        ' 0.9h but not x = h. With the CheckBox3 model it sets f.machine(5) to 10, and the frame
        ' reaches x = h - 1.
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
    Sub Cikista_Hayir_acik_tutar_Evet_ekrani_kaydedip_durdurma_cercevesini_gonderir()
        f.CheckBox1.Checked = False
        f.CheckBox5.Checked = True
        f.txtSayilan.Text = "17"
        f.txtHedef.Text = "40"
        Baglan(f)
        ' Answering No keeps the form open. Answering Yes disposes it, saves checkbox5 as "1" and
        ' the counter values, and sends this frame last while closing.
        Assert.Equal("Programdan Çıkılsın Mı?", Mesajlar(Sub() f.Close(), cevap:=DialogResult.No))
        Assert.True(f.Visible)
        Dim gelen = Gonderilen(Sub() Assert.Equal("Programdan Çıkılsın Mı?", Mesajlar(Sub() f.Close(), cevap:=DialogResult.Yes)))
        Assert.True(f.IsDisposed)
        Assert.Equal({0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 100, 0, 0}, gelen.Last())
        Assert.Equal("1", GetSetting("Triscam", "checkbox", "checkbox5"))
        ' A new form must load the saved checkbox and counter values.
        Dim yeni = Form()
        Assert.True(yeni.CheckBox5.Checked)
        Assert.Equal({"17", "40"}, {yeni.txtSayilan.Text, yeni.txtHedef.Text})
    End Sub

    ''' <summary>
    ''' Writes an .xlsx of one sheet, Sayfa1, one row an array: numbers as numbers, the rest as
    ''' text.
    ''' </summary>
    Private Shared Sub KitapYaz(dosya As String, ParamArray satirlar As Object()())
        Dim xml = Function(ic As String) "<?xml version=""1.0"" encoding=""UTF-8""?>" & ic
        ' Strings go in as inline strings, so no shared-strings part is needed. Rows and cells
        ' carry no reference attributes, so their places come from their order.
        Dim veri = String.Concat(satirlar.Select(Function(s) "<row>" & String.Concat(s.Select(
            Function(v) If(TypeOf v Is String, "<c t=""inlineStr""><is><t>" & CStr(v) & "</t></is></c>", "<c><v>" & CStr(v) & "</v></c>"))) & "</row>"))
        Dim ns = " xmlns=""http://schemas.openxmlformats.org/"
        Dim iliski = ns & "package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
        Dim parcalar As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", xml("<Types" & ns & "package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>")},
            {"_rels/.rels", xml("<Relationships" & iliski & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>")},
            {"xl/workbook.xml", xml("<workbook" & ns & "spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sayfa1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")},
            {"xl/_rels/workbook.xml.rels", xml("<Relationships" & iliski & "worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")},
            {"xl/worksheets/sheet1.xml", xml("<worksheet" & ns & "spreadsheetml/2006/main""><sheetData>" & veri & "</sheetData></worksheet>")}}
        ' ZipFile.Open in Create mode fails if the file already exists.
        File.Delete(dosya)
        Using zip = IO.Compression.ZipFile.Open(dosya, IO.Compression.ZipArchiveMode.Create)
            For Each p In parcalar
                ' StreamWriter writes UTF-8 by default, which matches the encoding given in each
                ' XML declaration.
                Using yazici As New StreamWriter(zip.CreateEntry(p.Key).Open())
                    yazici.Write(p.Value)
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Sub Excel_satirlari_tabloya_gelir_arama_ve_F_onlari_kullanir()
        Dim dosya As String = Path.Combine(Path.GetTempPath(), "veri.xlsx")
        KitapYaz(dosya, {"NO", "A", "B"}, {1001, "X1", "Y2"}, {1002, "ALFA", "BETA"})
        ' An empty result means the import showed no message. The first row becomes the column
        ' headers, and Rows(1) is the second data row.
        Assert.Equal("", Mesajlar(Sub() Tikla(f.pboxExcel), dosya))
        Assert.Equal({"NO", "A", "B"}, f.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        Assert.Equal("ALFA", f.DataGridView1.Rows(1).Cells(1).Value)
        YaziEkle(f, "BIR")
        YaziEkle(f, "IKI")
        f.txtsearch.Text = "1002"
        ' Enter looks the number up in the first column and puts that row's other cells into the
        ' two items. A number that is not there shows the not-found message.
        Tus(f.txtsearch, Keys.Enter)
        Assert.Equal({"ALFA", "BETA"}, f.textlist.Select(Function(t) t.ytext))
        f.txtsearch.Text = "1003"
        Assert.Equal("Data Bulunamadı", Mesajlar(Sub() Tus(f.txtsearch, Keys.Enter)))

        f.textlist.Clear()
        f.lboxText.Items.Clear()
        ' txtsirano is the row index. The +F item takes the first cell of that row, 1001. After
        ' one Play it moves to the next row, 1002. The Play after that runs past the last row,
        ' shows the end-of-sheet message and sets the index back to 0.
        f.txtsirano.Text = "0"
        YaziEkle(f, "+F")
        Assert.Equal("1001", f.serinokopyala)
        Baglan(f)
        Tikla(f.pboxPlay)
        Assert.Equal("1002", f.serinokopyala)
        Assert.Equal("Sayfanın Sonuna Ulaşıldı", Mesajlar(Sub() Tikla(f.pboxPlay)))
        Assert.Equal("0", f.txtsirano.Text)
    End Sub

    <Fact>
    Sub Excel_kitabi_olmayan_dosya_hatayi_gosterir_ve_tabloyu_bos_birakir()
        Dim dosya As String = Path.Combine(Path.GetTempPath(), "bos.xlsx")
        ' An empty file is not a zip workbook, so the import shows an error and the grid gets no
        ' columns.
        File.WriteAllText(dosya, "")
        Assert.NotEqual("", Mesajlar(Sub() Tikla(f.pboxExcel), dosya))
        Assert.Equal(0, f.DataGridView1.Columns.Count)
    End Sub

End Class
