Imports System.IO
Public Class Form_Acquired_Histo

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SaveFileDialog1.Filter = "Comma Seperated Values (*.csv)|*.csv|All Files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SaveFileDialog1.CheckPathExists Then
                ' The False argument overwrites, so saving to an existing file, once the dialog's
                ' overwrite prompt is confirmed, replaces what the file held.
                Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False)
                objWriter.WriteLine(Text_Acqired_Histo.Text)
                objWriter.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the same CSV text that the save button writes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Text_Acqired_Histo.Text <> "" Then My.Computer.Clipboard.SetText(Text_Acqired_Histo.Text)
    End Sub
End Class
