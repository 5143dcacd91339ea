' Keeps a project of text and logo items in textlist, turns them into G-code and draws it, saves
' and loads projects as JSON, runs a TCP listener and talks to a serial port. lboxText holds one
' label per textlist entry at the same index: "T" or "L" plus a number, or "GİZLİ" to leave that
' item out of the G-code. The item panels change fields in place, and their OK handlers call
' PbxGcodeYarat_Click to rebuild gcode and redraw. The listener thread, the monitor task and the
' UI thread share _Connections under SyncLock, and reach the form only through Invoke. Option
' Compare Text makes every string "=" here case-insensitive, including the "LoGo", "GİZLİ" and
' "1PROJE.txt" checks.
Option Compare Text
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports DataMatrix.net
Imports EasyModbus

Imports Newtonsoft.Json

Partial Public Class Triscam
    Inherits Form


    Dim encoder As New DmtxImageEncoder
    ''' <summary>
    ''' Passed to DATAMATRIX1 for items whose yontem is 3.
    ''' </summary>
    Dim barcode As New ZintNet.ZintNetLib
    Public serialarmi As Boolean = True
    ' Serial Port Command 
    Public seritekrari As Integer = 0
    ''' <summary>
    ''' Set back to False whenever a project is opened or a new one is started.
    ''' </summary>
    Public serinovarmi As Boolean = False
    ''' <summary>
    ''' Wrapped by the MonitorInfo created in StartStopButton_CheckedChanged. DoAcceptClient adds to
    ''' it, the monitor task removes from it, and UpdateConnectionCountLabel reads its Count.
    ''' </summary>
    Dim _Connections As New List(Of TcpBaglanti.ConnectionInfo)

    ' Variables
    Dim textsayisi As Byte = 1


    ''' <summary>
    ''' Full path of the current project file. It is set on open and save, and cleared by a new
    ''' file.
    ''' </summary>
    Dim Dosya_Adi As String = ""

    ''' <summary>
    ''' Every key the form handles first goes to hareket. The function has no Return, so it yields
    ''' False, and the key then goes on to normal control handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        hareket(keyData)
    End Function

    Private Sub Triscam_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any failure while restoring the saved screen is swallowed, so the designer defaults stay
        ' in place.
        Try
            Ekranı_Yukle()

        Catch ex As Exception

        End Try
        ' This runs after Ekranı_Yukle so that the restored check boxes decide the profile.
        MakineSec()
        ' When none of the five model boxes is checked, the settings panel is forced open.
        ' MakineSec has still chosen machine3 at this point.
        If CheckBox1.CheckState = CheckState.Unchecked And CheckBox2.CheckState = CheckState.Unchecked And CheckBox3.CheckState = CheckState.Unchecked And CheckBox4.CheckState = CheckState.Unchecked And CheckBox5.CheckState = CheckState.Unchecked Then
            MsgBox("ÖNCE MODEL SEÇİMİ YAPMALISINIZ")
            pnlAyarlar.BringToFront()
            pnlAyarlar.Visible = True

        End If
        Me.WindowState = FormWindowState.Maximized

        fontCagir(cboxFont)

        ' The port list is filled once at load, and the last name is preselected. cboxport_Click
        ' fills it again on demand.
        myport = SerialPort.GetPortNames()

        For i = 0 To UBound(myport)
            cboxport.Items.Add(myport(i))
        Next
        If cboxport.Items.Count <> 0 Then
            cboxport.Text = cboxport.Items.Item(cboxport.Items.Count - 1)
        End If
        ' Draws whatever textlist holds at startup.
        PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)

        ' A path starting with a backslash is rooted on the current drive. The forward-slash path
        ' below names the same folder.
        If (Not System.IO.Directory.Exists("\PROJELER\")) Then
            System.IO.Directory.CreateDirectory("\PROJELER\")
        End If
        If (Not System.IO.File.Exists("/PROJELER/Database.txt")) Then
            ' Dispose closes the handle at once, so the later appends in DataKaydet and
            ' DataKontrolEtveKaydet can open the file.
            System.IO.File.Create("/PROJELER/Database.txt").Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Sets machine to the profile of the checked model. CheckBox4 wins over CheckBox3, and any
    ''' other state, including none checked, gets machine3.
    ''' </summary>
    Public Sub MakineSec()
        ' Six values per profile. machine1 differs from machine3 in its first three values, and
        ' machine2 differs from machine3 only in the sixth, 10 against 5.1428.
        Dim machine1 As Double() = {100, 0.9515, 105.0896, 32, 0.00628, 5.1428}
        Dim machine2 As Double() = {65, 0.989, 65.72, 32, 0.00628, 10}
        Dim machine3 As Double() = {65, 0.989, 65.72, 32, 0.00628, 5.1428}
        If CheckBox4.Checked = True Then
            machine = machine1
        ElseIf CheckBox3.Checked = True Then
            machine = machine2
        Else
            machine = machine3
        End If
    End Sub

    Private Sub Triscam_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The screen is saved before anything touches the port, so a failing write cannot stop it.
        Ekranı_Kaydet()
        Try
            If SerialPort1.IsOpen = True Then
                ' A fixed 13-byte frame goes out only when the port is open. A failed write is
                ' swallowed so closing continues.
                Dim mySerial As Byte() = {0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 100, 0, 0}
                SerialPort1.Write(mySerial, 0, 13)
                lblX.Text = 0
                lblY.Text = 0
            End If
        Catch ex As Exception

        End Try


        ' Closing sits outside the Try, so the port is closed even when the frame above could not
        ' be written.
        If SerialPort1.IsOpen = True Then
            SerialPort1.Close()
        End If

    End Sub
    ''' <summary>
    ''' Called from another thread, the method re-enters itself through Invoke with the same
    ''' arguments. That second call runs on the UI thread and takes the Else branch. Invoke blocks
    ''' until the label is set.
    ''' </summary>
    Private Sub SetLabelText_ThreadSafe(ByVal Label As Label, ByVal [text] As String)
        If Label.InvokeRequired Then
            Dim d As New SetLabelText_Delegate(AddressOf SetLabelText_ThreadSafe)
            Me.Invoke(d, New Object() {Label, [text]})
        Else
            Label.Text = [text]
        End If
    End Sub

    ''' <summary>
    ''' Checked starts a listener on all interfaces and a long-running monitor task, then posts the
    ''' first accept. Unchecked sets Cancel before stopping the listener. The accept callback then
    ''' fired by Stop sees Cancel and returns, and the monitor loop ends, closes every client and
    ''' clears the list.
    ''' </summary>
    Private Sub StartStopButton_CheckedChanged(sender As Object, e As EventArgs) Handles StartStopButton.CheckedChanged

        If StartStopButton.Checked Then
            StartStopButton.Text = "Stop"

            ' CInt throws if the box holds no whole number. PortTextBox_Validating keeps the range
            ' 1 to 65535 only once focus has left the box.
            _Listener = New System.Net.Sockets.TcpListener(System.Net.IPAddress.Any, CInt(PortTextBox.Text))
            _Listener.Start()

            ' DoAcceptClient and DoMonitorConnections both reach the MonitorInfo through
            ' _ConnectionMonitor.AsyncState. That field is assigned before the task starts and
            ' before the first client can be accepted, and stays assigned while the listener runs.
            _ConnectionMonitor = New System.Threading.Tasks.Task(AddressOf DoMonitorConnections,
                                                                 New TcpBaglanti.MonitorInfo(_Listener, _Connections),
                                                                 System.Threading.Tasks.TaskCreationOptions.LongRunning)
            _ConnectionMonitor.Start()

            Call ListenForClient()
        Else
            StartStopButton.Text = "Start"

            DirectCast(_ConnectionMonitor.AsyncState, TcpBaglanti.MonitorInfo).Cancel = True
            _Listener.Stop()
            _Listener = Nothing

        End If

    End Sub

    ''' <summary>
    ''' e.Cancel keeps focus in the box until the text is valid. For example "0", "70000" and "abc"
    ''' are all rejected.
    ''' </summary>
    Private Sub PortTextBox_Validating(sender As Object, e As CancelEventArgs) Handles PortTextBox.Validating

        Dim n As Integer
        If (Not Integer.TryParse(PortTextBox.Text, n)) OrElse (n < 1) OrElse (n > 65535) Then
            MessageBox.Show("Port number must be an integer between 1 and 65535.", "Invalid Port Number",
                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            PortTextBox.SelectAll()
            e.Cancel = True

        End If

    End Sub

    ''' <summary>
    ''' Each pending accept carries its own ConnectionInfo as AsyncState, and DoAcceptClient reads
    ''' it back. Only one accept is pending at a time, because a new one is posted only after a
    ''' client is taken.
    ''' </summary>
    Private Sub ListenForClient()

        'Create a connection object and wait for incoming connection request.
        Dim c As New TcpBaglanti.ConnectionInfo(_Listener)
        _Listener.BeginAcceptTcpClient(AddressOf DoAcceptClient, c)

    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread when a client connects, or when the listener is stopped.
    ''' </summary>
    Private Sub DoAcceptClient(ar As IAsyncResult)

        Dim mi As TcpBaglanti.MonitorInfo = CType(_ConnectionMonitor.AsyncState, TcpBaglanti.MonitorInfo)

        If mi.Listener Is Nothing OrElse mi.Cancel Then
            ' Do nothing if no listener is available or if a cancelation is requested.
            Exit Sub
        End If

        'Accept the connection
        Dim c As TcpBaglanti.ConnectionInfo = CType(ar.AsyncState, TcpBaglanti.ConnectionInfo)
        ' Completes the pending accept and gives the connection its client.
        c.AcceptClient(ar)
        ' The monitor task reads and changes the same list on its own thread.
        SyncLock mi.Connections
            mi.Connections.Add(c)
        End SyncLock

        'Once accepted, we need to accept another client.  This starts that listening process.
        'That means the listener will almost always be available for listening.
        Call ListenForClient()

        'Once established, we need to start listening for data on the connection.
        c.AwaitData()

        'Update the connection count label on the UI thread.
        Dim UICall As Action = AddressOf UpdateConnectionCountLabel
        ' Invoke blocks this thread until the label has been updated on the UI thread.
        Me.Invoke(UICall)
    End Sub

    ''' <summary>
    ''' The loop runs until Cancel is set. On each pass it drains every live connection's queued
    ''' bytes into the output box and drops connections whose client is no longer connected.
    ''' </summary>
    Private Sub DoMonitorConnections()

        ' This code will run on a background thread.
        Dim AppendOutputSafely As Action(Of String) = AddressOf AppendOutput
        Dim UpdateUI As Action = AddressOf UpdateConnectionCountLabel
        Dim mi As TcpBaglanti.MonitorInfo = DirectCast(_ConnectionMonitor.AsyncState, TcpBaglanti.MonitorInfo)

        Do
            Dim connectionsToDelete As New List(Of TcpBaglanti.ConnectionInfo)

            ' Broken connections are collected here and removed after the loop. Removing from
            ' mi.Connections inside For Each would throw. The copy is taken under the lock that
            ' DoAcceptClient holds while it adds a client.
            Dim liste As List(Of TcpBaglanti.ConnectionInfo)
            SyncLock mi.Connections
                liste = mi.Connections.ToList()
            End SyncLock
            For Each c As TcpBaglanti.ConnectionInfo In liste
                ' Connected reflects the socket's last operation. A dropped peer may show as
                ' connected until a read or write notices it.
                If (c.Client.Connected) Then

                    'There are messages available from the client.
                    'Process the data received from the client.
                    'If there is no delimiter, the data will accumulate in the buffer until it is found.
                    If c.DataQueue.Count > 0 Then

                        Dim messageQueue As New List(Of Byte)

                        'Pull everything out of the queue and put it into a list.
                        Do Until c.DataQueue.Count = 0
                            ' The whole queue is drained, so all bytes waiting since the last pass
                            ' become one message.
                            messageQueue.Add(c.DataQueue.Dequeue)
                        Loop

                        'Convert the byte data to text and send it to the output on the
                        ' UI thread.
                        Me.Invoke(AppendOutputSafely,
                            System.Text.Encoding.ASCII.GetString(messageQueue.ToArray))
                    End If
                Else
                    'The connection has been broken.  We can no longer communicate with
                    'this client.
                    connectionsToDelete.Add(c)
                End If
                ' Continue monitoring on the next client.
            Next

            'If we need to delete connection objects, we have to queue the UI
            'query in case you several connections going at once.
            If connectionsToDelete.Count > 0 Then

                'There is at least one connection to remove from the UI.
                'The connection count has changed.
                SyncLock mi.Connections
                    Do While connectionsToDelete.Count > 0
                        ' Removes by reference, one item at a time, while holding the same lock as
                        ' DoAcceptClient.
                        mi.Connections.Remove(connectionsToDelete.Item(0))
                        connectionsToDelete.RemoveAt(0)
                    Loop
                End SyncLock
                Me.Invoke(UpdateUI)
            End If

            'Wait before checking again.
            _ConnectionMonitor.Wait(1)

        Loop Until mi.Cancel

        'We've been asked to stop.  Clean everything up.
        'Any UI action that may have happened on another thread should be complete
        'at this point.  If we do something to the UI now it won't
        'conflict with the UI thread.
        For Each c As TcpBaglanti.ConnectionInfo In mi.Connections
            ' Reached only after Cancel, so DoAcceptClient returns before it adds anything.
            c.Client.Close()
        Next
        mi.Connections.Clear()
        Me.Invoke(UpdateUI)
    End Sub

    ''' <summary>
    ''' The box is emptied first, so TextLength is 0 and the CrLf branch never runs. The box always
    ''' shows just the latest message.
    ''' </summary>
    Private Sub AppendOutput(ByVal message As String)
        RichTextBox1.Text = ""
        If RichTextBox1.TextLength > 0 Then
            RichTextBox1.AppendText(ControlChars.CrLf)
        End If
        RichTextBox1.AppendText(message)
        RichTextBox1.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Reads the count on the UI thread, without taking the connections lock.
    ''' </summary>
    Private Sub UpdateConnectionCountLabel()
        Me.ConnectionCountLabel.Text = String.Format("{0} Connections", _Connections.Count)

    End Sub

    Private Sub cboxport_Click(sender As Object, e As EventArgs) Handles cboxport.Click

        ' Any failure while listing ports is swallowed. The box then keeps whatever was added
        ' before the failure.
        Try
            cboxport.Items.Clear()
            myport = SerialPort.GetPortNames()

            For i = 0 To UBound(myport)
                cboxport.Items.Add(myport(i))
            Next
            If cboxport.Items.Count <> 0 Then
                cboxport.Text = cboxport.Items.Item(cboxport.Items.Count - 1)
            End If
        Catch
        End Try
        cboxport.Refresh()

    End Sub
    ''' <summary>
    ''' When saving is on, appends the number, two spaces and today's date in the current culture.
    ''' No Return is given, so the result is Nothing.
    ''' </summary>
    Public Function DataKaydet(numara As String)
        If chcboxDatayiKaydet.Checked Then
            Dim yazici As System.IO.StreamWriter
            yazici = My.Computer.FileSystem.OpenTextFileWriter("\PROJELER\Database.txt", True)
            yazici.WriteLine(numara & "  " & Today)
            yazici.Close()
        End If
    End Function

    ''' <summary>
    ''' Returns 1 and writes nothing if a stored line starts with numara. Otherwise it appends
    ''' numara and returns 0. With checking off it does nothing and returns Nothing.
    ''' </summary>
    Public Function DataKontrolEtveKaydet(numara As String)
        If chcboxDatayiKontrolEt.Checked Then

            For Each row As String In System.IO.File.ReadLines("\PROJELER\Database.txt")

                ' Only the text before the first space is compared, and without regard to case. A
                ' line written for A123 splits to A123. A number that itself contains a space can
                ' never match.
                If row.Split(" ")(0) = numara Then
                    MsgBox("Yazılmış Numara")
                    Return 1
                End If
            Next
            Dim yazici As System.IO.StreamWriter
            yazici = My.Computer.FileSystem.OpenTextFileWriter("\PROJELER\Database.txt", True)
            yazici.WriteLine(numara & "  " & Today)
            yazici.Close()
            Return 0
        End If
    End Function

    ''' <summary>
    ''' OK for the text panel. With no selection it falls back to the last item, which is the one
    ''' PboxTextEkle just added after clearing the selection.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim hata As Byte = 0
        If lboxText.SelectedIndex = -1 Then
            lboxText.SelectedIndex = lboxText.Items.Count - 1
        End If
        ' Fields are written in order, so those before a failing conversion are already changed
        ' when the error message shows. The panel then stays open for a retry.
        Try
            textlist(lboxText.SelectedIndex).textaralığı = CDec(txttextaraligi.Text)
            textlist(lboxText.SelectedIndex).textboyu = CDec(txttextboyu.Text)
            textlist(lboxText.SelectedIndex).ytext = txtytext.Text
            ' Stores -1 when ComboBox1 has nothing selected, and TextKodu sends that to DUZ_YAZI.
            textlist(lboxText.SelectedIndex).yontem = ComboBox1.SelectedIndex
            textlist(lboxText.SelectedIndex).textgenişliği = CDec(txttextgenisligi.Text)
            textlist(lboxText.SelectedIndex).textacisi = CDec(txttextacisi.Text)
            textlist(lboxText.SelectedIndex).X0 = CDec(txtX0.Text)
            textlist(lboxText.SelectedIndex).Y0 = CDec(txtY0.Text)
            textlist(lboxText.SelectedIndex).yazmahizi = CDec(txtyazmahizi.Text)
            textlist(lboxText.SelectedIndex).yaricap = CDec(txtYaricap.Text)
            textlist(lboxText.SelectedIndex).baslangicacisi = CDec(txtbaslangicacisi.Text)
            textlist(lboxText.SelectedIndex).kodsonu = txtkodsonu.Text
            textlist(lboxText.SelectedIndex).Font = CStr(cboxFont.SelectedItem)
        Catch ex As Exception
            hata = 1
        End Try
        If hata = 1 Then
            MsgBox("Hatalı Değer Girdiniz", MsgBoxStyle.OkOnly, "HATA MESAJI")
            Return
        End If



        pnlAnaEkran.BringToFront()
        pnlDegerlerText.Visible = False
        pboxLogoEkle.Enabled = True
        pboxTextEkle.Enabled = True
        PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)

    End Sub
    Private Sub KodsonuKontrol(kod As String)
        If kod.Contains(("x" And "y")) Then
            Dim index As Double = kod.IndexOf("y") + 1
            Dim isaret As Double = "-"
        End If
    End Sub
    ''' <summary>
    ''' Opens the logo panel or the text panel, filled from the chosen item. Both add buttons stay
    ''' disabled until that panel's OK succeeds.
    ''' </summary>
    Private Sub lboxText_DoubleClick(sender As Object, e As EventArgs) Handles lboxText.DoubleClick
        ' A double click on no item opens nothing.
        If lboxText.SelectedIndex = -1 Then Return
        pboxTextEkle.Enabled = False
        pboxLogoEkle.Enabled = False
        If textlist(lboxText.SelectedIndex).ytext = "LoGo" Then
            pnlLogo.BringToFront()
            ' Both panels take 15% of the form's width.
            pnlLogo.Width = Me.Width * 0.15
            pnlLogo.Visible = True
            lblLogoYolu.Text = textlist(lboxText.SelectedIndex).logoyolu
            txtLX0.Text = textlist(lboxText.SelectedIndex).X0
            txtLY0.Text = textlist(lboxText.SelectedIndex).Y0
            txtLOlcek.Text = textlist(lboxText.SelectedIndex).textgenişliği
            txtLYazmaHizi.Text = textlist(lboxText.SelectedIndex).yazmahizi
            txtLAci.Text = textlist(lboxText.SelectedIndex).textacisi
            txtLKodSonu.Text = textlist(lboxText.SelectedIndex).kodsonu
            Return
        End If
        pnlDegerlerText.BringToFront()
        pnlDegerlerText.Width = Me.Width * 0.15
        pnlDegerlerText.Visible = True
        txttextaraligi.Text = textlist(lboxText.SelectedIndex).textaralığı
        txttextboyu.Text = textlist(lboxText.SelectedIndex).textboyu
        txtytext.Text = textlist(lboxText.SelectedIndex).ytext
        ComboBox1.SelectedIndex = textlist(lboxText.SelectedIndex).yontem
        cboxFont.SelectedItem = textlist(lboxText.SelectedIndex).Font
        txttextgenisligi.Text = textlist(lboxText.SelectedIndex).textgenişliği
        txttextacisi.Text = textlist(lboxText.SelectedIndex).textacisi
        txtX0.Text = textlist(lboxText.SelectedIndex).X0
        txtY0.Text = textlist(lboxText.SelectedIndex).Y0
        txtyazmahizi.Text = textlist(lboxText.SelectedIndex).yazmahizi
        txtYaricap.Text = textlist(lboxText.SelectedIndex).yaricap
        txtbaslangicacisi.Text = textlist(lboxText.SelectedIndex).baslangicacisi
        Try
            txtkodsonu.Text = textlist(lboxText.SelectedIndex).kodsonu
        Catch ex As Exception
            MsgBox("sıctınız")
        End Try

    End Sub
    ''' <summary>
    ''' Font sizes follow control heights on every paint, so they keep up with resizing. For
    ''' example, a label 40 px tall gets a 20 pt font.
    ''' </summary>
    Private Sub Triscam_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        lblX.Font = New Font("Sogoe Ui", Convert.ToSingle(lblX.Size.Height / 2), FontStyle.Regular)
        lblY.Font = New Font("Sogoe Ui", Convert.ToSingle(lblY.Size.Height / 2), FontStyle.Regular)
        lblA.Font = New Font("Sogoe Ui", Convert.ToSingle(lblA.Size.Height / 2), FontStyle.Regular)
        lboxText.Font = New Font("Sogoe Ui", Convert.ToSingle(lboxText.Height / 15), FontStyle.Regular)
        btnX.Font = New Font("Sogoe Ui", Convert.ToSingle(btnX.Size.Height / 2), FontStyle.Regular)
        btnY.Font = New Font("Sogoe Ui", Convert.ToSingle(btnY.Size.Height / 2), FontStyle.Regular)
        btnA.Font = New Font("Sogoe Ui", Convert.ToSingle(btnA.Size.Height / 2), FontStyle.Regular)
        ' The search box is sized from btnA's height, not its own.
        txtsearch.Font = New Font("Sogoe Ui", Convert.ToSingle(btnA.Size.Height / 2), FontStyle.Regular)
    End Sub


    ''' <summary>
    ''' Only hides the panel. The model profile is applied by Button1_Click.
    ''' </summary>
    Private Sub BtnpnlAyarlarTamam_Click(sender As Object, e As EventArgs) Handles btnpnlAyarlarTamam.Click
        pnlAnaEkran.BringToFront()
        pnlAyarlar.Visible = False
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        ' Every key press runs the search while the grid holds rows, then rebuilds the G-code.
        If DataGridView1.Rows.Count > 0 Then
            degerara(e, textlist)
            PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' After a removal, all labels are rebuilt from 1 by position. A "GİZLİ" label becomes "T" or
    ''' "L" again. textsayisi is not reset, so with T1, T2 and T3, deleting T2 leaves T1 and T2, and
    ''' the next new text is still T4.
    ''' </summary>
    Private Sub pboxSil_Click(sender As Object, e As EventArgs) Handles pboxSil.Click
        Dim sayi As Byte = 1
        If lboxText.SelectedIndex <> -1 Then
            textlist.RemoveAt(lboxText.SelectedIndex)
            lboxText.Items.Clear()
            For Each newtext In textlist
                If newtext.ytext = "LoGo" Then
                    lboxText.Items.Add(("L" & sayi))

                Else
                    lboxText.Items.Add("T" & sayi)
                End If
                sayi += 1
            Next
            PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' The default cText joins textlist at once, before OK, and the selection is cleared.
    ''' Button3_Click therefore writes to this last item.
    ''' </summary>
    Private Sub PboxTextEkle_Click(sender As Object, e As EventArgs) Handles pboxTextEkle.Click

        If (pnlDegerlerText.Visible = False) Then

            Dim newtext As New cText
            textlist.Add(newtext)
            lboxText.Items.Add("T" & textsayisi)
            lboxText.SelectedIndex = -1
            textsayisi += 1
            txttextaraligi.Text = newtext.textaralığı
            txttextboyu.Text = newtext.textboyu
            txtytext.Text = newtext.ytext
            ComboBox1.SelectedIndex = newtext.yontem
            cboxFont.SelectedItem = newtext.Font
            txttextgenisligi.Text = newtext.textgenişliği
            txttextacisi.Text = newtext.textacisi
            txtX0.Text = newtext.X0
            txtY0.Text = newtext.Y0
            txtyazmahizi.Text = newtext.yazmahizi
            txtYaricap.Text = newtext.yaricap
            txtbaslangicacisi.Text = newtext.baslangicacisi
            txtkodsonu.Text = newtext.kodsonu
            pboxTextEkle.Enabled = False


            pnlDegerlerText.BringToFront()
            pnlDegerlerText.Width = Me.Width * 0.15
            pnlDegerlerText.Visible = True
            txtytext.Focus()


        End If

    End Sub
    ''' <summary>
    ''' Clears only after a Yes, and only while the text panel is closed. Drawing the single line
    ''' "G01" blanks the picture.
    ''' </summary>
    Private Sub Pboxnewfile_Click(sender As Object, e As EventArgs) Handles pboxnewfile.Click
        If MsgBox("Yeni Dosya Açıyorum Eskisini Kaydettin Mi?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If pnlDegerlerText.Visible = False Then
                textsayisi = 1
                textlist.Clear()
                lboxText.Items.Clear()
                ciz("G01", PictureBox1, 1, "black")

                Dosya_Adi = ""
                Me.Text = "TRISCAM"
                serinovarmi = False
            End If
        End If

    End Sub

    Private Sub PboxDosyaAc_Click(sender As Object, e As EventArgs) Handles pboxDosyaAc.Click


        Dim opnDosya As New OpenFileDialog
        opnDosya.InitialDirectory = "C:\PROJELER"
        opnDosya.Filter = "textdosyalari|*.txt"
        ' A cancelled dialog leaves the current project as it is.
        If opnDosya.ShowDialog() <> DialogResult.OK Then Return
        If Not Open_File(opnDosya.FileName) Then Return
        Me.Text = "TRISCAM  (" + opnDosya.FileName + ")"
        Dim filename As String = IO.Path.GetFileName(opnDosya.FileName)
        Dosya_Adi = opnDosya.FileName
        serinovarmi = False
        Console.WriteLine(filename)
        ' Matches the name in any case. After the message, two 13-byte frames are written that
        ' differ only in their last byte.
        If filename = "1PROJE.txt" Then
            MsgBox("Özel Dosya Açtınız")
            Try
                Dim Deger As Byte() = {&H9, 0, 0, 0, 0, 0, 0, 0, 0, 1, &H40, 0, 1}
                SerialPort1.Write(Deger, 0, 13)
                Deger = {&H9, 0, 0, 0, 0, 0, 0, 0, 0, 1, &H40, 0, 0}
                SerialPort1.Write(Deger, 0, 13)
                MsgBox("oklediniz")
            Catch ex As Exception
                ' With the port closed the frames are not sent, and the operator is told why.
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Loads the project file into the form and returns True. A file that cannot be read as a
    ''' project shows a message, leaves the current project as it is and returns False.
    ''' </summary>
    Public Function Open_File(dosyaadi As String)
        ' Ends one past the number of items, so new items continue the numbering. With three items
        ' loaded, sayi is 4 and the next text becomes T4.
        Dim sayi As Byte = 1
        Dim oku As System.IO.StreamReader
        Dim json As String
        ' An empty name leaves an empty project.
        If dosyaadi Is "" Then
            textlist.Clear()
            lboxText.Items.Clear()
        Else
            Dim nesne As toplu_veriler = Nothing
            Try
                oku = New System.IO.StreamReader(dosyaadi)
                json = oku.ReadToEnd
                oku.Close()
                Console.WriteLine(json)
                ' A read or parse failure is swallowed and leaves nesne as Nothing, which the
                ' check below reports.
                nesne = Newtonsoft.Json.JsonConvert.DeserializeObject(Of toplu_veriler)(json)
            Catch ex As Exception
            End Try
            ' A missing file, or one that is not a project such as the database log, leaves the
            ' current project as it is.
            If nesne Is Nothing OrElse nesne.liste Is Nothing OrElse nesne.nesne Is Nothing Then
                MsgBox("Proje Dosyası Değil")
                Return False
            End If
            lboxText.Items.Clear()
            ' textlist is replaced by the loaded list, and the labels are rebuilt to match it
            ' index by index.
            textlist = nesne.liste

            For Each row As cText In textlist
                If row.ytext = "LoGo" Then
                    lboxText.Items.Add(("L" & sayi))

                Else
                    lboxText.Items.Add("T" & sayi)
                End If
                sayi += 1
            Next
            ' Saved settings go back into the settings controls through VB's implicit conversions.
            txtJogHızı.Text = nesne.nesne.joghizi
            txtadim.Text = nesne.nesne.adim
            txthanesayisi.Text = nesne.nesne.hanesayisi
            txtonek.Text = nesne.nesne.onek
            txtsonek.Text = nesne.nesne.sonek
            cboxKkodOlcusu.SelectedItem = nesne.nesne.kkodolcusu
            PortTextBox.Text = nesne.nesne.portno
            txtSaatFormati.Text = nesne.nesne.saatfoemati
            txtTarihFormati.Text = nesne.nesne.tarihformati
            txttekrar.Text = nesne.nesne.tekrar
            txtsirano.Text = nesne.nesne.sirano
            txtSilindirCapi.Text = nesne.nesne.silindircapi
            txtBaslangicKonumu.Text = nesne.nesne.baslangickonumu
            txtDarbeSiddeti.Text = nesne.nesne.darbesiddeti
            txtDivizorHizi.Text = nesne.nesne.divizörhizi
            txtboxIp.Text = nesne.nesne.modbusip
            txtboxPort.Text = nesne.nesne.modbusport
            txtboxRegister.Text = nesne.nesne.modbusregister
            chcboxModbus.Checked = nesne.nesne.modbusstatusu
            chcboxDivizorYonu.Checked = nesne.nesne.divizoryonu
            txtvardiya1.Text = nesne.nesne.vardiya1
            txtvardiya2.Text = nesne.nesne.vardiya2
            txtvardiya3.Text = nesne.nesne.vardiya3
            chcboxDatayiKaydet.Checked = nesne.nesne.datakaydet
            chcboxDatayiKontrolEt.Checked = nesne.nesne.datakontroletvekaydet


        End If

        Try
            ' In the empty-name branch sayi is still 1, so the numbering restarts with an empty
            ' list.
            textsayisi = sayi
            PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
        Catch ex As Exception

        End Try
        Return True

    End Function

    Private Sub PboxDosyaKaydet_Click(sender As Object, e As EventArgs) Handles pboxDosyaKaydet.Click
        ' textlist and a new programverileri are combined and serialized before the dialog opens.
        Dim nesne As New toplu_veriler
        Dim param As New programverileri
        nesne.liste = textlist
        nesne.nesne = param

        Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(nesne)
        Console.WriteLine(json)
        Dim opnDosya As New SaveFileDialog
        opnDosya.InitialDirectory = "C:\PROJELER"
        opnDosya.Filter = "textdosyalari|*.txt"
        opnDosya.ShowDialog()
        Dim dosya_ismi As String

        dosya_ismi = opnDosya.FileName
        If dosya_ismi Is "" Then
        Else
            ' StreamWriter overwrites an existing file of the same name.
            Dim Yaz As New System.IO.StreamWriter(dosya_ismi)
            Yaz.Write(json)
            Yaz.Close()
            Me.Text = "TRISCAM  (" + opnDosya.FileName + ")"
            Dosya_Adi = opnDosya.FileName

        End If
    End Sub

    ''' <summary>
    ''' Builds the whole G-code into gcode from every item of textlist in list order, skipping the
    ''' items hidden with "GİZLİ", and draws it.
    ''' </summary>
    Public Sub PbxGcodeYarat_Click(sender As Object, e As EventArgs) Handles pboxGcodeYarat.Click
        ' Labels and textlist share indexes, so label i decides whether item i is included. Each
        ' item's code ends with a newline, and the result replaces gcode entirely.
        gcode = ""
        For i = 0 To textlist.Count - 1
            If lboxText.Items(i) = "GİZLİ" Then
                Continue For
            End If
            gcode = gcode & TextKodu(textlist(i)) & vbNewLine
        Next
        ' Draws at zoom 1 in black.
        ciz(gcode, PictureBox1, 1, "black")
    End Sub

    ''' <summary>
    ''' The G-code of one item: a logo through LOGO, a text through check_Format and then by
    ''' yontem, or, in divider mode, a DUZ YAZI text through DUZ_YAZI_DIVIZOR.
    ''' </summary>
    Private Function TextKodu(yazi As cText) As String
        ' Divider mode applies only to yontem 0. For example, a yontem 3 item still goes to
        ' DATAMATRIX1 with divider mode on, while a yontem 0 item goes to DUZ_YAZI_DIVIZOR with
        ' the divider speed text.
        If yazi.ytext = "LoGo" Then
            Return LOGO(yazi)
        End If
        Dim metin As String = check_Format(yazi)
        If PictureBox7.BackgroundImage IsNot Nothing And yazi.yontem = 0 Then
            Return DUZ_YAZI_DIVIZOR(yazi, metin, txtDivizorHizi.Text)
        End If
        Select Case yazi.yontem
            Case 1
                Return YAY_DISINA_YAZI(yazi, metin)
            Case 2
                Return YAY_ICINE_YAZI(yazi, metin)
            Case 3
                Return DATAMATRIX1(yazi, barcode, metin)
            ' Handles yontem 0 with divider mode off, and any value outside 1 to 3.
            Case Else
                Return DUZ_YAZI(yazi, metin)
        End Select
    End Function

    ''' <summary>
    ''' Shows where the selected item lies by drawing its G-code alone in blue. Nothing is sent.
    ''' </summary>
    Public Sub Yer_Belirt()
        If lboxText.SelectedIndex <> -1 Then
            ciz(TextKodu(textlist(lboxText.SelectedIndex)) & vbNewLine, PictureBox1, 1, "blue")
        End If
    End Sub

    Private Sub lboxText_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lboxText.SelectedIndexChanged
        ' This also runs when the add handlers set the selection to -1, and Yer_Belirt ignores
        ' that case.
        Yer_Belirt()
    End Sub

    ''' <summary>
    ''' Mirrors PboxTextEkle_Click for a logo. The item is marked by ytext "LoGo" and labelled with
    ''' "L".
    ''' </summary>
    Private Sub PboxLogoEkle_Click(sender As Object, e As EventArgs) Handles pboxLogoEkle.Click
        If (pnlLogo.Visible = False) Then
            Dim yenilogo As New cText
            yenilogo.ytext = "LoGo"
            textlist.Add(yenilogo)
            lboxText.Items.Add("L" & textsayisi)
            lboxText.SelectedIndex = -1
            textsayisi += 1
            lblLogoYolu.Text = yenilogo.logoyolu
            txtLX0.Text = yenilogo.X0
            txtLY0.Text = yenilogo.Y0
            txtLOlcek.Text = yenilogo.textgenişliği
            txtLYazmaHizi.Text = yenilogo.yazmahizi
            txtLAci.Text = yenilogo.textacisi
            txtLKodSonu.Text = yenilogo.kodsonu
            pboxLogoEkle.Enabled = False
            pboxTextEkle.Enabled = False

            pnlLogo.BringToFront()
            pnlLogo.Width = Me.Width * 0.15
            pnlLogo.Visible = True
        End If
    End Sub

    Private Sub btnLogoYolu_Click(sender As Object, e As EventArgs) Handles btnLogoYolu.Click
        Dim opnDosya As New OpenFileDialog
        opnDosya.Filter = "dxf dosyalari|*.dxf"
        ' Only the label changes here. btnLOk_Click copies the path into the item.
        If opnDosya.ShowDialog() = DialogResult.OK Then
            lblLogoYolu.Text = opnDosya.FileName
        End If
    End Sub

    ''' <summary>
    ''' OK for the logo panel. It uses the same fallback to the last item and the same partial-write
    ''' behaviour as Button3_Click.
    ''' </summary>
    Private Sub btnLOk_Click(sender As Object, e As EventArgs) Handles btnLOk.Click
        Dim hata As Byte = 0
        If lboxText.SelectedIndex = -1 Then
            lboxText.SelectedIndex = lboxText.Items.Count - 1
        End If
        Try
            textlist(lboxText.SelectedIndex).logoyolu = lblLogoYolu.Text
            textlist(lboxText.SelectedIndex).X0 = CDec(txtLX0.Text)
            textlist(lboxText.SelectedIndex).Y0 = CDec(txtLY0.Text)
            textlist(lboxText.SelectedIndex).textgenişliği = CDec(txtLOlcek.Text)
            textlist(lboxText.SelectedIndex).yazmahizi = CDec(txtLYazmaHizi.Text)
            textlist(lboxText.SelectedIndex).textacisi = CDec(txtLAci.Text)
            textlist(lboxText.SelectedIndex).kodsonu = txtLKodSonu.Text
        Catch ex As Exception
            hata = 1
        End Try
        If hata = 1 Then
            MsgBox("Hatalı Değer Girdiniz", MsgBoxStyle.OkOnly, "HATA MESAJI")
            Return
        End If

        pnlAnaEkran.BringToFront()
        pnlLogo.Visible = False
        pboxLogoEkle.Enabled = True
        pboxTextEkle.Enabled = True
        PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
    End Sub

    ''' <summary>
    ''' Turns divider mode on and off. ciz and PbxGcodeYarat_Click read it as a background image.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        If PictureBox7.BackgroundImage Is Nothing Then
            ' A plain light-green bitmap serves as the "on" flag.
            Dim isaret As New Bitmap(PictureBox7.Width, PictureBox7.Height)
            Graphics.FromImage(isaret).Clear(Color.LightGreen)
            PictureBox7.BackgroundImage = isaret
        Else
            PictureBox7.BackgroundImage = Nothing
        End If
        PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
    End Sub

    ''' <summary>
    ''' Places the selected item at the clicked point: the inverse of ciz's scale at zoom 1.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        If lboxText.SelectedIndex <> -1 Then
            ' With a box 500 px high, a click at (250, 100) gives X0 = 50 and Y0 = -20. Y is
            ' negated because picture rows grow downward.
            textlist(lboxText.SelectedIndex).X0 = Math.Round(e.X * 100 / PictureBox1.Height, 2)
            textlist(lboxText.SelectedIndex).Y0 = Math.Round(-e.Y * 100 / PictureBox1.Height, 2)
            PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
        End If
    End Sub

    Private Sub txtX0_KeyDown(sender As Object, e As KeyEventArgs) Handles txtX0.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Enter copies the current position shown in lblX and lblY into the fields.
            txtX0.Text = lblX.Text
            txtY0.Text = lblY.Text
        End If
    End Sub

    Private Sub txtLX0_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLX0.KeyDown
        If e.KeyCode = Keys.Return Then
            txtLX0.Text = lblX.Text
            txtLY0.Text = lblY.Text
        End If
    End Sub

    Private Sub pboxAyarlar_Click(sender As Object, e As EventArgs) Handles pboxAyarlar.Click
        pnlAyarlar.BringToFront()
        pnlAyarlar.Visible = True
    End Sub

    ''' <summary>
    ''' AYARLA: applies the checked model, saves the screen and draws the model's frame.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The screen is saved before MakineSec reads the check boxes, so the stored state and the
        ' applied profile match.
        Ekranı_Kaydet()
        MakineSec()
        PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
    End Sub

    Private Sub pboxExcel_Click(sender As Object, e As EventArgs) Handles pboxExcel.Click
        Dim opnDosya As New OpenFileDialog
        opnDosya.Filter = "Excel dosyalari|*.xls;*.xlsx"
        If opnDosya.ShowDialog() = DialogResult.OK Then
            ' Fills the grid that txtsearch_KeyDown searches.
            DataGridView1.DataSource = ImportExceltoDatatable(opnDosya.FileName)
        End If
    End Sub
End Class
