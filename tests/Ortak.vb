Imports System.Reflection
Imports Dravovio

''' <summary>
''' Shared steps: the program's default form on this thread, shown as the program shows it, the
''' user's clicks and keys, and the boxes the program opens, answered and read.
''' </summary>
Module Ortak

    ''' <summary>
    ''' The default instance Triscam of this thread, shown (Triscam_Load has run) with a model
    ''' already chosen, so no first-start message blocks.
    ''' </summary>
    Function Form() As Triscam
        If Not Dravovio.My.MyProject.Forms.Triscam.Visible Then
            SaveSetting("Triscam", "checkbox", "checkbox1", "1")
            Dravovio.My.MyProject.Forms.Triscam.Show()
            Application.DoEvents()
        End If
        Return Dravovio.My.MyProject.Forms.Triscam
    End Function

    ''' <summary>
    ''' Disposes this thread's default form, so the next test starts from a new one.
    ''' </summary>
    Sub FormuKapat()
        If Dravovio.My.MyProject.Forms.Triscam.SerialPort1.IsOpen Then
            Dravovio.My.MyProject.Forms.Triscam.SerialPort1.Close()
        End If
        Dravovio.My.MyProject.Forms.Triscam = Nothing
    End Sub

    Private Sub Olay(c As Control, ad As String, e As EventArgs)
        GetType(Control).GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Sub Tikla(c As Control)
        Olay(c, "OnClick", EventArgs.Empty)
    End Sub

    Sub CiftTikla(c As Control)
        Olay(c, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Sub Tus(c As Control, tus As Keys)
        Olay(c, "OnKeyDown", New KeyEventArgs(tus))
    End Sub

    Sub FareBirak(c As Control, dugme As MouseButtons, x As Integer, y As Integer)
        Olay(c, "OnMouseUp", New MouseEventArgs(dugme, 1, x, y, 0))
    End Sub

    ''' <summary>
    ''' Runs the action and answers every box it opens: a file dialog gets the file name and its
    ''' Save or Open button, a message box is closed; given an answer, the first message box gets
    ''' the button of that name. Returns the messages, one a line.
    ''' </summary>
    Function Mesajlar(islem As Action, Optional dosya As String = Nothing, Optional cevap As DialogResult = DialogResult.None) As String
        Dim metinler As New List(Of String)
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf f Is Triscam OrElse Not f.Visible Then Continue For
                    Dim alan = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If alan IsNot Nothing Then
                        metinler.Add(CStr(alan.GetValue(f)))
                        If cevap <> DialogResult.None Then
                            f.Controls.OfType(Of Button).First(Function(b) b.Text = cevap.ToString()).PerformClick()
                            cevap = DialogResult.None
                            Continue For
                        End If
                    ElseIf dosya IsNot Nothing Then
                        f.Controls.OfType(Of ComboBox).First(Function(k) k.DropDownStyle = ComboBoxStyle.DropDown).Text = dosya
                        f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                        Continue For
                    End If
                    f.Close()
                Next
            End Sub
        zamanlayici.Start()
        Try
            islem()
        Finally
            zamanlayici.Stop()
        End Try
        Return String.Join(vbLf, metinler)
    End Function

    ''' <summary>
    ''' The G-code the form has built.
    ''' </summary>
    Function Kod(f As Triscam) As String
        Return CStr(GetType(Triscam).GetField("gcode", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>
    ''' The points of the G-code, in order: each line that holds an X and a Y word.
    ''' </summary>
    Function Noktalar(gcode As String) As List(Of PointF)
        Dim liste As New List(Of PointF)
        For Each satir In gcode.Split(ControlChars.Lf)
            Dim k = satir.Trim.Split(" "c)
            If k.Length >= 2 AndAlso k(0).StartsWith("X") AndAlso k(1).StartsWith("Y") Then
                liste.Add(New PointF(CSng(k(0).Substring(1)), CSng(k(1).Substring(1))))
            End If
        Next
        Return liste
    End Function

    ''' <summary>
    ''' How many pixels of the preview have the colour that the test asks for.
    ''' </summary>
    Function Piksel(f As Triscam, uyar As Func(Of Color, Boolean)) As Integer
        Dim resim = CType(f.PictureBox1.BackgroundImage, Bitmap)
        Dim sayi As Integer = 0
        For x = 0 To resim.Width - 1 Step 2
            For y = 0 To resim.Height - 1 Step 2
                If uyar(resim.GetPixel(x, y)) Then sayi += 1
            Next
        Next
        Return sayi
    End Function

    Function Siyah(c As Color) As Boolean
        Return c.A = 255 AndAlso c.R < 60 AndAlso c.G < 60 AndAlso c.B < 60
    End Function

    ''' <summary>
    ''' Adds a text item through the add button and the edit panel's OK, as the operator does.
    ''' </summary>
    Sub YaziEkle(f As Triscam, yazi As String, Optional yontem As Integer = 0)
        Tikla(f.pboxTextEkle)
        f.txtytext.Text = yazi
        f.ComboBox1.SelectedIndex = yontem
        f.Button3.PerformClick()
    End Sub

    ''' <summary>
    ''' The frames the serial-device stand-in has logged, one array of 13 numbers a frame.
    ''' </summary>
    Function Cerceveler() As List(Of Integer())
        Dim liste As New List(Of Integer())
        For Each satir In File.ReadAllLines(Environment.GetEnvironmentVariable("TRISCAM_SERI_LOG"))
            liste.Add(satir.Split(" "c).Select(Function(s) CInt(s)).ToArray())
        Next
        Return liste
    End Function

    ''' <summary>
    ''' Connects the form to the serial-device stand-in through the BAGLAN button.
    ''' </summary>
    Sub Baglan(f As Triscam)
        f.cboxport.Text = Environment.GetEnvironmentVariable("TRISCAM_SERI_PORT")
        f.btnPortaBaglan.PerformClick()
    End Sub

    ''' <summary>
    ''' The frames that arrive while the action runs.
    ''' </summary>
    Function Gonderilen(islem As Action) As List(Of Integer())
        Dim once As Integer = Cerceveler().Count
        islem()
        Dim son As Integer = -1
        Do Until Cerceveler().Count = son
            son = Cerceveler().Count
            Threading.Thread.Sleep(300)
        Loop
        Return Cerceveler().Skip(once).ToList()
    End Function

End Module

''' <summary>
''' A test class on this thread's shown form, disposed after each test.
''' </summary>
Public MustInherit Class FormTesti
    Implements IDisposable

    Protected ReadOnly f As Triscam = Form()

    Public Sub Dispose() Implements IDisposable.Dispose
        FormuKapat()
    End Sub
End Class
