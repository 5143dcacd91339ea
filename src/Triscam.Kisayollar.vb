' Gives the main form its keyboard and mouse shortcuts. Enter in the code boxes fills them from
' the X and Y labels, or runs the Button3 handler. A right click toggles a list entry between a
' hidden label and its normal label, then calls the PbxGcodeYarat_Click handler. Fifteen picture
' boxes each open a fixed project file under C:\PROJELER and record it as the current file.
' ModbusYaz sends one value to a Modbus register when the Modbus checkbox is on, and closing the
' form asks for confirmation. Option Compare Text makes = and <> string comparisons in this file
' case-insensitive, which affects the "LoGo" test.
Option Compare Text

Imports System.ComponentModel

Partial Public Class Triscam
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub ModbusYaz(rakam As Integer)
        ' Nothing happens unless chcboxModbus is checked. Each call creates, connects and
        ' disconnects its own client, so no connection is kept between writes.
        If chcboxModbus.Checked Then
            Try
                ' The port text is parsed with CInt. Non-numeric text throws and lands in the
                ' empty Catch, as does a refused connection, so a failed write leaves no trace.
                Dim modbus = New EasyModbus.ModbusClient(txtboxIp.Text, CInt(txtboxPort.Text))
                modbus.Connect()
                ' The target address is the number in txtboxRegister plus 30. For example, a value
                ' of 100 sends rakam to register 130.
                modbus.WriteSingleRegister(CInt(txtboxRegister.Text) + 30, rakam)
                modbus.Disconnect()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged

    End Sub

    Private Sub txtX0_TextChanged(sender As Object, e As EventArgs) Handles txtX0.TextChanged

    End Sub

    Private Sub txtkodsonu_TextChanged(sender As Object, e As EventArgs) Handles txtkodsonu.TextChanged

    End Sub

    Private Sub txtkodsonu_KeyDown(sender As Object, e As KeyEventArgs) Handles txtkodsonu.KeyDown
        ' Enter overwrites whatever was typed with the current position. For example, lblX "12.5"
        ' and lblY "3" give "X12.5 Y3". Other keys pass through unchanged.
        If e.KeyCode = Keys.Return Then
            txtkodsonu.Text = "X" & lblX.Text & " Y" & lblY.Text
        End If
    End Sub

    Private Sub txtLKodSonu_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLKodSonu.KeyDown
        If e.KeyCode = Keys.Return Then
            ' This works the same way as txtkodsonu_KeyDown, but writes into the second code box.
            txtLKodSonu.Text = "X" & lblX.Text & " Y" & lblY.Text
        End If
    End Sub

    Private Sub txtytext_KeyDown(sender As Object, e As KeyEventArgs) Handles txtytext.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Button3's handler is called directly with Nothing as its EventArgs, so it runs as if
            ' Button3 were clicked but with e set to Nothing.
            Button3_Click(Button3, Nothing)
        End If
    End Sub

    Private Sub txtytext_TextChanged(sender As Object, e As EventArgs) Handles txtytext.TextChanged

    End Sub

    Private Sub txtLKodSonu_TextChanged(sender As Object, e As EventArgs) Handles txtLKodSonu.TextChanged

    End Sub

    Private Sub cboxport_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboxport.SelectedIndexChanged

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub txttextacisi_TextChanged(sender As Object, e As EventArgs) Handles txttextacisi.TextChanged

    End Sub

    Private Sub lboxText_MouseUp(sender As Object, e As MouseEventArgs) Handles lboxText.MouseUp
        ' Only a right-button release changes the list. The call at the end of the method still
        ' runs for every button.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim ind As Integer = lboxText.SelectedIndex
            ' SelectedIndex is -1 when nothing is selected, and the list is then left unchanged.
            If ind <> -1 Then
                ' An entry that is not shown as "GİZLİ" is switched to it. Otherwise the entry
                ' gets its normal label back.
                If lboxText.Items(ind) IsNot "GİZLİ" Then
                    lboxText.Items(ind) = "GİZLİ"
                Else
                    ' The label is rebuilt from textlist at the same index, so textlist must stay
                    ' aligned with the list items. "LoGo" matches case-insensitively here, so
                    ' "logo" also gives an L label. Index 0 becomes "L1" or "T1".
                    If textlist(ind).ytext = "LoGo" Then
                        lboxText.Items(ind) = "L" & ind + 1
                    Else
                        lboxText.Items(ind) = "T" & ind + 1
                    End If
                End If
            End If
        End If
        ' This runs even with no selection or after a left click. It passes pboxGcodeYarat as the
        ' sender and Nothing as the EventArgs.
        PbxGcodeYarat_Click(pboxGcodeYarat, Nothing)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub PictureBox21_Click(sender As Object, e As EventArgs) Handles PictureBox21.Click
        ' The window title and Dosya_Adi repeat the same literal path that is passed to Open_File.
        ' Changing a slot's file therefore means editing all three strings together.
        If Not Open_File("C:\PROJELER\1PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\1PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\1PROJE.txt"
    End Sub

    Private Sub PictureBox22_Click(sender As Object, e As EventArgs) Handles PictureBox22.Click
        If Not Open_File("C:\PROJELER\2PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\2PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\2PROJE.txt"
    End Sub

    Private Sub PictureBox23_Click(sender As Object, e As EventArgs) Handles PictureBox23.Click
        If Not Open_File("C:\PROJELER\3PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\3PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\3PROJE.txt"
    End Sub

    Private Sub PictureBox24_Click(sender As Object, e As EventArgs) Handles PictureBox24.Click
        If Not Open_File("C:\PROJELER\4PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\4PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\4PROJE.txt"
    End Sub

    Private Sub PictureBox25_Click(sender As Object, e As EventArgs) Handles PictureBox25.Click
        If Not Open_File("C:\PROJELER\5PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\5PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\5PROJE.txt"
    End Sub

    Private Sub PictureBox28_Click(sender As Object, e As EventArgs) Handles PictureBox28.Click
        ' The file is opened first; the title and Dosya_Adi are set only if Open_File loads it.
        If Not Open_File("C:\PROJELER\6PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\6PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\6PROJE.txt"
    End Sub

    Private Sub PictureBox29_Click(sender As Object, e As EventArgs) Handles PictureBox29.Click
        If Not Open_File("C:\PROJELER\7PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\7PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\7PROJE.txt"
    End Sub

    ''' <summary>
    ''' PictureBox2 opens slot 8. Box numbers do not follow slot order, so match boxes to files by
    ''' these paths, not by their names.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Not Open_File("C:\PROJELER\8PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\8PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\8PROJE.txt"
    End Sub

    Private Sub PictureBox26_Click(sender As Object, e As EventArgs) Handles PictureBox26.Click
        If Not Open_File("C:\PROJELER\9PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\9PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\9PROJE.txt"
    End Sub

    Private Sub PictureBox27_Click(sender As Object, e As EventArgs) Handles PictureBox27.Click
        If Not Open_File("C:\PROJELER\10PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\10PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\10PROJE.txt"
    End Sub

    Private Sub PictureBox33_Click(sender As Object, e As EventArgs) Handles PictureBox33.Click
        If Not Open_File("C:\PROJELER\11PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\11PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\11PROJE.txt"
    End Sub

    Private Sub PictureBox34_Click(sender As Object, e As EventArgs) Handles PictureBox34.Click
        If Not Open_File("C:\PROJELER\12PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\12PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\12PROJE.txt"
    End Sub

    Private Sub PictureBox32_Click(sender As Object, e As EventArgs) Handles PictureBox32.Click
        If Not Open_File("C:\PROJELER\13PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\13PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\13PROJE.txt"
    End Sub

    Private Sub PictureBox30_Click(sender As Object, e As EventArgs) Handles PictureBox30.Click
        If Not Open_File("C:\PROJELER\14PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\14PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\14PROJE.txt"
    End Sub

    Private Sub PictureBox31_Click(sender As Object, e As EventArgs) Handles PictureBox31.Click
        If Not Open_File("C:\PROJELER\15PROJE.txt") Then Return
        Me.Text = "TRISCAM  (C:\PROJELER\15PROJE.txt)"
        Dosya_Adi = "C:\PROJELER\15PROJE.txt"
    End Sub

    ''' <summary>
    ''' This runs for each close request on this form, before the form actually closes.
    ''' </summary>
    Private Sub Triscam_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        ' The dialog offers only Yes and No. No sets e.Cancel, and the form stays open.
        Dim mesaj = MessageBox.Show(
            "Programdan Çıkılsın Mı?",
            "ÇIKIŞ ",
            MessageBoxButtons.YesNo)

        If mesaj = Windows.Forms.DialogResult.Yes Then
            ' Yes lets the close go on: the application ends with its main form, and every other
            ' open form with it.
        ElseIf mesaj = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' components is released only when disposing is True, that is on an explicit Dispose,
            ' and it is skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
