Imports System.IO
Public Class Form_Acquired_Histo

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SaveFileDialog1.Filter = "Comma Seperated Values (*.csv)|*.csv|All Files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SaveFileDialog1.CheckPathExists Then
                ' The True argument appends, so saving to an existing file adds this text after
                ' what the file already holds.
                Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, True)
                objWriter.WriteLine(Text_Acqired_Histo.Text)
                objWriter.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the same CSV text that the save button writes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Clipboard.SetText(Text_Acqired_Histo.Text)
    End Sub
End Class
