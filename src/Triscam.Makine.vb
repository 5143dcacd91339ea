Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports EasyModbus
Imports Newtonsoft.Json

Partial Public Class Triscam
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A delegate type like this lets a label update run on the UI thread through Control.Invoke.
    ''' </summary>
    Delegate Sub SetLabelText_Delegate(ByVal Label As Label, ByVal text As String)

    ' Set by pboxStop; a running Play and Auto stop at the next line.
    Dim durdur As Boolean
    Dim calisiyor As Boolean

    ''' <summary>
    ''' Sends gcode to the machine one line a frame through Gcodeisle and shows the head
    ''' position. After each piece the counter steps and the code is rebuilt for the next serial;
    ''' with Auto checked it marks again after txtSure ms until txtHedef is reached.
    ''' </summary>
    Public Sub Play()
        If calisiyor Then Return
        calisiyor = True
        durdur = False
        Try
            Do
                If serinovarmi And chcboxDatayiKontrolEt.Checked Then
                    If DataKontrolEtveKaydet(serinokopyala) = 1 Then Return
                End If
                koordinatgonder(lblX.Text, lblY.Text, lblA.Text)
                For Each satir As String In gcode.Split(ControlChars.Lf)
                    If satir.Trim = "" Then Continue For
                    If Not MakineyeGonder(satir) Then Return
                    Application.DoEvents()
                    If durdur Then Return
                Next
                If serinovarmi Then DataKaydet(serinokopyala)

                txtSayilan.Text = CInt(txtSayilan.Text) + 1
                ModbusYaz(CInt(txtSayilan.Text))
                serialarmi = False
                txtsirano.Text = CInt(txtsirano.Text) + 1
                PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)

                If Not CheckBox7.Checked OrElse CInt(txtSayilan.Text) >= CInt(txtHedef.Text) Then Return
                Dim bekle As Stopwatch = Stopwatch.StartNew()
                Do While bekle.ElapsedMilliseconds < CInt(txtSure.Text)
                    Application.DoEvents()
                    If durdur Then Return
                    System.Threading.Thread.Sleep(10)
                Loop
            Loop
        Finally
            calisiyor = False
        End Try
    End Sub

    ''' <summary>
    ''' Sends one G-code line and shows where the head went. False when Gcodeisle failed (it has
    ''' shown "İşleme hatası").
    ''' </summary>
    Private Function MakineyeGonder(satir As String) As Boolean
        Dim konum As String() = Gcodeisle(satir, SerialPort1, lblX.Text, lblY.Text, lblA.Text, machine, simulationonoff, txtDarbeSiddeti.Text, txtSilindirCapi.Text, chcboxDivizorYonu.Checked)
        If konum Is Nothing Then Return False
        lblX.Text = konum(0)
        lblY.Text = konum(1)
        lblA.Text = konum(2)
        Kafa_Pozisyonu()
        Return True
    End Function

    ''' <summary>
    ''' A single command from a machine button, measured from the position the labels show.
    ''' </summary>
    Private Function Komut(satir As String) As Boolean
        koordinatgonder(lblX.Text, lblY.Text, lblA.Text)
        Return MakineyeGonder(satir)
    End Function

    Private Sub pboxPlay_Click(sender As Object, e As EventArgs) Handles pboxPlay.Click
        Play()
    End Sub

    Private Sub pboxStop_Click(sender As Object, e As EventArgs) Handles pboxStop.Click
        durdur = True
    End Sub

    Private Sub btnPortaBaglan_Click(sender As Object, e As EventArgs) Handles btnPortaBaglan.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        Try
            SerialPort1.PortName = cboxport.Text
            SerialPort1.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "PORT")
        End Try
    End Sub

    Private Sub pboxSimulation_Click(sender As Object, e As EventArgs) Handles pboxSimulation.Click
        simulationonoff = Not simulationonoff
        pboxSimulation.BackColor = If(simulationonoff, Color.Orange, Color.Transparent)
    End Sub

    Private Sub pboxSpindle_Click(sender As Object, e As EventArgs) Handles pboxSpindle.Click
        Dim acik As Boolean = pboxSpindle.BackColor = Color.Transparent
        If Komut(If(acik, "M3", "M5")) Then
            pboxSpindle.BackColor = If(acik, Color.Red, Color.Transparent)
        End If
    End Sub

    Private Sub pboxRefXY_Click(sender As Object, e As EventArgs) Handles pboxRefXY.Click
        Komut("G28")
    End Sub

    Private Sub pboxRefA_Click(sender As Object, e As EventArgs) Handles pboxRefA.Click
        Komut("G30")
    End Sub

    Private Sub pboxgotostart_Click(sender As Object, e As EventArgs) Handles pboxgotostart.Click
        Komut("G00 F" & txtJogHızı.Text & " X0 Y0 A" & txtBaslangicKonumu.Text)
    End Sub

    ''' <summary>
    ''' Takes the present head position as zero without moving: btnX for X and Y, btnA for A.
    ''' </summary>
    Private Sub btnX_Click(sender As Object, e As EventArgs) Handles btnX.Click
        lblX.Text = 0
        lblY.Text = 0
        Kafa_Pozisyonu()
    End Sub

    Private Sub btnA_Click(sender As Object, e As EventArgs) Handles btnA.Click
        lblA.Text = 0
    End Sub

End Class
