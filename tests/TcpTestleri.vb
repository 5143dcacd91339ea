Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Reflection
Imports Dravovio

''' <summary>
''' The TCP listener behind START/STOP.
''' </summary>
Public Class TcpTestleri
    Inherits FormTesti

    ''' <summary>
    ''' Drives the form's TCP listener through its Start/Stop button, using real `TcpClient`
    ''' connections on the loopback address, and checks the connection counter, the received text
    ''' and the shutdown. The listener reports back through form controls, so `Bekle` pumps the
    ''' message loop every 10 ms until a condition holds or 5 seconds pass; on timeout it returns
    ''' quietly and the following assert fails instead. The second test checks that validating an
    ''' out-of-range port cancels validation and shows a message.
    ''' </summary>
    Private Sub Bekle(kosul As Func(Of Boolean))
        Dim saat = Stopwatch.StartNew()
        Do Until kosul() OrElse saat.ElapsedMilliseconds > 5000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Sub Dinleyici_baglantilari_sayar_ve_gelen_yaziyi_gosterir()
        f.PortTextBox.Text = "13140"
        f.StartStopButton.PerformClick()
        Dim bir As New TcpClient("127.0.0.1", 13140)
        Dim iki As New TcpClient("127.0.0.1", 13140)
        Bekle(Function() f.ConnectionCountLabel.Text = "2 Connections")
        Assert.Equal("2 Connections", f.ConnectionCountLabel.Text)
        ' The count of 7 is the ASCII byte length of "MERHABA".
        bir.GetStream().Write(Text.Encoding.ASCII.GetBytes("MERHABA"), 0, 7)
        Bekle(Function() f.RichTextBox1.Text = "MERHABA")
        Assert.Equal("MERHABA", f.RichTextBox1.Text)
        bir.Close()
        Bekle(Function() f.ConnectionCountLabel.Text = "1 Connections")
        Assert.Equal("1 Connections", f.ConnectionCountLabel.Text)
        f.StartStopButton.PerformClick()
        Assert.Equal("Start", f.StartStopButton.Text)
        ' Reading a byte count of 0 means the listener closed this still-open client when stopped;
        ' the timeout makes `Read` throw rather than hang if it did not.
        iki.ReceiveTimeout = 5000
        Assert.Equal(0, iki.GetStream().Read(New Byte(0) {}, 0, 1))
    End Sub

    <Fact>
    Sub Gecersiz_port_numarasi_uyarir()
        f.PortTextBox.Text = "70000"
        Dim e As New CancelEventArgs()
        ' `OnValidating` is protected, so it is reached through reflection; 70000 lies above the
        ' largest TCP port, 65535.
        Dim mesaj = Mesajlar(Sub() GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.PortTextBox, {e}))
        Assert.StartsWith("Port number must be an integer", mesaj)
        Assert.True(e.Cancel)
    End Sub

End Class
