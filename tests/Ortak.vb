Imports Dravovio

''' <summary>
''' Shared steps: the program's default form on this thread, shown as the program shows it, and
''' the message boxes it opens, closed and read.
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
        Dravovio.My.MyProject.Forms.Triscam = Nothing
    End Sub

    ''' <summary>
    ''' Runs the action and closes every message box it opens; returns their texts, one a line.
    ''' </summary>
    Function Mesajlar(islem As Action) As String
        Dim metinler As New List(Of String)
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf f Is Triscam Then Continue For
                    Dim alan = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    metinler.Add(If(alan Is Nothing, f.Text, CStr(alan.GetValue(f))))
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
    ''' The frames the serial-device stand-in has logged, one array of 13 numbers a frame.
    ''' </summary>
    Function Cerceveler() As List(Of Integer())
        Dim liste As New List(Of Integer())
        For Each satir In File.ReadAllLines(Environment.GetEnvironmentVariable("TRISCAM_SERI_LOG"))
            liste.Add(satir.Split(" "c).Select(Function(s) CInt(s)).ToArray())
        Next
        Return liste
    End Function

End Module
