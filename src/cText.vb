''' <summary>
''' One item of the layout: a text (DUZ YAZI, DAIRE DISINA, DAIRE ICINE or KAREKOD by yontem) or,
''' with ytext "LoGo", a DXF logo whose scale is textgenişliği and whose angle is textacisi.
''' </summary>
Public Class cText
    Public ytext As String = "TRISCAM"
    Public textaralığı As Decimal = 1
    Public textboyu As Decimal = 10
    ' ComboBox1's index: 0 DUZ YAZI, 1 DAIRE DISINA, 2 DAIRE ICINE, 3 KAREKOD.
    Public yontem As Integer = 0
    Public textgenişliği As Decimal = 1
    Public textacisi As Decimal = 0
    ' The preview shows X from 0 rightwards and Y from 0 downwards to negative values.
    Public X0 As Decimal = 10
    Public Y0 As Decimal = -30
    Public yazmahizi As Decimal = 500
    Public yaricap As Decimal = 30
    Public baslangicacisi As Decimal = 90
    Public kodsonu As String = ""
    Public Font As String = "Standart"
    Public logoyolu As String = ""
End Class
