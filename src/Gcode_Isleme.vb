' Turns G-code text lines and jog keystrokes into 13-byte binary frames written to a serial port,
' tracking the X, Y and A positions in the module's fields. Gcodeisle reads one line's tokens and
' updates direction flags, pulse counts, the pw value and the stored position, then calls Hesapla
' once to pack all of this into a frame. Flags in bitt, pw and the stored position carry over
' between lines, so lines must be given in program order. koordinatgonder sets the starting
' position. hareket sends fixed jog frames directly and updates the form's position labels.
Option Compare Text

Module Gcode_Isleme
    ''' <summary>
    ''' Indices 0 to 7 hold single-digit flags that Hesapla packs into the first frame byte, with
    ''' bitt(7) as the highest bit; only bitt(4) and bitt(7) are reset on each line.
    ''' </summary>
    Private bitt(8) As String
    ''' <summary>
    ''' Whole pulse counts for the current line only; they are cleared before and after each line.
    ''' </summary>
    Private xpulses As Double
    Private ypulses As Double
    Private zpulses As Double
    ''' <summary>
    ''' Last commanded position in program units, advanced only by the distance that whole pulses
    ''' cover, so rounding leftovers roll into the next move.
    ''' </summary>
    Private lblx1 As Double
    Private lbly1 As Double
    Private lbla1 As Double
    ''' <summary>
    ''' Sent as the 16-bit value in frame bytes 9 and 10; it keeps its value until F, G28 or G30
    ''' changes it.
    ''' </summary>
    Private pw As Double

    ''' <summary>
    ''' Handles jog and edit hotkeys and returns whether the key was consumed. Ctrl+arrows and
    ''' Ctrl+PageUp/PageDown send a fixed 13-byte frame whose byte 0 depends on the key, then move
    ''' the matching label by a step from machine. Shift+arrows nudge the selected text item by 0.5
    ''' and regenerate its G-code.
    ''' </summary>
    Public Function hareket(keyData As Keys)
        Dim handled As Boolean
        Select Case keyData
            Case Keys.Control + Keys.Right
                Try
                    ' Step count goes in byte 3 for X, byte 6 for Y and byte 8 for A. CByte throws
                    ' for values above 255, so the Catch is reached before anything is written.
                    Dim data(12) As Byte
                    data(0) = &H9
                    data(3) = CByte(Triscam.machine(0))
                    data(9) = 1
                    data(10) = &H40
                    Triscam.SerialPort1.Write(data, 0, 13)
                    handled = True
                    ' The label is changed only after Write returns, so a failed write leaves the
                    ' displayed X unchanged.
                    Triscam.lblX.Text = CDec(Triscam.lblX.Text) + Triscam.machine(1)
                    Kafa_Pozisyonu()

                Catch

                End Try
            Case Keys.Control + Keys.Left

                Try
                    Dim data(12) As Byte
                    data(0) = &H8
                    data(3) = CByte(Triscam.machine(0))
                    data(9) = 1
                    data(10) = &H40
                    Triscam.SerialPort1.Write(data, 0, 13)
                    handled = True
                    Triscam.lblX.Text = CDec(Triscam.lblX.Text) - Triscam.machine(1)
                Catch ex As Exception

                End Try
                Kafa_Pozisyonu()
            Case Keys.Control + Keys.Down

                Try
                    Dim data(12) As Byte
                    data(0) = &HA
                    data(6) = CByte(Triscam.machine(0))
                    data(9) = 1
                    data(10) = &H40
                    Triscam.SerialPort1.Write(data, 0, 13)
                    handled = True
                    Triscam.lblY.Text = CDec(Triscam.lblY.Text) - Triscam.machine(1)
                Catch

                End Try
                Kafa_Pozisyonu()
            Case Keys.Control + Keys.Up

                Try
                    Dim data(12) As Byte
                    data(0) = &H8
                    data(6) = CByte(Triscam.machine(0))
                    data(9) = 1
                    data(10) = &H40
                    Triscam.SerialPort1.Write(data, 0, 13)
                    handled = True
                    Triscam.lblY.Text = CDec(Triscam.lblY.Text) + Triscam.machine(1)
                Catch

                End Try
                Kafa_Pozisyonu()
                handled = True
            Case Keys.Control + Keys.PageUp

                Try
                    Dim data(12) As Byte
                    data(0) = &H8
                    data(8) = CByte(Triscam.machine(3))
                    ' The A-axis jog uses machine(3) for its count and machine(4) for the label
                    ' step, with byte 9 set to 10 instead of 1.
                    data(9) = 10
                    data(10) = &H40
                    Triscam.SerialPort1.Write(data, 0, 13)
                    handled = True
                    Triscam.lblA.Text = CDec(Triscam.lblA.Text) + Triscam.machine(4)
                Catch
                End Try
                Kafa_Pozisyonu()
                handled = True
            Case Keys.Control + Keys.PageDown

                Try
                    Dim data(12) As Byte
                    data(0) = &HC
                    data(8) = CByte(Triscam.machine(3))
                    data(9) = 10
                    data(10) = &H40
                    Triscam.SerialPort1.Write(data, 0, 13)
                    handled = True
                    Triscam.lblA.Text = CDec(Triscam.lblA.Text) - Triscam.machine(4)
                    Triscam.lblA.Refresh()
                Catch
                End Try
                Kafa_Pozisyonu()
                handled = True
            Case Keys.F1
                Triscam.Play()
            ' Toggles harf between an empty string and "R".
            Case Keys.R
                If (Triscam.harf = "") Then
                    Triscam.harf = "R"
                Else
                    Triscam.harf = ""

                End If
                handled = True

            Case Keys.F9
                If (Triscam.CheckBox7.Checked) Then
                    Triscam.CheckBox7.Checked = False
                Else
                    Triscam.CheckBox7.Checked = True
                End If
                handled = True
            Case Keys.Shift + Keys.Right
                Try
                    ' With no list selection, SelectedIndex is -1 and the indexer throws; the
                    ' Catch swallows it, but Yer_Belirt still runs.
                    Triscam.textlist(Triscam.lboxText.SelectedIndex).X0 += 0.5
                    Triscam.PbxGcodeYarat_Click(Triscam.pboxGcodeYarat, Nothing)
                Catch
                End Try

                Triscam.Yer_Belirt()
            Case Keys.Shift + Keys.Left
                Try
                    Triscam.textlist(Triscam.lboxText.SelectedIndex).X0 -= 0.5
                    Triscam.PbxGcodeYarat_Click(Triscam.pboxGcodeYarat, Nothing)
                Catch
                End Try

                Triscam.Yer_Belirt()
            Case Keys.Shift + Keys.Up
                Try
                    Triscam.textlist(Triscam.lboxText.SelectedIndex).Y0 += 0.5
                    Triscam.PbxGcodeYarat_Click(Triscam.pboxGcodeYarat, Nothing)
                Catch
                End Try

                Triscam.Yer_Belirt()
            Case Keys.Shift + Keys.Down
                Try
                    Triscam.textlist(Triscam.lboxText.SelectedIndex).Y0 -= 0.5
                    Triscam.PbxGcodeYarat_Click(Triscam.pboxGcodeYarat, Nothing)
                Catch
                End Try
                Triscam.Yer_Belirt()

        End Select
        Return handled
    End Function

    ''' <summary>
    ''' Gcodeisle measures each move's direction and distance from these values and keeps them
    ''' between calls.
    ''' </summary>
    Public Function koordinatgonder(ByVal lblx As String, ByVal lbly As String, ByVal lbla As String)
        ' The strings are converted to Double on assignment, so non-numeric text throws here.
        lblx1 = lblx
        lbly1 = lbly
        lbla1 = lbla
    End Function

    ''' <summary>
    ''' Returns the new X, Y and A positions as strings, or Nothing if any step throws. Example with
    ''' machine(2)=100, stored X 0, line "G01 X1.237": bitt(3)=0, 123.7 is rounded to 124 pulses,
    ''' and the stored X becomes 1.24.
    ''' </summary>
    Public Function Gcodeisle(ByVal okunansatir As String, ByVal SerialPort1 As System.IO.Ports.SerialPort, ByVal lblx As String, ByVal lbly As String, ByVal lbla As String, ByVal machine() As Double, ByVal simulationonoff As Boolean, darbesiddeti As String, silindircapi As String, divizoryonu As Boolean) As String()
        Dim Dosyasatir() As String
        Try
            Dim unitfactor_xy As Double = machine(2)
            Dim div = machine(5)
            xpulses = 0
            ypulses = 0
            zpulses = 0
            bitt(4) = 0

            bitt(7) = 0
            ' Tokens are split on single spaces, so repeated spaces produce empty tokens that
            ' match no branch.
            Dosyasatir = okunansatir.Split(" ")
            For r As Integer = 0 To Dosyasatir.Length - 1

                If (String.Compare(Dosyasatir(r), "G00", StringComparison.OrdinalIgnoreCase) = 0) Then
                    bitt(3) = "1"
                    Console.WriteLine(bitt(3))
                ElseIf (String.Compare(Dosyasatir(r), "G01", StringComparison.OrdinalIgnoreCase) = 0) Then
                    bitt(3) = "0"
                ElseIf (String.Compare(Dosyasatir(r), "M3", StringComparison.OrdinalIgnoreCase) = 0) Or (String.Compare(Dosyasatir(r), "M3" & vbCr, StringComparison.OrdinalIgnoreCase) = 0) Then

                    ' With simulation on, the spindle flag stays 0 even when M3 is given.
                    If simulationonoff = False Then
                        bitt(5) = "1"
                    Else
                        bitt(5) = "0"
                    End If

                ElseIf (String.Compare(Dosyasatir(r), "M5", StringComparison.OrdinalIgnoreCase) = 0) Or (String.Compare(Dosyasatir(r), "M5" & vbCr, StringComparison.OrdinalIgnoreCase) = 0) Then
                    bitt(5) = "0"

                ElseIf (String.Compare(Dosyasatir(r), "M30", StringComparison.OrdinalIgnoreCase) = 0) Then
                ElseIf (String.Compare(Dosyasatir(r), "M50", StringComparison.OrdinalIgnoreCase) = 0) Then

                    If Triscam.SerialPort1.IsOpen = False Or Triscam.pboxSimulation.BackColor <> Color.Transparent Then
                    End If
                    bitt(6) = " 1"
                ElseIf (UCase(Dosyasatir(r)).Contains("G28")) Then
                    lblx1 = 0
                    lbly1 = 0
                    bitt(4) = "1"
                    bitt(1) = "0"
                    bitt(0) = "0"
                    ' Homing resets X and Y to 0, clears both direction flags and sets a fixed pw.
                    pw = 250

                    Triscam.lblX.Refresh()
                    Triscam.lblY.Refresh()
                ElseIf (UCase(Dosyasatir(r)).Contains("G30")) Then
                    lbla1 = 0
                    Triscam.lblA.Refresh()
                    bitt(7) = "1"
                    pw = 320
                    bitt(2) = "1"
                ElseIf (UCase(Dosyasatir(r)).Contains("F")) Then
                    Dim fgcode = Mid(Dosyasatir(r), 2, Dosyasatir(r).Length)
                    ' Example: F1000 gives pw = 800, which Hesapla sends as bytes 3 and 32.
                    pw = 800000 / fgcode
                ElseIf (UCase(Dosyasatir(r)).Contains("X")) Then
                    Dim xgcode = Mid(Dosyasatir(r), 2, Dosyasatir(r).Length)
                    ' The string is compared numerically with the stored Double because implicit
                    ' conversion is allowed here.
                    If (xgcode > lblx1) Then
                        bitt(0) = "1"
                    Else
                        bitt(0) = "0"
                    End If
                    xpulses = Math.Abs(((xgcode - lblx1) * (unitfactor_xy)))
                    xpulses = Math.Round(xpulses)

                    ' An equal target gives zero pulses and leaves the stored position unchanged.
                    If xgcode >= lblx1 Then
                        lblx1 = CStr(lblx1 + (xpulses / (unitfactor_xy)))
                    Else
                        lblx1 = CStr(lblx1 - (xpulses / (unitfactor_xy)))
                    End If
                    Triscam.lblX.Refresh()
                ElseIf (UCase(Dosyasatir(r)).Contains("Y")) Then
                    Dim ygcode = Mid(Dosyasatir(r), 2, Dosyasatir(r).Length)
                    ' The Y direction flag is inverted compared with X: 0 when moving to a larger
                    ' value.
                    If (ygcode > lbly1) Then
                        bitt(1) = "0"
                    Else
                        bitt(1) = "1"
                    End If
                    ypulses = Math.Abs(((ygcode - lbly1) * (unitfactor_xy)))
                    ypulses = Math.Round(ypulses)

                    If ygcode >= lbly1 Then
                        lbly1 = CStr(lbly1 + (ypulses / (unitfactor_xy)))
                    Else

                        lbly1 = CStr(lbly1 - (ypulses / (unitfactor_xy)))
                    End If
                    Triscam.lblY.Refresh()
                ElseIf (UCase(Dosyasatir(r)).Contains("A")) Then
                    Dim zgcode As String
                    zgcode = Convert.ToDouble(Mid(Dosyasatir(r), 2, Dosyasatir(r).Length))
                    If (zgcode > lbla1) Then

                        ' divizoryonu reverses the meaning of the A direction flag.
                        If divizoryonu = False Then
                            bitt(2) = "0"
                        Else
                            bitt(2) = "1"
                        End If

                    Else
                        If divizoryonu = False Then
                            bitt(2) = "1"
                        Else
                            bitt(2) = "0"
                        End If

                    End If
                    ' Pulses per unit are 3200*div/(π*silindircapi). Example: div=1 and
                    ' silindircapi=20 give about 50.93, so a move of 10 becomes 509 pulses after
                    ' rounding.
                    zpulses = (Math.Abs(zgcode - lbla1)) * ((3200 * div) / (Math.PI * silindircapi))
                    zpulses = Math.Round(zpulses)

                    If (zgcode >= lbla1) Then
                        lbla1 = CStr(lbla1 + (zpulses / ((3200 * div) / (Math.PI * silindircapi))))
                    Else
                        lbla1 = CStr(lbla1 - (zpulses / ((3200 * div) / (Math.PI * silindircapi))))
                    End If
                    Triscam.lblA.Refresh()
                ElseIf (UCase(Dosyasatir(r)).Contains("G4P")) Then
                    ' Characters from position 4 onward are the wait in milliseconds, e.g. G4P500
                    ' sleeps for 500 ms and blocks the calling thread.
                    Dim bekleme = Mid(Dosyasatir(r), 4, Dosyasatir(r).Length)
                    System.Threading.Thread.Sleep(bekleme)
                End If
            Next
            ' Exactly one frame is sent per line, even when the line has no motion and all pulse
            ' counts are zero.
            Hesapla(SerialPort1, darbesiddeti)
            Dim koordinatlar(2) As String
            koordinatlar(0) = CStr(lblx1)
            koordinatlar(1) = CStr(lbly1)
            koordinatlar(2) = CStr(lbla1)
            xpulses = 0
            ypulses = 0
            zpulses = 0

            Return koordinatlar

        Catch ex As Exception
            ' After the message the function ends without a Return, so the caller receives
            ' Nothing.
            MsgBox("İşleme hatası")
        End Try
    End Function
    ''' <summary>
    ''' Builds and writes the 13-byte frame: byte 0 holds the flags, bytes 1–3 hold X pulses, bytes
    ''' 4–6 Y pulses, bytes 7–8 A pulses, bytes 9–10 pw (most significant byte first in each group),
    ''' byte 11 holds darbesiddeti and byte 12 is zero.
    ''' </summary>
    Public Function Hesapla(ByVal SerialPort1 As System.IO.Ports.SerialPort, ByVal darbesiddeti As String)
        'calculate Direction Bit
        Dim YonBit As Long = BinToDec(Val(bitt(7)) & Val(bitt(6)) & Val(bitt(5)) & Val(bitt(4)) & Val(bitt(3)) & Val(bitt(2)) & Val(bitt(1)) & Val(bitt(0)))

        ' Example: 124 pulses pad to 24 binary digits, and the groups yield 0, 0, 124. Val turns
        ' "01111100" into 1111100, which BinToDec reads as binary 124.
        Dim XPulse As String = (DecToBin(Val(xpulses))).ToString.PadLeft(24, "0")

        Dim bit1 As Long = BinToDec(Val(Mid(XPulse, 1, 8)))
        Dim bit2 As Long = BinToDec(Val(Mid(XPulse, 9, 8)))
        Dim bit3 As Long = BinToDec(Val(Mid(XPulse, 17, 8)))

        Dim YPulse As String = (DecToBin(Val(ypulses))).ToString.PadLeft(24, "0")

        Dim bit4 As Long = BinToDec(Val(Mid(YPulse, 1, 8)))
        Dim bit5 As Long = BinToDec(Val(Mid(YPulse, 9, 8)))
        Dim bit6 As Long = BinToDec(Val(Mid(YPulse, 17, 8)))

        ' A pulses and pw each get only 16 binary digits, so two bytes each.
        Dim ZPulse As String = (DecToBin(Val(zpulses))).ToString.PadLeft(16, "0")
        Dim bit7 As Long = BinToDec(Val(Mid(ZPulse, 1, 8)))
        Dim bit8 As Long = BinToDec(Val(Mid(ZPulse, 9, 8)))

        Dim Frequency As String = (DecToBin(Val(pw))).ToString.PadLeft(16, "0")
        Dim bit9 As Long = BinToDec(Val(Mid(Frequency, 1, 8)))
        Dim bit10 As Long = BinToDec(Val(Mid(Frequency, 9, 8)))

        ' Takes the first byte from BitConverter, which is the low-order byte on little-endian
        ' machines; values above 255 are truncated.
        Dim ddt As Byte = BitConverter.GetBytes(CInt(darbesiddeti))(0)
        ' The Long values are narrowed to Byte here, so each must be between 0 and 255.
        Dim _Buffer As Byte() = {YonBit, bit1, bit2, bit3, bit4, bit5, bit6, bit7, bit8, bit9, bit10, ddt, 0}

        SerialPort1.Write(_Buffer, 0, 13)
        Console.WriteLine(YonBit & " " & bit1 & " " & bit2 & " " & bit3 & " " & bit4 & " " & bit5 & " " & bit6 & " " & bit7 & " " & bit8 & " " & bit9 & " " & bit10 & " " & ddt & " 0")
    End Function

    ''' <summary>
    ''' Convert.ToInt64 with base 2 throws on any digit other than 0 and 1.
    ''' </summary>
    Public Function BinToDec(ByVal value As String) As Long
        BinToDec = Convert.ToInt64(value, 2)
    End Function
    ''' <summary>
    ''' Returns the binary form of D without leading zeros, e.g. 5 gives "101" and 0 gives "0".
    ''' </summary>
    Public Function DecToBin(ByVal D As String) As String
        Dim B As String, I As Long
        ' Assigning 0 starts B as the text "0", and the loop then appends bits 30 down to 0.
        B = 0
        For I = 31 To 1 Step -1
            B = B & IIf(CLng(D) And 2 ^ (I - 1), "1", "0")
        Next
        ' Drops leading zeros by starting at the first "1". If there is none, it keeps only the
        ' last character.
        I = InStr(1, B, "1")
        DecToBin = Mid(B, IIf(I > 0, I, Len(B)))
    End Function
    ''' <summary>
    ''' Fixed 8-digit binary, e.g. 5 gives "00000101".
    ''' </summary>
    Function DToB(s As Integer) As String
        Return Convert.ToString(s, 2).PadLeft(8, "0")
    End Function
End Module
