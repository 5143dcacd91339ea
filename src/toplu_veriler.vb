''' <summary>
''' A project file: the items and the settings, written and read with Newtonsoft.Json.
''' </summary>
Public Class toplu_veriler
    Public liste As List(Of cText)
    Public nesne As programverileri
End Class

''' <summary>
''' The settings saved with a project. A new one holds the present values of the settings
''' controls; Newtonsoft maps the fields by name, so the names stay as they are.
''' </summary>
Public Class programverileri
    Public joghizi As String = Triscam.txtJogHızı.Text
    Public adim As String = Triscam.txtadim.Text
    Public hanesayisi As String = Triscam.txthanesayisi.Text
    Public onek As String = Triscam.txtonek.Text
    Public sonek As String = Triscam.txtsonek.Text
    Public kkodolcusu As String = Triscam.cboxKkodOlcusu.SelectedItem
    Public portno As String = Triscam.PortTextBox.Text
    Public saatfoemati As String = Triscam.txtSaatFormati.Text
    Public tarihformati As String = Triscam.txtTarihFormati.Text
    Public tekrar As String = Triscam.txttekrar.Text
    Public sirano As String = Triscam.txtsirano.Text
    Public silindircapi As String = Triscam.txtSilindirCapi.Text
    Public baslangickonumu As String = Triscam.txtBaslangicKonumu.Text
    Public darbesiddeti As String = Triscam.txtDarbeSiddeti.Text
    Public divizörhizi As String = Triscam.txtDivizorHizi.Text
    Public modbusip As String = Triscam.txtboxIp.Text
    Public modbusport As String = Triscam.txtboxPort.Text
    Public modbusregister As String = Triscam.txtboxRegister.Text
    Public modbusstatusu As Boolean = Triscam.chcboxModbus.Checked
    Public divizoryonu As Boolean = Triscam.chcboxDivizorYonu.Checked
    Public vardiya1 As String = Triscam.txtvardiya1.Text
    Public vardiya2 As String = Triscam.txtvardiya2.Text
    Public vardiya3 As String = Triscam.txtvardiya3.Text
    Public datakaydet As Boolean = Triscam.chcboxDatayiKaydet.Checked
    Public datakontroletvekaydet As Boolean = Triscam.chcboxDatayiKontrolEt.Checked
End Class
