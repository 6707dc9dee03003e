''' <summary>
''' Checks the correlation viewer: the raw tag listing, the live histogram built from starts and
''' stops, and how the bin, refresh, channel and shift controls change it. Defaults are 100 bins of
''' 5 tagger units. Each test writes its tags, opens the viewer and fires timer ticks by hand.
''' </summary>
Public Class ViewerTests
    Inherits Viewer

    <Fact>
    Sub Raw_preview_lists_the_count_and_the_first_21_entries()
        Dim viewer = Open_viewer("1 1000", "2 1050")
        ' The raw listing fills during the form's own message handling, so the test pumps messages
        ' until the text appears.
        Pump_until(Function() viewer.Text_tag_display.Text <> "")
        Dim lines = viewer.Text_tag_display.Lines
        Assert.Equal({"Number of Tags Recorded:2", "1" & vbTab & "1000", "2" & vbTab & "1050"}, lines.Take(3))
        Assert.Equal(22, lines.Length)
        ' Rows after the two tags show zeros, giving 22 lines: the count line plus 21 rows.
        Assert.Equal("0" & vbTab & "0", lines(21))
    End Sub

    <Fact>
    Sub Live_preview_counts_each_stop_and_clears_every_refresh_plus_one_ticks()
        Dim viewer = Open_viewer("1 1000", "2 1050", "3 1100")
        Tick(10)
        ' No preview is written before the 11th tick.
        Assert.Equal("", viewer.Text_hist_display.Text)
        Tick(1)
        Assert.Equal(11, Count(viewer.Text_hist_display.Lines, 10, 2))
        Dim lines = Preview()
        ' Channel 3 stops 100 units after the start, and 100 / 5 gives bin 20. The second preview
        ' still shows 11, so the counts were cleared in between.
        Assert.Equal(11, Count(lines, 20, 3))
        Assert.Equal(11, viewer.Chart_Histograms.Series(2).Points(20).Y)
    End Sub

    <Fact>
    Sub Stops_land_in_the_nearest_bin_from_the_latest_start_within_1_to_No_Bins_minus_1()
        Open_viewer("1 1000", "4 1002", "2 1012", "3 1013", "5 1497", "6 1500", "1 5000", "7 5050")
        Dim lines = Preview()
        Assert.Equal(11, Count(lines, 2, 2))
        Assert.Equal(11, Count(lines, 3, 3))
        ' 1002 - 1000 = 2 units rounds to bin 0, which lies outside 1 to 99, so nothing is
        ' counted.
        Assert.Equal(0, Count(lines, 0, 4))
        ' 497 units, at 99.4 bins, rounds to 99, the last bin counted; 1500 lands in bin 100,
        ' outside the range.
        Assert.Equal(11, Count(lines, 99, 5))
        Assert.Equal(0, Count(lines, 100, 6))
        ' The stop is measured from the later start at 5000: 50 units, bin 10.
        Assert.Equal(11, Count(lines, 10, 7))
    End Sub

    <Fact>
    Sub Bin_size_and_number_of_bins_show_their_widths_in_ns()
        Dim viewer = Open_viewer()
        viewer.Numeric_Bin_Size.Value = 10
        ' 10 units × 156.25 ps = 1.5625 ns; with 200 bins of that size the histogram width is
        ' 312.5 ns.
        Assert.Equal("1.5625 ns", viewer.TextDisp_Bin_Size.Text)
        viewer.Numeric_No_Bins.Value = 200
        Assert.Equal("312.5", viewer.Text_Hist_wid.Text)
    End Sub

    <Fact>
    Sub TT_refresh_sets_the_timer_interval()
        Dim viewer = Open_viewer()
        viewer.Numeric_Refresh_t.Value = 250
        Assert.Equal(250, viewer.Timer_Histo.Interval)
    End Sub

    <Fact>
    Sub Stop_channel_filter_shows_one_series_or_all()
        Dim viewer = Open_viewer()
        ' Series index channel - 1 holds the given channel.
        Dim shown = Function() Enumerable.Range(1, 16).Where(Function(channel) viewer.Chart_Histograms.Series(channel - 1).Enabled)
        viewer.Numeric_Select_Stop_Channel.Value = 3
        Assert.Equal({3}, shown())
        viewer.Numeric_Select_Stop_Channel.Value = 0
        Assert.Equal(16, shown().Count())
    End Sub

    <Fact>
    Sub Positive_histogram_start_delays_the_start_channel()
        Dim viewer = Open_viewer("1 1000", "2 1100")
        viewer.Numeric_Hist_Time_Shift.Value = 2 ' ns, 13 tagger units
        Dim lines = Preview()
        ' Delaying the start to 1013 leaves 87 units to the stop, 17.4 bins, which rounds to 17.
        Assert.Equal(11, Count(lines, 17, 2))
        Assert.Equal("2E-09: ", lines(1).Split(","c)(0))
    End Sub

    <Fact>
    Sub Negative_histogram_start_delays_every_channel_but_the_start_channel()
        Dim viewer = Open_viewer("2 1000", "1 1100")
        viewer.Numeric_Hist_Time_Shift.Value = -2
        viewer.Numeric_Start_Chan.Value = 2
        Dim lines = Preview()
        ' Stop channel 1 moves to 1113, 113 units after the start at 1000, 22.6 bins, which rounds
        ' to 23.
        Assert.Equal(11, Count(lines, 23, 1))
        Assert.Equal("-2.1E-09: ", lines(1).Split(","c)(0))
    End Sub
End Class
