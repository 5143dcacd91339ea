' Turns a text item's content into G-code strings and draws G-code back onto a preview picture.
' check_Format first resolves placeholder texts (date, time, shift, next grid row, repeating
' serial number) into the string to print, updating serial-number state kept on the Triscam form.
' The writing functions then take that string, load a stroke font through FontOku and emit X/Y
' moves: tool-off (M5) travel and tool-on (M3) drawing, laid on a straight line, outside or inside
' an arc, or on a rotary A axis. DataMatrix codes and DXF line drawings are turned into moves in
' the same style. Jog speed, shift times and serial options are read from Triscam controls inside
' each call, and ciz parses the produced X/Y lines to paint the preview.
Option Compare Text

Imports System.IO
Imports System.Text
Imports ZintNet
Imports ZintNet.ZintNetLib
Imports DataMatrix

Module Module_Textler
    ''' <summary>
    ''' Captured once when the module is first initialised, so this copy does not follow later edits
    ''' of the jog speed box.
    ''' </summary>
    Dim joghizi As String = Triscam.txtJogHızı.Text

    ''' <summary>
    ''' Returns the whole text of &lt;application folder&gt;\fonts\&lt;font&gt;.chr, which the
    ''' writing functions search line by line for glyph records. A missing file makes the
    ''' StreamReader constructor throw, and the exception reaches the caller.
    ''' </summary>
    Public Function FontOku(font As String) As String

        Dim fontyolu As String = My.Application.Info.DirectoryPath & "\fonts\" & font & ".chr"
        Dim sr As New IO.StreamReader(fontyolu)
        Dim dosya As String = sr.ReadToEnd
        sr.Close()

        Return dosya

    End Function

    ''' <summary>
    ''' Returns the shift number "1", "2" or "3" for the current clock time. It compares zero-padded
    ''' "HH:mm" strings, whose text order matches time order, against the three shift start times
    ''' typed on the form.
    ''' </summary>
    Function VardiyaBul() As String

        Dim v1 As String = Triscam.txtvardiya1.Text
        Dim v2 As String = Triscam.txtvardiya2.Text
        Dim v3 As String = Triscam.txtvardiya3.Text
        Dim suan As String = Date.Now.ToString("HH:mm")

        ' When any start is midnight, the shifts are taken as running in order within one day. A
        ' time equal to a boundary matches neither range, so exactly v2 gives "3".
        If v1 = "00:00" Or v2 = "00:00" Or v3 = "00:00" Then

            If suan > v1 And suan < v2 Then
                Return "1"
                'ilk vardiya ise 1 dön 
            ElseIf suan > v2 And suan < v3 Then
                Return "2"
                'ikinci vardiya ise 2 dön
            Else
                Return "3"
                'üçüncü vardiya ise 3 dön
            End If

        Else

            ' Otherwise shift 1 wraps past midnight: with starts 22:00, 06:00 and 14:00, the times
            ' 23:00 and 03:00 give 1, 10:00 gives 2 and 15:00 gives 3.
            If suan > v1 And suan < "24:00" Then
                'ilk vardiya
                Return "1"
            ElseIf suan >= "00:00" And suan < v2 Then
                'ilk vardiya
                Return "1"
            ElseIf suan > v2 And suan < v3 Then
                'iki vardiya
                Return "2"
            Else
                'üçüncü vardiya
                Return "3"
            End If


        End If


    End Function

    ''' <summary>
    ''' Maps a text item's content to the string to print: "+D" and "+H" give the current date or
    ''' time in the form's formats, "=T" repeats the last serial, "+V" the shift, "+F" the next grid
    ''' row and "++&lt;digits&gt;" a repeating zero-padded serial. Anything else is returned as
    ''' typed. Grid and serial results are also stored in Triscam.serinokopyala, so later "=T" items
    ''' copy them.
    ''' </summary>
    Public Function check_Format(ByVal newtext As cText) As String

        Dim txt As String = newtext.ytext
        ' Substring(0, kac) is the whole string, so each placeholder test below needs an exact
        ' match, compared without regard to case under Option Compare Text.
        Dim kac As Byte = newtext.ytext.Length

        'tarih
        If newtext.ytext.Substring(0, kac) = "+D" Then

            txt = Date.Now.ToString(Triscam.txtTarihFormati.Text)
            'saat
        ElseIf newtext.ytext.Substring(0, kac) = "+H" Then

            txt = Date.Now.ToString(Triscam.txtSaatFormati.Text)
        ElseIf newtext.ytext.Substring(0, kac) = "=T" Then

            txt = Triscam.serinokopyala

            'vrdiya
        ElseIf newtext.ytext.Substring(0, kac) = "+V" Then

            txt = VardiyaBul()

            'fonkök sıradaki veri
        ElseIf newtext.ytext.Substring(0, kac) = "+F" Then

            ' The row index comes from the txtsirano text. An empty first cell is treated as the
            ' end of the list: the index is reset to 0 and the function returns Nothing.
            If Triscam.DataGridView1.Rows(Triscam.txtsirano.Text).Cells(0).Value Is Nothing Then
                MsgBox("Sayfanın Sonuna Ulaşıldı")
                Triscam.txtsirano.Text = "0"
                Exit Function

            End If

            ' Marks that a serial-type value exists and keeps it for later "=T" items.
            txt = Triscam.DataGridView1.Rows(Triscam.txtsirano.Text).Cells(0).Value.ToString
            Triscam.serinovarmi = True
            Triscam.serinokopyala = txt

            'seri
        ElseIf kac > 2 Then
            ' Serial form: "++" followed by text that IsNumeric accepts, e.g. "++7".
            If newtext.ytext.Substring(0, 2) = "++" And IsNumeric(newtext.ytext.Substring(2, kac - 2)) Then



                ' IsNumeric tolerates a leading space, so "++ 7" is excluded here and comes back
                ' unchanged from the initial txt.
                If newtext.ytext.Substring(2, 1) <> " " Then

                    ' While serialarmi is False the repeat counter runs; once it is True the
                    ' stored number is used as is.
                    If Triscam.serialarmi = False Then

                        ' Repeat counting with txttekrar 2 and txtadim 1: the first call keeps
                        ' "++7" and raises seritekrari to 1. The second writes "++8" back into
                        ' ytext, sets serialarmi and resets the counter, so the outputs are 7 then
                        ' 8. With txttekrar 1 the first call already steps.
                        If Triscam.seritekrari < CDbl(Triscam.txttekrar.Text) - 1 Then

                            newtext.ytext = "++" & CInt(txt.Substring(2, kac - 2))
                            Triscam.seritekrari += 1

                        Else

                            ' & binds looser than +, so the step is added numerically before "++"
                            ' is prefixed. Writing back into ytext makes the new value the base
                            ' for the next call.
                            newtext.ytext = "++" & CInt(txt.Substring(2, kac - 2)) + CInt(Triscam.txtadim.Text)
                            Triscam.serialarmi = True
                            Triscam.seritekrari = 0
                        End If

                    End If
                    ' Length is re-read because the stepped number may have more digits, e.g.
                    ' "++9" becoming "++10".
                    kac = newtext.ytext.Length

                    ' Pads with zeros to txthanesayisi digits: 7 with 4 digits gives "0007".
                    ' Prefix and suffix are then added, e.g. "A-0007".
                    Dim gecici As String = CInt(newtext.ytext.Substring(2, kac - 2)).ToString(New String("0"c, CInt(Triscam.txthanesayisi.Text)))

                    txt = Triscam.txtonek.Text & gecici & Triscam.txtsonek.Text

                    Triscam.serinokopyala = txt
                    Triscam.serinovarmi = True

                End If



            End If
        Else

            txt = newtext.ytext
        End If


        Return txt


    End Function
    'yazı dönüştürmek
    Public Function DUZ_YAZI(ByVal newtext As cText, ByVal ytext As String) As String
        ' Writes ytext in a straight line from (X0, Y0) at angle textacisi, using the stroke font
        ' named by newtext.Font. A glyph record is a font line containing "CHR_<code>": its second
        ' space-separated token holds the advance width before ";" and its later tokens are "x,y"
        ' points. A ";" after y marks a tool-off move to that point; otherwise the point is drawn
        ' to. Points are scaled so that 21 font units equal textboyu.
        Dim mektup1 As String()
        Dim mektuplar As String()
        Dim mektup_asc As String
        Dim mektup_str As String
        Dim mektup_kaliplari As String

        Dim i, j, k As Integer
        Dim mektup_genisligi As Double = 0.0
        ' basharfdurumu is 2 at start, 1 after a tool-off point and 0 once drawing mode has been
        ' written. Any non-zero value makes the next drawing point emit the "G01 M3" line.
        Dim basharfdurumu As Integer = 2
        Dim line2 As String = ""
        Dim gcData As String

        Dim son_x As Double = newtext.X0
        Dim son_y As Double = newtext.Y0
        ' Degrees to radians using 6.2831/360, e.g. 90 gives about 1.5708.
        Dim basyonu As Double = newtext.textacisi * 6.2831 / 360
        Dim sinpsioX As Double = Math.Sin(basyonu)
        Dim cospsioX As Double = Math.Cos(basyonu)

        ' Nothing returns Nothing. An empty string yields only the leading jog line and any
        ' kodsonu.
        If ytext Is Nothing Then Exit Function
        Dim ksy As Integer = ytext.Length
        ' The font file is read once per call, but it is split again for every character below.
        mektup_kaliplari = FontOku(newtext.Font)


        For i = 1 To ksy
            mektup_asc = Asc(Mid(ytext, i, 1))

            ' Line feeds are skipped without moving the position. Other control characters are
            ' looked up as CHR_<code> like any glyph.
            If mektup_asc = 10 Then
                Continue For
            End If

            ' The size settings and, below, the font values are rewritten with a comma decimal
            ' separator before CDbl, so parsing follows a culture that uses commas.
            newtext.textacisi = Replace(newtext.textacisi, ".", ",")
            newtext.textgenişliği = Replace(newtext.textgenişliği, ".", ",")
            newtext.textboyu = Replace(newtext.textboyu, ".", ",")
            newtext.textaralığı = Replace(newtext.textaralığı, ".", ",")


            mektup_str = "CHR_" & mektup_asc

            mektup1 = mektup_kaliplari.Split(ControlChars.Lf)

            For j = 0 To UBound(mektup1)
                ' InStr gives the match position, and any non-zero position counts as the glyph
                ' line. When no line matches, the previous glyph's width (0 for the first) is kept
                ' for the advance.
                If CByte(InStr(mektup1(j), mektup_str)) Then

                    mektuplar = Split(mektup1(j), " ")

                    For k = 2 To UBound(mektuplar)
                        Dim arc() As String = Split(mektuplar(k), ",")
                        ' The width is re-read from token 1 for every point; the value left after
                        ' the loop drives the advance.
                        mektup_genisligi = Split(mektuplar(1), ";")(0)
                        Dim x_1 As String = arc(0)
                        Dim y_1 As String = arc(1)

                        If CByte(InStr(y_1, ";")) Then

                            x_1 = Replace(x_1, ".", ",")
                            y_1 = Replace(y_1, ".", ",")
                            x_1 = CDbl(x_1)
                            y_1 = Split(y_1, ";")(0)
                            y_1 = CDbl(y_1)
                            ' Scaling example: font point (10, 7) with textboyu 5 and
                            ' textgenişliği 1 becomes (2.381, 1.667). Each coordinate is
                            ' multiplied by textboyu/21, and x also by the width factor.
                            x_1 = CDbl(x_1) * newtext.textboyu * newtext.textgenişliği / 21.0
                            y_1 = CDbl(y_1) * newtext.textboyu / 21.0


                            ' The point is turned into a length hip and an angle Atan(y/x), or
                            ' ±π/2 when x is 0. The angle is increased by the text angle, and the
                            ' point is rebuilt around the current pen position son_x, son_y.
                            Dim hip As Double = Math.Sqrt((x_1 ^ 2) + (y_1 ^ 2))
                            Dim sinpsi As Double
                            If x_1 = 0 Then
                                sinpsi = Math.Sign(CDbl(y_1)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(y_1 / x_1)
                            End If

                            sinpsi = sinpsi + basyonu

                            x_1 = hip * Math.Cos(sinpsi) + son_x
                            y_1 = hip * Math.Sin(sinpsi) + son_y

                            x_1 = Math.Round(CDbl(x_1), 3)
                            y_1 = Math.Round(CDbl(y_1), 3)

                            ' The mode line is written after the coordinate line, so "G00 M5"
                            ' governs the coordinates that follow it.
                            x_1 = "X" & x_1 & " "  'pen move
                            y_1 = "Y" & y_1 & vbNewLine & "G00 M5 F" & Triscam.txtJogHızı.Text
                            basharfdurumu = 1

                        Else
                            x_1 = Replace(x_1, ".", ",")
                            y_1 = Replace(y_1, ".", ",")
                            x_1 = CDbl(x_1)
                            y_1 = CDbl(y_1)
                            x_1 = CDbl(x_1) * newtext.textboyu * newtext.textgenişliği / 21.0
                            y_1 = CDbl(y_1) * newtext.textboyu / 21.0

                            Dim hip As Double = Math.Sqrt((x_1 ^ 2) + (y_1 ^ 2))
                            Dim sinpsi As Double
                            If x_1 = 0 Then
                                sinpsi = Math.Sign(CDbl(y_1)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(y_1 / x_1)
                            End If

                            sinpsi = sinpsi + basyonu

                            x_1 = hip * Math.Cos(sinpsi) + son_x
                            y_1 = hip * Math.Sin(sinpsi) + son_y

                            x_1 = Math.Round(CDbl(x_1), 3)
                            y_1 = Math.Round(CDbl(y_1), 3)

                            ' Only the first drawing point after a tool-off point, or at the very
                            ' start, carries the "G01 M3" line at newtext.yazmahizi. Later points
                            ' are bare X/Y pairs.
                            If basharfdurumu = 0 Then
                                x_1 = "X" & x_1 & " "
                                y_1 = "Y" & y_1 & " "
                            Else
                                x_1 = "X" & x_1 & " "
                                y_1 = "Y" & y_1 & vbNewLine & "G01 M3 F" & newtext.yazmahizi
                                basharfdurumu = 0
                            End If
                        End If
                        ' The very first point starts the buffer and every other point is appended
                        ' on a new line. If the first character is skipped or has no glyph, the
                        ' buffer starts with a line break.
                        If k = 2 And i = 1 Then
                            line2 = x_1 & y_1
                        Else
                            line2 = line2 & vbNewLine & x_1 & y_1
                        End If
                    Next
                End If
            Next

            ' Advances along the text direction by the scaled glyph width times textaralığı: width
            ' 12, textboyu 5 and spacing 1 at 0° move son_x by 2.857.
            son_x += Math.Round(mektup_genisligi * newtext.textboyu * newtext.textaralığı * cospsioX / 21, 3)
            son_y += Math.Round(mektup_genisligi * newtext.textboyu * newtext.textaralığı * sinpsioX / 21, 3)
        Next
        gcData = line2
        ' A leading tool-off jog line is prepended, and the closing code kodsonu is appended in
        ' upper case.
        gcData = "G00 M5 F" & Triscam.txtJogHızı.Text & vbNewLine & gcData


        If newtext.kodsonu <> "" Then
            gcData = gcData & vbNewLine & newtext.kodsonu.ToUpper
        End If

        Return gcData

    End Function

    'yay disina yazi
    Public Function YAY_DISINA_YAZI(ByVal newtext As cText, ByVal ytext As String) As String
        ' Writes ytext along the outside of a circle of radius yaricap centred on (X0, Y0),
        ' starting at angle baslangicacisi and moving clockwise, with glyph tops pointing away
        ' from the centre. Glyph parsing, scaling and tool-on/off lines follow DUZ_YAZI; only the
        ' placement differs.
        Dim mektup1 As String()
        Dim mektuplar As String()
        Dim mektup_asc As String
        Dim mektup_str As String
        Dim mektup_kaliplari As String

        Dim i, j, k As Integer
        Dim mektup_genisligi As Double = 0.0
        Dim gcode_genel As String = ""
        Dim gcData As String = ""
        Dim basharfdurumu As Integer = 2
        Dim son_x As Double = newtext.X0
        Dim son_y As Double = newtext.Y0
        Dim basyonu As Double = newtext.baslangicacisi * 6.2831 / 360
        ' The glyph's x axis is laid a quarter turn (1.5707) behind the radius angle, along the
        ' clockwise tangent, so its y axis points outward along the radius.
        Dim sinpsioZ As Double = basyonu - 1.5707
        Dim basinpsioZ As Double = 0.0
        Dim a As String
        Dim b As String


        mektup_kaliplari = FontOku(newtext.Font)


        For i = 1 To ytext.Length
            mektup_asc = Asc(Mid(ytext, i, 1))

            If mektup_asc = 10 Then
                Continue For
            End If

            newtext.textacisi = Replace(newtext.textacisi, ".", ",")
            newtext.textgenişliği = Replace(newtext.textgenişliği, ".", ",")
            newtext.textboyu = Replace(newtext.textboyu, ".", ",")
            newtext.textaralığı = Replace(newtext.textaralığı, ".", ",")

            mektup_str = "CHR_" & mektup_asc
            mektuplar = mektup_kaliplari.Split(ControlChars.Lf)

            For j = 0 To UBound(mektuplar)
                If CByte(InStr(mektuplar(j), mektup_str)) Then

                    mektup1 = Split(mektuplar(j), " ")

                    For k = 2 To UBound(mektup1)
                        Dim arc() As String = Split(mektup1(k), ",")
                        mektup_genisligi = Split(mektup1(1), ";")(0)
                        a = arc(0)
                        b = arc(1)

                        If CByte(InStr(b, ";")) Then

                            a = Replace(a, ".", ",")
                            b = Replace(b, ".", ",")
                            a = CDbl(a)
                            b = Split(b, ";")(0)
                            b = CDbl(b)
                            a = CDbl(a) * newtext.textboyu * newtext.textgenişliği / 21.0
                            b = CDbl(b) * newtext.textboyu / 21.0
                            Dim hip As Double = Math.Sqrt((a ^ 2) + (b ^ 2))
                            Dim sinpsi As Double
                            If a = 0 Then
                                sinpsi = Math.Sign(CDbl(b)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(b / a)
                            End If

                            ' Asin of half the scaled glyph width over the radius is the
                            ' half-angle that the glyph's chord subtends. Subtracting it turns the
                            ' baseline onto the chord that starts at the current point on the
                            ' circle. The argument must stay within ±1, meaning a scaled width no
                            ' larger than the diameter, or Asin returns NaN.
                            basinpsioZ = Math.Asin(mektup_genisligi * newtext.textboyu * newtext.textgenişliği / 21.0 / (2 * newtext.yaricap))

                            sinpsi = sinpsi + sinpsioZ - basinpsioZ

                            ' The glyph origin is the point on the circle at angle basyonu, offset
                            ' from the centre (son_x, son_y), which stays fixed for the whole
                            ' text.
                            a = hip * Math.Cos(sinpsi) + newtext.yaricap * Math.Cos(basyonu) + son_x
                            b = hip * Math.Sin(sinpsi) + newtext.yaricap * Math.Sin(basyonu) + son_y

                            a = Math.Round(CDbl(a), 3)
                            b = Math.Round(CDbl(b), 3)
                            a = "X" & a & " "
                            b = "Y" & b & vbNewLine & "G00 M5 F" & Triscam.txtJogHızı.Text
                            basharfdurumu = 1
                        Else

                            a = Replace(a, ".", ",")
                            b = Replace(b, ".", ",")
                            a = CDbl(a)
                            b = CDbl(b)
                            a = CDbl(a) * newtext.textboyu * newtext.textgenişliği / 21.0
                            b = CDbl(b) * newtext.textboyu / 21.0
                            Dim hip As Double = Math.Sqrt((a ^ 2) + (b ^ 2))
                            Dim sinpsi As Double
                            If a = 0 Then
                                sinpsi = Math.Sign(CDbl(b)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(b / a)
                            End If

                            basinpsioZ = Math.Asin(mektup_genisligi * newtext.textboyu * newtext.textgenişliği / 21.0 / (2 * newtext.yaricap))

                            sinpsi = sinpsi + sinpsioZ - basinpsioZ

                            a = hip * Math.Cos(sinpsi) + newtext.yaricap * Math.Cos(basyonu) + son_x
                            b = hip * Math.Sin(sinpsi) + newtext.yaricap * Math.Sin(basyonu) + son_y
                            a = Math.Round(CDbl(a), 3)
                            b = Math.Round(CDbl(b), 3)
                            If basharfdurumu = 0 Then
                                a = "X" & a & " "
                                b = "Y" & b & " "
                            Else
                                a = "X" & a & " "
                                b = "Y" & b & vbNewLine & "G01 M3 F" & newtext.yazmahizi
                                basharfdurumu = 0
                            End If

                        End If
                        If k = 2 And i = 1 Then
                            gcode_genel = a & b
                        Else
                            gcode_genel = gcode_genel & vbNewLine & a & b
                        End If
                    Next

                End If

            Next
            ' The next glyph starts at an angle smaller by arc length over radius: width 12,
            ' textboyu 5, spacing 1 and radius 20 give 2.857/20, about 0.143 rad.
            basyonu -= Math.Round(mektup_genisligi * newtext.textboyu * newtext.textaralığı / newtext.yaricap / 21.0, 3)
            sinpsioZ = basyonu - 1.5707

        Next
        gcData = gcode_genel
        gcData = "G00 M5 F" & Triscam.txtJogHızı.Text & vbNewLine & gcData

        If newtext.kodsonu <> "" Then
            ' Here kodsonu is appended unchanged, without the upper-casing done in DUZ_YAZI.
            gcData = gcData & vbNewLine & newtext.kodsonu
        End If

        Return gcData


    End Function

    'icçine yazi
    Public Function YAY_ICINE_YAZI(ByVal newtext As cText, ByVal ytext As String) As String
        ' Mirror of YAY_DISINA_YAZI for the inside of the circle. The glyph x axis sits a quarter
        ' turn ahead of the radius angle, the chord half-angle is added instead of subtracted, and
        ' the start angle grows after each glyph. As a result the text runs anticlockwise with
        ' glyph tops toward the centre.
        Dim mektup1 As String()
        Dim mektuplar As String()
        Dim mektup_asc As String
        Dim mektup_str As String
        Dim mektup_kaliplari As String

        Dim i, j, k As Integer
        Dim mektup_genisligi As Double = 0.0
        Dim gcode_genel As String = ""
        Dim gcData As String = ""
        Dim basharfdurumu As Integer = 2
        Dim son_x As Double = newtext.X0
        Dim son_y As Double = newtext.Y0
        Dim basyonu As Double = newtext.baslangicacisi * 6.2831 / 360
        Dim sinpsioZ As Double = basyonu + 1.5707
        Dim basinpsioZ As Double = 0.0
        Dim a As String
        Dim b As String
        mektup_kaliplari = FontOku(newtext.Font)


        For i = 1 To ytext.Length
            mektup_asc = Asc(Mid(ytext, i, 1))

            If mektup_asc = 10 Then
                Continue For
            End If

            newtext.textacisi = Replace(newtext.textacisi, ".", ",")
            newtext.textgenişliği = Replace(newtext.textgenişliği, ".", ",")
            newtext.textboyu = Replace(newtext.textboyu, ".", ",")
            newtext.textaralığı = Replace(newtext.textaralığı, ".", ",")

            mektup_str = "CHR_" & mektup_asc

            mektuplar = mektup_kaliplari.Split(ControlChars.Lf)

            For j = 0 To UBound(mektuplar)
                If CByte(InStr(mektuplar(j), mektup_str)) Then

                    mektup1 = Split(mektuplar(j), " ")

                    For k = 2 To UBound(mektup1)
                        Dim arc() As String = Split(mektup1(k), ",")
                        mektup_genisligi = Split(mektup1(1), ";")(0)
                        a = arc(0)
                        b = arc(1)

                        If CByte(InStr(b, ";")) Then
                            a = Replace(a, ".", ",")
                            b = Replace(b, ".", ",")
                            a = CDbl(a)
                            b = Split(b, ";")(0)
                            b = CDbl(b)
                            a = CDbl(a) * newtext.textboyu * newtext.textgenişliği / 21.0
                            b = CDbl(b) * newtext.textboyu / 21.0
                            Dim r_h As Double = Math.Sqrt((a ^ 2) + (b ^ 2))
                            Dim sinpsi As Double
                            If a = 0 Then
                                sinpsi = Math.Sign(CDbl(b)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(b / a)
                            End If
                            basinpsioZ = Math.Asin(mektup_genisligi * newtext.textboyu * newtext.textgenişliği / 21.0 / (2 * newtext.yaricap))
                            sinpsi = sinpsi + sinpsioZ + basinpsioZ
                            a = r_h * Math.Cos(sinpsi) + newtext.yaricap * Math.Cos(basyonu) + son_x
                            b = r_h * Math.Sin(sinpsi) + newtext.yaricap * Math.Sin(basyonu) + son_y
                            a = Math.Round(CDbl(a), 3)
                            b = Math.Round(CDbl(b), 3)
                            a = "X" & a & " "
                            b = "Y" & b & vbNewLine & "G00 M5 F" & Triscam.txtJogHızı.Text
                            basharfdurumu = 1
                        Else

                            a = Replace(a, ".", ",")
                            b = Replace(b, ".", ",")
                            a = CDbl(a)
                            b = CDbl(b)
                            a = CDbl(a) * newtext.textboyu * newtext.textgenişliği / 21.0
                            b = CDbl(b) * newtext.textboyu / 21.0
                            Dim r_h As Double = Math.Sqrt((a ^ 2) + (b ^ 2))
                            Dim sinpsi As Double
                            If a = 0 Then
                                sinpsi = Math.Sign(CDbl(b)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(b / a)
                            End If
                            basinpsioZ = Math.Asin(mektup_genisligi * newtext.textboyu * newtext.textgenişliği / 21.0 / (2 * newtext.yaricap))
                            sinpsi = sinpsi + sinpsioZ + basinpsioZ
                            a = r_h * Math.Cos(sinpsi) + newtext.yaricap * Math.Cos(basyonu) + son_x
                            b = r_h * Math.Sin(sinpsi) + newtext.yaricap * Math.Sin(basyonu) + son_y
                            a = Math.Round(CDbl(a), 3)
                            b = Math.Round(CDbl(b), 3)
                            If basharfdurumu = 0 Then
                                a = "X" & a & " "
                                b = "Y" & b & " "
                            Else
                                a = "X" & a & " "
                                b = "Y" & b & vbNewLine & "G01 M3 F" & newtext.yazmahizi
                                basharfdurumu = 0
                            End If

                        End If
                        If k = 2 And i = 1 Then
                            gcode_genel = a & b
                        Else
                            gcode_genel = gcode_genel & vbNewLine & a & b
                        End If
                    Next

                End If

            Next
            basyonu += Math.Round(mektup_genisligi * newtext.textboyu * newtext.textaralığı / newtext.yaricap / 21.0, 3)
            sinpsioZ = basyonu + 1.5707
        Next
        gcData = gcode_genel
        gcData = "G00 M5 F" & Triscam.txtJogHızı.Text & vbNewLine & gcData

        If newtext.kodsonu <> "" Then
            gcData = gcData & vbNewLine & newtext.kodsonu
        End If

        Return gcData
    End Function

    'datamatrix
    Public Function DATAMATRIX1(ByVal newtext As cText, ByVal barcode As ZintNetLib, ByVal ytext As String) As String
        ' Encodes ytext with ZintNet as a Data Matrix whose size is the form's combo box index
        ' cast to DataMatrixSize, then marks each '1' cell as a small 0.1 square traced with the
        ' tool on. barcode.ToString is read as text rows, one row per line. Row r, column c lands
        ' at (X0 + textgenişliği·c, Y0 − textgenişliği·r), e.g. width 0.5 puts row 2, column 3 at
        ' X0+1.5, Y0−1. Feeds are fixed at 1500 for travel and 250 for marking.
        Dim Kod As String
        Dim olcu As ZintNet.DataMatrixSize = CType(Triscam.cboxKkodOlcusu.SelectedIndex, ZintNet.DataMatrixSize)
        barcode.DataMatrixSize = olcu
        Dim i As Byte
        Dim j As Byte
        Dim x1, y1 As Double

        ' Any exception from encoding is reported with the too-long message, and the function
        ' returns Nothing.
        Try
            barcode.CreateBarcode(ZintNet.Symbology.DataMatrix, ytext)
        Catch

            MsgBox("Yazi çok uzun")
            Exit Function

        End Try
        Dim matr As String = barcode.ToString

        Kod = Kod & "G00 M5 F1500" & vbNewLine
        j = 0

        ' Carriage returns are removed so that both CRLF and LF rows split on line feeds; the loop
        ' then stops before the last split element.
        Dim lines As String() = matr.Replace(vbCr, "").Split(ControlChars.Lf)


        For i = 0 To lines.Length - 2
            Dim bitler As Char() = lines(i).ToCharArray()
            ' Even rows are scanned left to right and odd rows right to left, so travel snakes
            ' back and forth instead of returning to the left edge on each row.
            If i Mod 2 = 0 Then

                For j = 0 To bitler.Length - 1

                    If bitler(j) = "1" Then

                        x1 = Val(newtext.X0) + newtext.textgenişliği * j
                        y1 = Val(newtext.Y0) - newtext.textgenişliği * i

                        ' Each mark jogs to the cell, switches the tool on, traces (x+0.1, y),
                        ' (x+0.1, y+0.1) and (x, y+0.1) back to (x, y), then switches the tool
                        ' off.
                        Kod = Kod & "X" & x1 & " " & "Y" & y1 & vbNewLine & "M3 G01 F250" & vbNewLine & "X" & 0.1 + x1 & " " & "Y" & y1 & vbNewLine & "X" & x1 + 0.1 & " " & "Y" &
                        0.1 + y1 & vbNewLine & "X" & x1 & " " &
                        "Y" & 0.1 + y1 & vbNewLine & "X" & x1 & " " & "Y" & y1 & vbNewLine & "G00 M5 F1500" & vbNewLine

                    End If

                Next

            Else

                For k As Integer = bitler.Length - 1 To CInt(j = 0) Step -1

                    If bitler(k) = "1" Then
                        x1 = Val(newtext.X0) + newtext.textgenişliği * k
                        y1 = Val(newtext.Y0) - newtext.textgenişliği * i

                        Kod = Kod & "X" & x1 & " " & "Y" & y1 & vbNewLine & "M3 G01 F250 " & vbNewLine & "X" & 0.1 + x1 & " " & "Y" & y1 & vbNewLine & "X" & x1 + 0.1 & " " & "Y" & 0.1 + y1 & vbNewLine & "X" & x1 & " " &
                            "Y" & 0.1 + y1 & vbNewLine & "X" & x1 & " " & "Y" & y1 & vbNewLine & "G00 M5 F1500" & vbNewLine

                    End If

                Next

            End If

        Next

        ' A jog-speed tool-off line is added only together with a non-empty kodsonu.
        If newtext.kodsonu <> "" Then

            Kod = Kod & vbNewLine & "G00 M5 F" & Triscam.txtJogHızı.Text & vbNewLine & newtext.kodsonu

        End If

        Return Kod


    End Function

    ''' <summary>
    ''' Encodes ytext to a bitmap with DataMatrix.net and turns non-background pixels into marks,
    ''' sampling every 5th pixel in both directions. A sample at pixel (i, j) maps to
    ''' (i·textaralığı/5 + X0, j·textaralığı/5 + Y0), so one 5-pixel step equals textaralığı; e.g.
    ''' textaralığı 0.5 and i 20 give X0 + 2. Each hit is a short tool-on stroke to (x+0.1, y) and
    ''' then (x, y+0.1) at yazmahizi, followed by a tool-off jog.
    ''' </summary>
    Public Function DATAMATRIX(ByVal newtext As cText, ByVal encoder As DataMatrix.net.DmtxImageEncoder, ByVal ytext As String) As String

        Dim bmp As Bitmap = encoder.EncodeImage(ytext)
        Dim bmp2 As Bitmap

        If Not IO.Directory.Exists("C:\Projeler") Then
            IO.Directory.CreateDirectory("C:\Projeler")
        End If

        Dim i As Double
        Dim j As Double
        Dim Gcode As String
        Dim x2, y2 As Double

        ' bmp2 refers to the same Bitmap as bmp, so RotateFlip changes the encoder's image in
        ' place, and bmp.Dispose later releases both.
        bmp2 = bmp
        ' Only exact 90, 180 and 270 rotate the image; any other angle leaves it unrotated.
        Select Case newtext.textacisi
            Case 90
                bmp2.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Case 180
                bmp2.RotateFlip(RotateFlipType.Rotate180FlipNone)
            Case 270
                bmp2.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End Select

        ' After the vertical flip, the image's original top row has the largest j. Since j maps to
        ' growing Y, the code appears upright in a Y-up frame.
        bmp2.RotateFlip(RotateFlipType.RotateNoneFlipY)

        ' The pixel at (1, 1) is taken as the background colour, and samples that match it exactly
        ' are skipped.
        Dim mycolor As Color = bmp2.GetPixel(1, 1)
        Dim gcData As String = ""

        For i = 0 To bmp2.Width - 1 Step 5

            ' Columns where i is a multiple of 10 are walked upward from j = 1, and the others
            ' downward from the bottom row, so the direction alternates with every sampled column.
            ' Because the downward pass starts at Height−1, its samples fall on a different row
            ' grid from the upward pass.
            If i Mod 10 = 0 Then

                For j = 1 To bmp2.Height - 1 Step 5

                    If bmp2.GetPixel(i, j) = mycolor Then
                        Continue For
                    End If

                    x2 = (i * newtext.textaralığı / 5.0) + newtext.X0
                    y2 = (j * newtext.textaralığı / 5.0) + newtext.Y0
                    gcData = gcData & "X" & x2 & " " + "Y" & y2 & vbNewLine + "M3 G01 F" & newtext.yazmahizi & vbNewLine + "X" & 0.1 + x2 & " Y" & y2 & vbNewLine + "X" & x2 & " Y" & 0.1 + y2 &
                        vbNewLine + "M5 G00 F" & Triscam.txtJogHızı.Text & vbNewLine

                Next
            Else


                For j = bmp2.Height - 1 To 0 Step -5

                    If bmp2.GetPixel(i, j) = mycolor Then
                        Continue For
                    End If

                    x2 = (i * newtext.textaralığı / 5.0) + newtext.X0
                    y2 = ((j - 2.68) * newtext.textaralığı / 5.0) + newtext.Y0

                    gcData = gcData & "X" & x2 & " " + "Y" & y2 & vbNewLine + "M3 G01 F" & newtext.yazmahizi & vbNewLine + "X" & 0.1 + x2 & " Y" & y2 & vbNewLine + "X" & x2 & " Y" & 0.1 + y2 &
                        vbNewLine + "M5 G00 F" & Triscam.txtJogHızı.Text & vbNewLine
                Next
            End If
        Next
        bmp.Dispose()

        ' The header sets the jog feed before the first tool-off move; kodsonu follows when set.
        Gcode = "F" & Triscam.txtJogHızı.Text & " G00 M5" & vbNewLine & gcData
        If newtext.kodsonu <> "" Then

            Gcode = Gcode & vbNewLine & newtext.kodsonu
        End If
        Return Gcode

    End Function

    ''' <summary>
    ''' Converts the LINE entities of the DXF file at logoyolu into G-code, scaled by textgenişliği,
    ''' rotated by textacisi and moved to (X0, Y0). A segment whose start equals the previous end is
    ''' chained as a drawing move; any other segment gets a tool-off jog to its start, then tool-on
    ''' drawing to its end. An empty logoyolu returns Nothing.
    ''' </summary>
    Public Function LOGO(ByVal newtext As cText) As String

        Dim Gcode As String = ""
        Dim x_dxf, y_dxf, x0, y0 As Double
        If newtext.logoyolu = "" Then

            Exit Function
        End If

        Dim sr As StreamReader = New StreamReader(newtext.logoyolu)
        Dim dosya As String = sr.ReadToEnd()
        sr.Close()

        Dim i, j As Integer
        ' Every '.' in the file becomes ',' so that numeric values parse with a comma decimal
        ' separator when converted to Double.
        Dim lines As String() = Replace(dosya, ".", ",").Split(ControlChars.Lf)
        Dim l As Double = 1009
        Dim k As Double = 1009

        ' After this loop, i points at the ENTITIES line, or at the last searched index if there
        ' is none, and the entity scan starts from there.
        For i = 0 To UBound(lines) - 1
            If lines(i).Trim = "ENTITIES" Then
                Exit For
            End If
        Next

        For j = i To UBound(lines) - 1
            ' Relies on the DXF group layout after the subclass marker, with each value on the
            ' line after its code: start x (group 10) at +2, start y (20) at +4, end x (11) at +8
            ' and end y (21) at +10.
            If lines(j).Trim = "AcDbLine" And lines(j + 1).Trim = "10" Then

                x_dxf = Math.Round((newtext.textgenişliği * lines(j + 2).Trim), 3)
                y_dxf = Math.Round((newtext.textgenişliği * lines(j + 4).Trim), 3)
                x0 = Math.Round((newtext.textgenişliği * lines(j + 8).Trim), 3)
                y0 = Math.Round((newtext.textgenişliği * lines(j + 10).Trim), 3)

                ' Angles are measured from the Y axis as Atan(x/y), and are 0 when x is 0. With y
                ' equal to 0 and x non-zero, the division gives infinity and Atan returns π/2.
                ' Subtracting the text angle in radians rotates the point, which is then rebuilt
                ' with Sin for X and Cos for Y.
                Dim sinpsio As Double = If(x0 = 0, 0.0, Math.Atan(x0 / y0))
                Dim sinpsiB As Double = If(x_dxf = 0, 0.0, Math.Atan(x_dxf / y_dxf))
                Dim hipo As Double = Math.Sqrt((x0 ^ 2) + (y0 ^ 2))
                Dim hipi As Double = Math.Sqrt((x_dxf ^ 2) + (y_dxf ^ 2))
                Dim sinpsi As Double = sinpsio - (newtext.textacisi * 6.2831 / 360)
                Dim sinpsi2 As Double = sinpsiB - (newtext.textacisi * 6.2831 / 360)

                ' Atan only covers the half-plane above the X axis, so negating the length puts
                ' points with negative y back on their own side: (1, −1) gives angle −π/4 and
                ' rebuilds as (1, −1).
                If y_dxf >= 0 Then
                    x_dxf = Math.Round((hipi * Math.Sin(sinpsi2)) + newtext.X0, 3)
                    y_dxf = Math.Round((hipi * Math.Cos(sinpsi2)) + newtext.Y0, 3)
                Else
                    x_dxf = Math.Round(((-hipi) * Math.Sin(sinpsi2)) + newtext.X0, 3)
                    y_dxf = Math.Round(((-hipi) * Math.Cos(sinpsi2)) + newtext.Y0, 3)
                End If

                If y0 >= 0 Then
                    x0 = Math.Round((hipo * Math.Sin(sinpsi)) + newtext.X0, 3)
                    y0 = Math.Round((hipo * Math.Cos(sinpsi)) + newtext.Y0, 3)
                Else
                    x0 = Math.Round(((-hipo) * Math.Sin(sinpsi)) + newtext.X0, 3)
                    y0 = Math.Round(((-hipo) * Math.Cos(sinpsi)) + newtext.Y0, 3)
                End If

                ' l and k hold the end of the last emitted segment. Starting them at 1009 makes
                ' the first segment take the jog branch unless its start is exactly that point.
                If x_dxf = l And y_dxf = k Then
                    Gcode = Gcode & "X" & x0 & " Y" & y0 & vbNewLine
                    l = x0
                    k = y0
                Else
                    Gcode = Gcode & "G00 F" & Triscam.txtJogHızı.Text & " M5" & vbNewLine & "X" & x_dxf & " Y" & y_dxf & vbNewLine & "M3 G01 F" & newtext.yazmahizi & vbNewLine & "X" & x0 & " Y" & y0 & vbNewLine
                    l = x0
                    k = y0
                End If

            End If

        Next

        j = 0

        If newtext.kodsonu = "" Then

            ' The output ends with tool off, followed by kodsonu when it is set.
            Gcode = Gcode & "M5"

        Else
            Gcode = Gcode & "M5" & vbNewLine & newtext.kodsonu

        End If

        Return Gcode

    End Function

    ''' <summary>
    ''' Writes ytext for a rotary A axis. Every glyph is drawn at the same X/Y origin (X0, Y0) using
    ''' DUZ_YAZI's parsing and scaling, and between glyphs the A axis turns at divizorhizi. The
    ''' angle starts at baslangicacisi and grows by the scaled advance width; e.g. width 12,
    ''' textboyu 5 and spacing 1 add 2.857 to A.
    ''' </summary>
    Public Function DUZ_YAZI_DIVIZOR(ByVal newtext As cText, ByVal ytext As String, divizorhizi As String) As String
        Dim mektup1 As String()
        Dim mektuplar As String()
        Dim mektup_asc As String
        Dim mektup_str As String
        Dim mektup_kaliplari As String

        Dim i, j, k As Integer
        Dim mektup_genisligi As Double = 0.0
        Dim basharfdurumu As Integer = 2
        Dim line2 As String = ""
        Dim gcData As String

        Dim son_x As Double = newtext.X0
        Dim son_y As Double = newtext.Y0
        Dim son_angle As Double = newtext.baslangicacisi
        Dim basyonu As Double = newtext.textacisi * 6.2831 / 360
        Dim sinpsioX As Double = Math.Sin(basyonu)
        Dim cospsioX As Double = Math.Cos(basyonu)

        If ytext Is Nothing Then Exit Function
        Dim ksy As Integer = ytext.Length
        mektup_kaliplari = FontOku(newtext.Font)


        For i = 1 To ksy
            mektup_asc = Asc(Mid(ytext, i, 1))

            If mektup_asc = 10 Then
                Continue For
            End If

            newtext.textacisi = Replace(newtext.textacisi, ".", ",")
            newtext.textgenişliği = Replace(newtext.textgenişliği, ".", ",")
            newtext.textboyu = Replace(newtext.textboyu, ".", ",")
            newtext.textaralığı = Replace(newtext.textaralığı, ".", ",")


            mektup_str = "CHR_" & mektup_asc

            mektup1 = mektup_kaliplari.Split(ControlChars.Lf)

            For j = 0 To UBound(mektup1)
                If CByte(InStr(mektup1(j), mektup_str)) Then

                    mektuplar = Split(mektup1(j), " ")

                    For k = 2 To UBound(mektuplar)
                        Dim arc() As String = Split(mektuplar(k), ",")
                        mektup_genisligi = Split(mektuplar(1), ";")(0)
                        Dim x_1 As String = arc(0)
                        Dim y_1 As String = arc(1)

                        If CByte(InStr(y_1, ";")) Then

                            x_1 = Replace(x_1, ".", ",")
                            y_1 = Replace(y_1, ".", ",")
                            x_1 = CDbl(x_1)
                            y_1 = Split(y_1, ";")(0)
                            y_1 = CDbl(y_1)
                            x_1 = CDbl(x_1) * newtext.textboyu * newtext.textgenişliği / 21.0
                            y_1 = CDbl(y_1) * newtext.textboyu / 21.0


                            Dim hip As Double = Math.Sqrt((x_1 ^ 2) + (y_1 ^ 2))
                            Dim sinpsi As Double
                            If x_1 = 0 Then
                                sinpsi = Math.Sign(CDbl(y_1)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(y_1 / x_1)
                            End If

                            sinpsi = sinpsi + basyonu

                            x_1 = hip * Math.Cos(sinpsi) + son_x
                            y_1 = hip * Math.Sin(sinpsi) + son_y

                            x_1 = Math.Round(CDbl(x_1), 3)
                            y_1 = Math.Round(CDbl(y_1), 3)

                            x_1 = "X" & x_1 & " "  'pen move
                            y_1 = "Y" & y_1 & vbNewLine & "G00 M5 F" & Triscam.txtJogHızı.Text
                            basharfdurumu = 1

                        Else
                            x_1 = Replace(x_1, ".", ",")
                            y_1 = Replace(y_1, ".", ",")
                            x_1 = CDbl(x_1)
                            y_1 = CDbl(y_1)
                            x_1 = CDbl(x_1) * newtext.textboyu * newtext.textgenişliği / 21.0
                            y_1 = CDbl(y_1) * newtext.textboyu / 21.0

                            Dim hip As Double = Math.Sqrt((x_1 ^ 2) + (y_1 ^ 2))
                            Dim sinpsi As Double
                            If x_1 = 0 Then
                                sinpsi = Math.Sign(CDbl(y_1)) * Math.PI / 2
                            Else
                                sinpsi = Math.Atan(y_1 / x_1)
                            End If

                            sinpsi = sinpsi + basyonu

                            x_1 = hip * Math.Cos(sinpsi) + son_x
                            y_1 = hip * Math.Sin(sinpsi) + son_y

                            x_1 = Math.Round(CDbl(x_1), 3)
                            y_1 = Math.Round(CDbl(y_1), 3)

                            If basharfdurumu = 0 Then
                                x_1 = "X" & x_1 & " "
                                y_1 = "Y" & y_1 & " "
                            Else
                                x_1 = "X" & x_1 & " "
                                y_1 = "Y" & y_1 & vbNewLine & "G01 M3 F" & newtext.yazmahizi
                                basharfdurumu = 0
                            End If
                        End If
                        If k = 2 And i = 1 Then
                            line2 = x_1 & y_1
                        Else
                            line2 = line2 & vbNewLine & x_1 & y_1
                        End If
                    Next
                End If
            Next

            ' No rotation is emitted after the last character, so the output ends on its final
            ' stroke.
            If i = ksy Then
                Continue For
            End If
            son_angle += Math.Round(mektup_genisligi * newtext.textboyu * newtext.textaralığı / 21, 3)

            ' Each rotation is written as a tool-off move at the divider speed, the A target, then
            ' "G01 M5" at yazmahizi, which sets the writing feed with the tool still off.
            line2 = line2 & vbNewLine & "G00 M5 F" & divizorhizi & vbNewLine & "A" & son_angle &
                    vbNewLine & "G01 M5 F" & newtext.yazmahizi & vbNewLine
        Next
        gcData = line2
        ' The header first turns A to baslangicacisi at divizorhizi, then sets the jog feed for
        ' the tool-off start.
        gcData = "G00 M5 F" & divizorhizi & vbNewLine & "A" & newtext.baslangicacisi &
                 vbNewLine & "G00 M5 F" & Triscam.txtJogHızı.Text & vbNewLine & gcData


        If newtext.kodsonu <> "" Then
            gcData = gcData & vbNewLine & newtext.kodsonu.ToUpper
        End If

        Return gcData

    End Function

    ''' <summary>
    ''' Paints a preview of gcode2 into a new bitmap the size of PictureBox1: a light grid, optional
    ''' dashed mirror-centre lines and red work-area rectangles, then a line for each drawing move.
    ''' Coordinates scale so that 100 units span the box height. With a 400-pixel box and zoom 1, X
    ''' 25 lands 100 pixels right; Y is negated, so Y −50 lands 200 pixels down. On success the play
    ''' button is enabled; any exception disables it and leaves the previous image in place.
    ''' </summary>
    Public Sub ciz(gcode2 As String, ByVal PictureBox1 As PictureBox, ByVal zoomValue As Integer, ByVal kalemsec As String)

        Try
            Dim canvas As New Bitmap(PictureBox1.Width, PictureBox1.Height)
            Dim g As Graphics = Graphics.FromImage(canvas)
            Dim p1 As Pen = New Pen(Color.White)
            Dim p2 As Pen = New Pen(Color.Black, 2)
            Dim pathPen As Pen = New Pen(Color.Red, 3)
            Dim startPen As Pen = New Pen(Color.Red)
            Dim SabitCizgi As Pen = New Pen(Color.LightGray)
            Dim DeltaCizgi As Pen = New Pen(Color.Black, 1)

            DeltaCizgi.DashPattern = New Single() {24, 8, 1, 8}

            Dim i As Int32

            Dim PicHeight As Single = PictureBox1.Height

            ' Any value other than "black" or "blue" keeps the default black pen.
            If kalemsec = "black" Then
                p2.Color = Color.Black
            ElseIf kalemsec = "blue" Then
                p2.Color = Color.Blue
            End If

            Dim xStart As Integer = 0
            Dim yStart As Integer = 0
            Dim xFinish As Integer = 0
            Dim yFinish As Integer = 0
            Dim btmLast As Integer = PictureBox1.Height

            Dim sxStart As Integer = 0
            Dim syStart As Integer = 0
            Dim sxFinish As Integer = 0
            Dim syFinish As Integer = 0
            Dim sbtmLast As Integer = PictureBox1.Height

            ' Mirror centres are percentages of the box height, and the Y value is negated in the
            ' same way as path Y coordinates.
            Dim ayna_merkez_x As Int16 = CInt(Triscam.txtXAynaMerkezi.Text)
            Dim ayna_merkez_y As Int16 = CInt(Triscam.txtYAynaMerkezi.Text) * -1

            ' Draws grid lines every tenth of the box height, 15 each way, stretched by zoomValue.
            For i = 1 To 15
                g.DrawLine(SabitCizgi, 0, i * PicHeight / 10 * zoomValue, (PicHeight * 15 / 10) * zoomValue, i * PicHeight / 10 * zoomValue)
                g.DrawLine(SabitCizgi, i * PicHeight / 10 * zoomValue, 0, i * PicHeight / 10 * zoomValue, PicHeight * zoomValue)

            Next

            If Triscam.PictureBox7.BackgroundImage IsNot Nothing Then
                g.DrawLine(DeltaCizgi, PicHeight * zoomValue * ayna_merkez_x / 100, 0, PicHeight * zoomValue * ayna_merkez_x / 100, PicHeight * zoomValue)
                g.DrawLine(DeltaCizgi, 0, PicHeight * zoomValue * ayna_merkez_y / 100, (PicHeight) * zoomValue, PicHeight * zoomValue * ayna_merkez_y / 100)
            End If

            ' Apart from btmLast and sbtmLast, which hold the box height, all start and finish
            ' variables are still 0 at this point.
            g.DrawLine(pathPen, xFinish * zoomValue, yFinish * zoomValue, btmLast * zoomValue, sxStart * zoomValue)
            g.DrawLine(pathPen, syStart * zoomValue, sxFinish * zoomValue, syFinish * zoomValue, sbtmLast * zoomValue)

            If Triscam.CheckBox1.Checked = True Or Triscam.CheckBox3.Checked = True Then
                Dim rectSize As Single = PicHeight
                g.DrawRectangle(pathPen, 0, 0, rectSize * zoomValue, rectSize * zoomValue)
            End If

            If Triscam.CheckBox2.Checked Then
                Dim rectSize As Single = PicHeight * 15 / 10
                Dim rectHeight As Single = PicHeight
                g.DrawRectangle(pathPen, 0, 0, rectSize * zoomValue, rectHeight * zoomValue)
            End If
            If Triscam.CheckBox4.Checked Then
                Dim rectSize As Single = PicHeight * 9 / 10
                Dim rectHeight As Single = PicHeight / 2
                g.DrawRectangle(pathPen, 0, 0, rectSize * zoomValue, rectHeight * zoomValue)
            End If
            If Triscam.CheckBox5.Checked Then
                Dim rectSize As Single = PicHeight * 15 / 10
                Dim rectHeight As Single = PicHeight / 2

                g.DrawRectangle(pathPen, 0, 0, rectSize * zoomValue, rectHeight * zoomValue)
            End If

            Dim asc() As String
            Dim gc() As String

            Dim pozxint As Decimal
            Dim pozyint As Decimal
            Dim poszintaX As Decimal = xStart
            Dim poszintaY As Decimal = yStart

            Dim newlinex As Decimal
            Dim newliney As Decimal

            ' Splits on line feeds; the loop below stops before the last element.
            asc = gcode2.Split(ControlChars.Lf)

            For i = 0 To UBound(asc) - 1

                pozyint = poszintaY
                pozxint = poszintaX

                Dim xp As String = InStr(1, asc(i), "X", CompareMethod.Text)
                Dim xy As String = InStr(1, asc(i), "Y", CompareMethod.Text)

                If xp = 0 Or xy = 0 Then
                    Continue For

                End If
                gc = Split(asc(i), " ")


                newlinex = Convert.ToDouble(Mid(gc(0), 2, gc(0).Length)) 'x
                newliney = Convert.ToDouble(Mid(gc(1), 2, gc(1).Length)) 'y

                newlinex = (CSng(newlinex)) * PicHeight / 100 * zoomValue + xStart
                newliney = (CSng(newliney)) * (-PicHeight / 100) * zoomValue + yStart

                ' The position is updated even for travel moves, so the next drawn segment starts
                ' from the right place.
                poszintaX = newlinex
                poszintaY = newliney
                ' When the previous line holds M5, this move is tool-off travel and is not drawn.
                If asc(i - 1).Contains("M5") Then
                    Continue For
                End If


                g.DrawLine(p2, CSng(pozxint), CSng(pozyint), CSng(newlinex), CSng(newliney))

            Next
            ' The new canvas is installed before the old image is disposed, so the box never holds
            ' a disposed image.
            Dim eski As Image = PictureBox1.BackgroundImage
            PictureBox1.BackgroundImage = canvas
            If eski IsNot Nothing Then eski.Dispose()
            g.Dispose()
            For Each kalem As Pen In {p1, p2, pathPen, startPen, SabitCizgi, DeltaCizgi}
                kalem.Dispose()
            Next

            Triscam.pboxPlay.Enabled = True
            Triscam.pboxPlay.BackColor = Color.Transparent

        Catch ex As Exception
            Triscam.pboxPlay.Enabled = False
            Triscam.pboxPlay.BackColor = Color.Black
        End Try



    End Sub

End Module
