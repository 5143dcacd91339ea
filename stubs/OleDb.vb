' Stand-in for the ACE OLE DB provider (Microsoft.ACE.OLEDB.12.0 through System.Data.OleDb), which
' exists only on Windows: it reads the Excel workbook named by the connection string with
' ExcelDataReader. Each sheet is a table named "<sheet>$"; its first row gives the column names.

Imports System.Data
Imports System.Data.Common
Imports ExcelDataReader

Namespace OleDb

    ''' <summary>A connection to one workbook; Open reads all its sheets.</summary>
    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly dataSource As String
        Friend ReadOnly Sheets As New List(Of List(Of Object()))
        Friend ReadOnly SheetNames As New List(Of String)

        Public Sub New(connectionString As String)
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            dataSource = CStr(builder("Data Source"))
        End Sub

        ''' <summary>Reads the workbook. Throws when the file is missing or is not a workbook.</summary>
        Public Sub Open()
            Using stream = File.OpenRead(dataSource), reader = ExcelReaderFactory.CreateReader(stream)
                Do
                    Dim rows As New List(Of Object())
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        For i = 0 To reader.FieldCount - 1
                            row(i) = reader.GetValue(i)
                        Next
                        rows.Add(row)
                    End While
                    SheetNames.Add(reader.Name)
                    Sheets.Add(rows)
                Loop While reader.NextResult()
            End Using
        End Sub

        ''' <summary>"Tables": one row a sheet, its TABLE_NAME the sheet name and "$".</summary>
        Public Function GetSchema(collectionName As String) As DataTable
            Dim tables As New DataTable(collectionName)
            tables.Columns.Add("TABLE_NAME")
            For Each name In SheetNames
                tables.Rows.Add(name & "$")
            Next
            Return tables
        End Function

        ''' <summary>Closes the connection: the sheets it read are let go.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Sheets.Clear()
            SheetNames.Clear()
        End Sub

    End Class

End Namespace

''' <summary>Fills a DataSet with the sheet a "SELECT * FROM [sheet$]" names.</summary>
Public Class OleDbDataAdapter

    Private ReadOnly selectCommandText As String
    Private ReadOnly connection As OleDb.OleDbConnection

    Public Sub New(selectCommandText As String, selectConnection As OleDb.OleDbConnection)
        Me.selectCommandText = selectCommandText
        connection = selectConnection
    End Sub

    ''' <summary>Adds the sheet as a table, the first row as column names; returns the row count.</summary>
    Public Function Fill(dataSet As DataSet) As Integer
        Dim start = selectCommandText.IndexOf("["c) + 1
        Dim name = selectCommandText.Substring(start, selectCommandText.IndexOf("]"c, start) - start)
        Dim index = connection.SheetNames.IndexOf(name.TrimEnd("$"c))
        If index < 0 Then Throw New ArgumentException("'" & name & "' is not a sheet of the workbook.")
        Dim rows = connection.Sheets(index)
        Dim table = dataSet.Tables.Add(name)
        If rows.Count = 0 Then Return 0
        For i = 0 To rows(0).Length - 1
            Dim header = If(rows(0)(i) Is Nothing, "", rows(0)(i).ToString())
            table.Columns.Add(If(header = "", "F" & (i + 1), header), GetType(Object))
        Next
        For Each row In rows.Skip(1)
            table.Rows.Add(row.Select(Function(v) If(v, DBNull.Value)).ToArray())
        Next
        Return table.Rows.Count
    End Function

End Class
