''' <summary>
''' Checks the main window: the built program starts and stays up, Resolution comes from the tagger
''' on Load, and opening and closing the viewer switches Timer1, time tags and tagger delays.
''' </summary>
Public Class MainTests
    Inherits Viewer

    <Fact>
    Sub Start_opens_the_main_window_which_reads_the_tagger_unit()
        ' Runs the built assembly under mono as its own process; the test fails if that process
        ' exits within 5 s.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & GetType(Form_Main).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            Assert.False(program.WaitForExit(5000), "the program ended")
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
        Main.Show()
        Assert.Equal(Main.myTagger.GetResolution(), Main.Resolution)
    End Sub

    <Fact>
    Sub Opening_the_viewer_pauses_Timer1_and_starts_time_tags()
        Dim viewer = Open_viewer("1 1000", "2 1050")
        Assert.False(Main.Timer1.Enabled)
        Assert.True(viewer.Timer_Histo.Enabled)
        Assert.Equal(2, Main.myTagger.ReadTags(New Byte(1) {}, New Long(1) {}))
        ' The default 100 bins of 5 units at 156.25 ps give 78.125 ns.
        Assert.Equal("78.125", viewer.Text_Hist_wid.Text)
    End Sub

    <Fact>
    Sub Closing_the_viewer_stops_time_tags_and_leaves_Ch_Delay_alone()
        Dim viewer = Open_viewer("1 1000", "2 1050")
        Main.Ch_Delay(2) = 1 ' ns, 6 tagger units
        viewer.Numeric_Hist_Time_Shift.Value = 2
        viewer.Close()
        Assert.True(Main.Timer1.Enabled)
        ' After the close, time tags are stopped, so a read returns no tags.
        Assert.Equal(0, Main.myTagger.ReadTags(New Byte(1) {}, New Long(1) {}))

        Dim times(1) As Long
        Main.myTagger.StartTimetags()
        Main.myTagger.ReadTags(New Byte(1) {}, times)
        ' 1 ns rounds to 6 units, giving 1050 + 6. The 2 ns histogram shift was not applied, which
        ' would have added 13.
        Assert.Equal({1000L, 1056L}, times)

        Main.Button_Correlation_Viewer.PerformClick()
        ' The closed form was disposed, so My.Forms makes a new one.
        Assert.NotSame(viewer, Histogram)
        Assert.True(Histogram.Visible)
    End Sub
End Class
