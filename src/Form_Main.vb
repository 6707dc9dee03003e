Public Class Form_Main
    Public myTagger As New TimeTagger
    Public mylogic As New TimeTaggerLogic(myTagger)
    ''' <summary>
    ''' Seconds per tagger unit, read from the tagger.
    ''' </summary>
    Public Resolution As Double
    ''' <summary>
    ''' Shift in tagger units per channel, set by the Correlation Viewer.
    ''' </summary>
    Public Hist_time_shift(17) As Integer
    ''' <summary>
    ''' Delay in ns per channel, indexes 1 to 16.
    ''' </summary>
    Public Ch_Delay(16) As Double
    Public No_channels As Integer = 16

    Private Sub Form_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        Resolution = myTagger.GetResolution()
    End Sub

    Private Sub Button_Correlation_Viewer_Click(sender As Object, e As EventArgs) Handles Button_Correlation_Viewer.Click
        Timer1.Enabled = False
        Form_histogram.Show()
    End Sub
End Class
