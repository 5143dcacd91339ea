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

End Class
