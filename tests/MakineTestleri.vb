Imports Dravovio

''' <summary>
''' Machine control against the serial-device stand-in: jogging, Play and Stop, serials, Auto, the
''' data check, simulation and the machine buttons.
''' </summary>
Public Class MakineTestleri
    Inherits FormTesti

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with txtSure at 10 and the
    ''' part counter at 0.
    ''' </summary>
    Public Sub New()
        f.txtSure.Text = "10"
        f.txtSayilan.Text = "0"
    End Sub

    ''' <summary>
    ''' Play sends one frame per line, so the tests compare the frame count with this count of
    ''' non-blank G-code lines.
    ''' </summary>
    Private Function SatirSayisi() As Integer
        Return Kod(f).Split(ControlChars.Lf).Count(Function(s) s.Trim <> "")
    End Function

    <Fact>
    Sub Ctrl_sag_bir_cerceve_gonderir_ve_X_ilerler()
        Baglan(f)
        ' One Ctrl+Right press must send exactly one 13-number frame, with f.machine(0) as its
        ' fourth number, and the X label must then read f.machine(1).
        Dim giden = Gonderilen(Sub() hareket(Keys.Control Or Keys.Right))
        Assert.Single(giden)
        Assert.Equal({9, 0, 0, CInt(f.machine(0)), 0, 0, 0, 0, 0, 1, 64, 0, 0}, giden(0))
        Assert.Equal(f.machine(1), CDbl(f.lblX.Text))
    End Sub

    <Fact>
    Sub Play_her_satiri_bir_cerceveyle_gonderir_ve_sayaci_arttirir()
        Baglan(f)
        YaziEkle(f, "L")
        Dim son = Noktalar(Kod(f)).Last()
        Dim satir As Integer = SatirSayisi()
        Dim giden = Gonderilen(Sub() Tikla(f.pboxPlay))
        Assert.Equal(satir, giden.Count)
        ' The label must show the last G-code point to one decimal place.
        Assert.Equal(son.X, CSng(f.lblX.Text), 1)
        Assert.Equal(son.Y, CSng(f.lblY.Text), 1)
        Assert.Equal("1", f.txtSayilan.Text)
        ' Bit 5 of the first number is the marking bit, so at least one frame must mark.
        Assert.Contains(giden, Function(c) (c(0) And 32) <> 0)
    End Sub

    <Fact>
    Sub Seri_numara_her_parcada_bir_adim_ilerler()
        Baglan(f)
        ' The ++5 item starts the serial at 005, and each part moves it on by one. With txttekrar
        ' at 2, the serial moves only every second part: the first part leaves 006, and the second
        ' makes 007.
        YaziEkle(f, "++5")
        Assert.Equal("005", f.serinokopyala)
        Tikla(f.pboxPlay)
        Assert.Equal("006", f.serinokopyala)
        f.txttekrar.Text = "2"
        Tikla(f.pboxPlay)
        Assert.Equal("006", f.serinokopyala)
        Tikla(f.pboxPlay)
        Assert.Equal("007", f.serinokopyala)
    End Sub

    <Fact>
    Sub Auto_hedefe_kadar_yazar_Durdur_keser()
        Baglan(f)
        YaziEkle(f, "-")
        ' Auto runs Play again until the counter reaches txtHedef, so a single click makes three
        ' parts.
        f.CheckBox7.Checked = True
        f.txtHedef.Text = "3"
        Tikla(f.pboxPlay)
        Assert.Equal("3", f.txtSayilan.Text)

        f.txtSayilan.Text = "0"
        f.txtHedef.Text = "100"
        f.txtSure.Text = "5000"
        ' The Tick that clicks Stop can only run if Play pumps messages while it waits, so this
        ' check also covers that. The long 5000 wait must be cut short: one part, well under 4000
        ' ms.
        Dim durdur As New Timer With {.Interval = 500}
        AddHandler durdur.Tick, Sub()
                                    durdur.Stop()
                                    Tikla(f.pboxStop)
                                End Sub
        durdur.Start()
        Dim saat = Stopwatch.StartNew()
        Tikla(f.pboxPlay)
        Assert.Equal("1", f.txtSayilan.Text)
        Assert.True(saat.ElapsedMilliseconds < 4000)
    End Sub

    <Fact>
    Sub Veri_kontrolu_ayni_numarayi_ikinci_kez_yazdirmaz()
        Baglan(f)
        f.chcboxDatayiKontrolEt.Checked = True
        ' The number comes from the clock, so it is not in Database.txt from an earlier run, and
        ' the added 1000 keeps it at 1000 or more. For example, ticks ending in 12345678 give
        ' 12346678.
        Dim numara As String = CStr(DateTime.Now.Ticks Mod 100000000 + 1000)
        YaziEkle(f, "++" & numara)
        Tikla(f.pboxPlay)
        ' Each record starts with the number and two spaces.
        Assert.Contains(File.ReadAllLines("/PROJELER/Database.txt"), Function(s) s.StartsWith(numara & "  "))
        ' The item text is set back to the same number and the G-code rebuilt, so the second Play
        ' would print a number that is already recorded.
        f.textlist(0).ytext = "++" & numara
        f.serialarmi = True
        f.PbxGcodeYarat_Click(Nothing, Nothing)
        Dim giden As List(Of Integer()) = Nothing
        ' Mesajlar sits outside Gonderilen, so the warning box is closed while the frames are
        ' being collected. Nothing is sent, and the counter stays at 1.
        Assert.Equal("Yazılmış Numara", Mesajlar(Sub() giden = Gonderilen(Sub() Tikla(f.pboxPlay))))
        Assert.Empty(giden)
        Assert.Equal("1", f.txtSayilan.Text)
    End Sub

    <Fact>
    Sub Simulasyonda_isaretleme_biti_kapali_kalir()
        Baglan(f)
        YaziEkle(f, "T")
        Tikla(f.pboxSimulation)
        Assert.NotEqual(Color.Transparent, f.pboxSimulation.BackColor)
        Dim giden = Gonderilen(Sub() Tikla(f.pboxPlay))
        Assert.Equal(SatirSayisi(), giden.Count)
        ' In simulation every frame still goes out, but none has marking bit 5 set.
        Assert.All(giden, Sub(c) Assert.Equal(0, c(0) And 32))
        Tikla(f.pboxSimulation)
        Assert.Equal(Color.Transparent, f.pboxSimulation.BackColor)
    End Sub

    <Fact>
    Sub Makine_dugmeleri_kendi_komutlarini_gonderir()
        Baglan(f)
        ' Each button must send exactly one frame, and this gives back that frame's first number.
        Dim bit = Function(islem As Action) Gonderilen(islem).Single()(0)
        f.lblX.Text = "12"
        f.lblY.Text = "-4"
        f.lblA.Text = "3"
        ' RefXY sends bit 4 and zeroes X and Y; RefA sends bit 7 and zeroes A.
        Assert.Equal(16, bit(Sub() Tikla(f.pboxRefXY)) And 16)
        Assert.Equal({"0", "0"}, {f.lblX.Text, f.lblY.Text})
        Assert.Equal(128, bit(Sub() Tikla(f.pboxRefA)) And 128)
        Assert.Equal("0", f.lblA.Text)

        ' The spindle toggles: the first click sets bit 5, the second clears it and turns its
        ' button transparent again.
        Assert.Equal(32, bit(Sub() Tikla(f.pboxSpindle)) And 32)
        Assert.Equal(0, bit(Sub() Tikla(f.pboxSpindle)) And 32)
        Assert.Equal(Color.Transparent, f.pboxSpindle.BackColor)

        f.lblX.Text = "5"
        f.txtBaslangicKonumu.Text = "10"
        ' Go-to-start sends bit 3, moves X and Y to 0 and moves A to txtBaslangicKonumu.
        Dim git = Gonderilen(Sub() Tikla(f.pboxgotostart)).Single()
        Assert.Equal(8, git(0) And 8)
        Assert.Equal(0.0, CDbl(f.lblX.Text), 1)
        Assert.Equal(0.0, CDbl(f.lblY.Text), 1)
        Assert.Equal(10.0, CDbl(f.lblA.Text), 1)

        f.lblX.Text = "7"
        f.lblY.Text = "8"
        ' Together btnX and btnA zero all three labels without sending any frame.
        Assert.Empty(Gonderilen(Sub()
                                    f.btnX.PerformClick()
                                    f.btnA.PerformClick()
                                End Sub))
        Assert.Equal({"0", "0", "0"}, {f.lblX.Text, f.lblY.Text, f.lblA.Text})
    End Sub

    <Fact>
    Sub Baglanti_yokken_Play_hata_verir_ve_bir_sey_gondermez()
        ' A port path that does not exist makes BAGLAN show a message and leaves the port closed.
        f.cboxport.Text = "/yok/tty"
        Assert.NotEmpty(Mesajlar(Sub() f.btnPortaBaglan.PerformClick()))
        Assert.False(f.SerialPort1.IsOpen)
        YaziEkle(f, "A")
        Dim giden As List(Of Integer()) = Nothing
        ' Play with no open port shows the processing error, sends nothing and leaves the counter
        ' at 0.
        Assert.Equal("İşleme hatası", Mesajlar(Sub() giden = Gonderilen(Sub() Tikla(f.pboxPlay))))
        Assert.Empty(giden)
        Assert.Equal("0", f.txtSayilan.Text)
    End Sub

    <Fact>
    Sub Cercevede_yon_bitleri_darbeler_hiz_ve_darbe_siddeti_yerinde()
        Baglan(f)
        koordinatgonder("0", "0", "0")
        Dim giden = Gonderilen(Sub() Gcodeisle("G01 M3 F1000 X10 Y-5", f.SerialPort1, "0", "0", "0", f.machine, False, "300", "200", False)).Single()
        ' Pulses are distance times f.machine(2), rounded, then sent as three big-endian bytes per
        ' axis. If f.machine(2) were 400, X10 would give 4000 pulses, that is bytes 0, 15, 160,
        ' and Y-5 would give 2000 pulses, that is 0, 7, 208.
        Dim x As Integer = CInt(Math.Round(10 * f.machine(2)))
        Dim y As Integer = CInt(Math.Round(5 * f.machine(2)))
        ' Bit 0: X forward, bit 1: Y toward smaller values, bit 5: marking on. pw 800000 / 1000,
        ' and only the low byte of 300.
        Assert.Equal({35, x >> 16, (x >> 8) And 255, x And 255, y >> 16, (y >> 8) And 255, y And 255, 0, 0, 3, 32, 44, 0}, giden)
    End Sub

End Class
