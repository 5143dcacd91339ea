' Helper routines for the Triscam form, all working directly on that form's controls. They draw a
' red cross marker on PictureBox1 from the lblX and lblY values, list font file names in a combo
' box, and read the first sheet of an Excel workbook into a DataTable. They also copy a grid row
' into cText items when Enter is pressed in the search box, and save and restore checkbox states
' and textbox texts in the per-user VB settings store. Option Compare Text makes every `=` on
' strings here case-insensitive, including the grid search.
Option Compare Text

Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Data.OleDb

Module Module1


    ''' <summary>
    ''' Builds a fresh bitmap the size of PictureBox1 and draws a 20-pixel cross on it. Any error,
    ''' such as non-numeric label text, is swallowed and leaves the previous image shown.
    ''' </summary>
    Function Kafa_Pozisyonu()

        Try

            Dim ekran As New Bitmap(Triscam.PictureBox1.Width, Triscam.PictureBox1.Height)

            Dim grafik As Graphics = Graphics.FromImage(ekran)

            Dim kalem As New Pen(Color.Red, 3)

            ' Both coordinates scale by the box height, so a label value of 25 on a 200-pixel-high
            ' box gives 50 pixels.
            Dim x As Double = Triscam.lblX.Text * Triscam.PictureBox1.Height / 100

            Dim y As Double = Triscam.lblY.Text * Triscam.PictureBox1.Height / 100

            ' The Y value is negated, so lblY = -50 on a 200-pixel box gives y = -100 and the
            ' cross is centred on row 100.
            Dim p1 As New Point(x - 10, y * -1)

            Dim p2 As New Point(x + 10, y * -1)

            Dim p3 As New Point(x, (y * -1) - 10)

            Dim p4 As New Point(x, (y * -1) + 10)

            grafik.DrawLine(kalem, p1, p2)

            grafik.DrawLine(kalem, p3, p4)

            ekran.MakeTransparent()

            grafik.Dispose()
            kalem.Dispose()
            ' The new image is assigned before the old one is disposed, so the box never shows a
            ' disposed bitmap, and each call frees the previous one.
            Dim eski As Image = Triscam.PictureBox1.Image
            Triscam.PictureBox1.Image = ekran
            If eski IsNot Nothing Then eski.Dispose()

            Triscam.PictureBox1.Refresh()

        Catch
        End Try

    End Function
    Sub fontCagir(cboxfont As ComboBox)

        ' Reads every file in the fonts folder beside the executable. Items are appended without
        ' clearing, so a second call adds duplicates.
        Dim fonts() As String = Directory.GetFiles(My.Application.Info.DirectoryPath & "\fonts")
        For Each font As String In fonts
            cboxfont.Items.Add(Path.GetFileNameWithoutExtension(font))
        Next
    End Sub
    ''' <summary>
    ''' Returns Nothing if the sheet name is blank. On any error it shows the message and returns an
    ''' empty DataTable.
    ''' </summary>
    Public Function ImportExceltoDatatable(ByVal filepath As String) As DataTable

        Dim dt As New DataTable
        Try
            Dim ds As New DataSet

            ' HDR=YES reads the first sheet row as column names. The ACE 12.0 OLE DB provider must
            ' be installed.
            ' The connection is closed on every way out, so the workbook is not left locked.
            Using oleconn As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & filepath & ";Extended Properties=""Excel 12.0;HDR=YES;""")
                oleconn.Open()
                ' Takes the first entry in the provider's table list. A workbook with no entries
                ' throws here and ends in the catch block.
                Dim sheetName = oleconn.GetSchema("Tables").Rows(0)("TABLE_NAME")
                If sheetName = "" Then
                    MsgBox("Aktif Sayfa Yok")
                    Return Nothing
                End If
                Dim sql = String.Format("SELECT * FROM [{0}]", sheetName)
                Dim da As New OleDbDataAdapter(sql, oleconn)

                da.Fill(ds)

                dt = ds.Tables(0)
                Return dt
            End Using

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Return dt
        End Try

    End Function

#Region "MODULLER"

