Imports Dravovio

Public Class IlkTest
    <Fact>
    Sub Mesaj_kapanir()
        Dim f = Form()
        Dim m = Mesajlar(Sub() MsgBox("Yazılmış Numara"))
        Assert.Equal("Yazılmış Numara", m)
        Assert.Contains("Standart", f.cboxFont.Items.Cast(Of String))
        FormuKapat()
    End Sub
End Class
