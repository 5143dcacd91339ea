' Stand-in for the DataMatrix.net library: DmtxImageEncoder.EncodeImage only, encoded through ZXing.Net.
Imports ZXing
Imports ZXing.Common
Imports ZXing.Datamatrix
Imports ZXing.Datamatrix.Encoder

Namespace DataMatrix.net

    ''' <summary>Draws a DataMatrix symbol as a bitmap.</summary>
    Public Class DmtxImageEncoder

        Private Const ModuleSize As Integer = 5
        Private Const MarginModules As Integer = 2

        ''' <summary>
        ''' The smallest square symbol for text, black on white, 5 pixels per module, with a white
        ''' margin of 2 modules on every side.
        ''' </summary>
        Public Function EncodeImage(text As String) As Bitmap
            Dim hints As New Dictionary(Of EncodeHintType, Object)
            hints(EncodeHintType.MARGIN) = 0
            hints(EncodeHintType.DATA_MATRIX_SHAPE) = SymbolShapeHint.FORCE_SQUARE
            Dim matrix As BitMatrix = New DataMatrixWriter().encode(text, BarcodeFormat.DATA_MATRIX, 0, 0, hints)

            Dim width As Integer = (matrix.Width + 2 * MarginModules) * ModuleSize
            Dim height As Integer = (matrix.Height + 2 * MarginModules) * ModuleSize
            Dim bmp As New Bitmap(width, height, Imaging.PixelFormat.Format24bppRgb)

            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                For y As Integer = 0 To matrix.Height - 1
                    For x As Integer = 0 To matrix.Width - 1
                        If matrix(x, y) Then
                            g.FillRectangle(Brushes.Black,
                                            (x + MarginModules) * ModuleSize,
                                            (y + MarginModules) * ModuleSize,
                                            ModuleSize, ModuleSize)
                        End If
                    Next
                Next
            End Using

            Return bmp
        End Function

    End Class

End Namespace