#Region "EKRAN KAYDET"

    ''' <summary>
    ''' Acts only on Enter and returns no value. It scans column 0 of the grid for the text in
    ''' txtsearch.
    ''' </summary>
    Public Function degerara(e As System.Windows.Forms.KeyEventArgs, ByVal textlist As List(Of cText))

        If e.KeyCode = Keys.Enter Then

            Dim i As Integer = 0

            While i <= Triscam.DataGridView1.RowCount - 1

                ' This check runs before the comparison, so the last grid row is never compared.
                ' With 5 rows, only rows 0 to 3 are searched.
                If (i + 1 = Triscam.DataGridView1.RowCount) Then

                    MsgBox("Data Bulunamadı")

                    Triscam.txtsearch.Text = ""

                    Exit Function

                End If


                If Triscam.DataGridView1.Rows(i).Cells(0).Value.ToString = Triscam.txtsearch.Text Then

                    Exit While

                End If

                i += 1

            End While

            ' Column 0 holds the search key, so the first cText gets column 1, the second gets
            ' column 2, and so on.
            Dim k As Byte = 1

            For Each txt As cText In textlist

                txt.ytext = Triscam.DataGridView1.Rows(i).Cells(k).Value.ToString
                k += 1

            Next

        End If

    End Function

#Region "SAVESETTING EKRAN KAYDET ve YUKLE"
    ''' <summary>
    ''' CheckState values are stored as their numeric text under the "Triscam" application name.
    ''' </summary>
    Public Sub Ekranı_Kaydet()

        Call SaveSetting("Triscam", "checkbox", "checkbox1", Triscam.CheckBox1.CheckState)
        Call SaveSetting("Triscam", "checkbox", "checkbox2", Triscam.CheckBox2.CheckState)
        Call SaveSetting("Triscam", "checkbox", "checkbox3", Triscam.CheckBox3.CheckState)
        Call SaveSetting("Triscam", "checkbox", "checkbox4", Triscam.CheckBox4.CheckState)
        Call SaveSetting("Triscam", "checkbox", "checkbox5", Triscam.CheckBox5.CheckState)
        Call SaveSetting("Triscam", "checkbox", "checkbox6", Triscam.CheckBox6.CheckState)

        Call SaveSetting("Triscam", "textboxes", "txtSayilan", Triscam.txtSayilan.Text)
        Call SaveSetting("Triscam", "textboxes", "txtHedef", Triscam.txtHedef.Text)
        Call SaveSetting("Triscam", "textboxes", "txtSure", Triscam.txtSure.Text)
        Call SaveSetting("Triscam", "textboxes", "txtXAynaMerkezi", Triscam.txtXAynaMerkezi.Text)
        Call SaveSetting("Triscam", "textboxes", "txtYAynaMerkezi", Triscam.txtYAynaMerkezi.Text)
    End Sub

    ''' <summary>
    ''' GetSetting returns a string, which is converted back to CheckState when assigned.
    ''' </summary>
    Public Sub Ekranı_Yukle()

        ' A key that was never saved keeps the control's current state or text.
        Triscam.CheckBox1.CheckState = GetSetting("Triscam", "checkbox", "checkbox1", Triscam.CheckBox1.CheckState)
        Triscam.CheckBox2.CheckState = GetSetting("Triscam", "checkbox", "checkbox2", Triscam.CheckBox2.CheckState)
        Triscam.CheckBox3.CheckState = GetSetting("Triscam", "checkbox", "checkbox3", Triscam.CheckBox3.CheckState)
        Triscam.CheckBox4.CheckState = GetSetting("Triscam", "checkbox", "checkbox4", Triscam.CheckBox4.CheckState)
        Triscam.CheckBox5.CheckState = GetSetting("Triscam", "checkbox", "checkbox5", Triscam.CheckBox5.CheckState)
        Triscam.CheckBox6.CheckState = GetSetting("Triscam", "checkbox", "checkbox6", Triscam.CheckBox6.CheckState)

        Triscam.txtSayilan.Text = GetSetting("Triscam", "textboxes", "txtSayilan", Triscam.txtSayilan.Text)
        Triscam.txtHedef.Text = GetSetting("Triscam", "textboxes", "txtHedef", Triscam.txtHedef.Text)
        Triscam.txtSure.Text = GetSetting("Triscam", "textboxes", "txtSure", Triscam.txtSure.Text)
        Triscam.txtXAynaMerkezi.Text = GetSetting("Triscam", "textboxes", "txtXAynaMerkezi", Triscam.txtXAynaMerkezi.Text)
        Triscam.txtYAynaMerkezi.Text = GetSetting("Triscam", "textboxes", "txtYAynaMerkezi", Triscam.txtYAynaMerkezi.Text)
    End Sub
#End Region

#End Region

#End Region

End Module
