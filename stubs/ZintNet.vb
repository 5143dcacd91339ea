' Stand-in for the ZintNet library: only the DataMatrix members the program calls, encoded through ZXing.Net.
Imports ZXing
Imports ZXing.Common
Imports ZXing.Datamatrix
Imports ZXing.Datamatrix.Encoder

Namespace ZintNet

    ''' <summary>Barcode kinds. Only DataMatrix is used.</summary>
    Public Enum Symbology
        DataMatrix
    End Enum

    ''' <summary>
    ''' DataMatrix symbol sizes, named rows X columns. The order follows the program's size combo box,
    ''' whose SelectedIndex is cast straight to this enum, so value = combo index.
    ''' </summary>
    Public Enum DataMatrixSize
        Automatic
        DM104X104
        DM10X10
        DM120X120
        DM12X12
        ''' <summary>The combo box lists "DM12X12" twice; this second entry means the same 12x12.</summary>
        DM12X12_2
        DM12X26
        ''' <summary>Listed as "DM 12X36" in the combo box.</summary>
        DM12X36
        DM12X64
        DM132X132
        DM144X144
        DM16X16
        DM16X36
        DM16X48
        DM16X64
        DM18X18
        DM20X20
        DM22X22
        DM24X24
        DM24X32
        DM24X40
        DM24X48
        DM24X64
        DM26X26
        DM26X40
        DM26X48
        DM26X64
        DM32X32
        DM32X36
        DM40X40
        DM44X44
        DM48X48
        DM52X52
        DM64X64
        DM72X72
        DM80X80
        DM88X88
        DM8X18
        DM8X32
        DM8X48
        DM8X64
        DM96X96
    End Enum

    ''' <summary>Makes a DataMatrix symbol and gives it back as rows of '1' and '0'.</summary>
    Public Class ZintNetLib

        ''' <summary>Symbol size for the next CreateBarcode; Automatic takes the smallest square that fits.</summary>
        Public Property DataMatrixSize As DataMatrixSize = DataMatrixSize.Automatic

        Private matrix As BitMatrix

        ''' <summary>
        ''' Encodes text as a DataMatrix of the chosen size. Throws when the text does not fit that
        ''' size, or when ZXing.Net cannot make that size at all.
        ''' </summary>
        Public Sub CreateBarcode(symbology As Symbology, text As String)
            If symbology <> Symbology.DataMatrix Then
                Throw New NotSupportedException("Only DataMatrix is supported.")
            End If

            Dim hints As New Dictionary(Of EncodeHintType, Object)
            hints(EncodeHintType.MARGIN) = 0

            Dim rows As Integer
            Dim columns As Integer
            If DataMatrixSize = DataMatrixSize.Automatic Then
                hints(EncodeHintType.DATA_MATRIX_SHAPE) = SymbolShapeHint.FORCE_SQUARE
            Else
                GetRowsAndColumns(DataMatrixSize, rows, columns)
                Dim size As New Dimension(columns, rows)
                hints(EncodeHintType.MIN_SIZE) = size
                hints(EncodeHintType.MAX_SIZE) = size
                hints(EncodeHintType.DATA_MATRIX_SHAPE) =
                    If(rows = columns, SymbolShapeHint.FORCE_SQUARE, SymbolShapeHint.FORCE_RECTANGLE)
            End If

            Dim result As BitMatrix = New DataMatrixWriter().encode(text, BarcodeFormat.DATA_MATRIX, 0, 0, hints)

            ' A size ZXing cannot make must not come back as some other size.
            If DataMatrixSize <> DataMatrixSize.Automatic AndAlso (result.Height <> rows OrElse result.Width <> columns) Then
                Throw New ArgumentException("The text does not fit a " & DataMatrixSize.ToString() & " symbol.")
            End If

            matrix = result
        End Sub

        ''' <summary>The last symbol: one line per row, '1' for a dark module and '0' for a light one, each line ending in vbLf.</summary>
        Public Overrides Function ToString() As String
            If matrix Is Nothing Then
                Return ""
            End If

            Dim sb As New StringBuilder()
            For y As Integer = 0 To matrix.Height - 1
                For x As Integer = 0 To matrix.Width - 1
                    sb.Append(If(matrix(x, y), "1"c, "0"c))
                Next
                sb.Append(vbLf)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Reads rows and columns from a name like DM12X26 (or DM12X12_2).</summary>
        Private Shared Sub GetRowsAndColumns(size As DataMatrixSize, ByRef rows As Integer, ByRef columns As Integer)
            Dim name As String = size.ToString().Substring(2)
            Dim underscore As Integer = name.IndexOf("_"c)
            If underscore >= 0 Then
                name = name.Substring(0, underscore)
            End If
            Dim parts As String() = name.Split("X"c)
            rows = Integer.Parse(parts(0))
            columns = Integer.Parse(parts(1))
        End Sub

    End Class

End Namespace
