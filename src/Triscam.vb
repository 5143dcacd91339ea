' Declares the form's shared state as fields: text items, G-code strings, X/Y and Z calibration
' factors, a TCP listener with a monitoring task, and machine positions.
Imports System.Net.Sockets
Imports ZintNet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Triscam
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initialized at declaration, so it is an empty list rather than Nothing when the form is
    ''' created.
    ''' </summary>
    Public textlist As New List(Of cText)
    Private newtext As cText

    Dim g As System.Drawing.Graphics

    Dim myport As Array
    Dim gcode As String
    Dim gcodersim As String
    Dim ycode As String
    Dim say As Integer


    'Makina Calibration
    Public XYPULSES As Double 'Onk/mm
    Public XYBOYUT As Double 'mm/oran
    Public XYORAN As Double
    Public ZZPULSES As Double 'Onk/mm
    Public ZZBOYUT As Double 'mm/oran
    Public ZZORAN As Double 'Selindir Hizi
    '----------------------------------------

    Public serinokopyala As String

    'Modbus Client Server
    ' List storing all connected devices.
    Private _Listener As TcpListener
    Private _ConnectionMonitor As Task
    '----------------------------------------

    'Makinenin x,y,z pozisyonlarini tutar
    Public machine() As Double
    Public simulationonoff As Boolean

    Public harf As String

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label28 As Label
    Friend WithEvents txtYAynaMerkezi As TextBox
    Friend WithEvents txtXAynaMerkezi As TextBox
End Class
