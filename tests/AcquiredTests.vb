''' <summary>
''' Checks the acquisition path: a click on Acquire Histogram collects reads until the acquisition
''' time is used up, then shows the result window with a chart and CSV text that can be saved or
''' copied. Shared helpers drive it by firing the viewer timer one read at a time. Each read sees
''' one stop in bin 10 of channel 2, so counts equal the number of reads.
''' </summary>
Public Class AcquiredTests
    Inherits Viewer

    <Fact>
    Sub Acquiring_opens_the_histogram_with_its_chart_and_CSV_text()
        Dim lines = Acquire().Text_Acqired_Histo.Lines
        Assert.True(Acquired.Visible)
        Assert.StartsWith("Histogram taken at ", lines(0))
        Assert.Equal("t, Ch 01, Ch 02, Ch 03, Ch 04, Ch 05, Ch 06, Ch 07, Ch 08, Ch 09, Ch 10, Ch 11, Ch 12, Ch 13, Ch 14, Ch 15, Ch 16", lines(1))
        ' The 103 lines are the title, the header, 100 bins and one more line; Count indexes from
        ' the end, so bin 0 sits at index 2.
        Assert.Equal(103, lines.Length)
        Assert.Equal(11, Count(lines, 10, 2))
        ' Series are zero-based, so Series(1) is channel 2, and point 10 is bin 10.
        Assert.Equal(11, Acquired.Chart_Acquired_Histo.Series(1).Points(10).Y)
        ' The remaining time ends below zero, so the acquisition stops only once it has passed its
        ' length.
        Assert.True(Double.Parse(Histogram.Text_Acq_time_remaining.Text.Replace(" s", "")) < 0)
    End Sub

    <Fact>
    Sub Acquisition_keeps_counts_over_previews_and_clears_them_at_its_end()
        Dim viewer = Start_acquisition(0.15D)
        ' Reads 1 to 11 give the live preview 11 counts in bin 10 of channel 2.
        Assert.Equal(11, Count(Preview(), 10, 2))
        Tick(4)
        ' After 15 reads the acquired count is 15, not 4, so clearing the preview did not reset
        ' the acquisition.
        Assert.Equal(15, Count(Acquired.Text_Acqired_Histo.Lines, 10, 2))
        Assert.Equal("Acquire Histogram", viewer.Button_Acquire_Histo.Text)
        Tick(7)
        ' At its end the acquisition clears the preview. The next preview comes at tick 22 and
        ' holds only the 7 reads after tick 15.
        Assert.Equal(7, Count(viewer.Text_hist_display.Lines, 10, 2))
    End Sub

    <Fact>
    Sub A_second_click_halts_the_acquisition()
        Dim viewer = Start_acquisition(0.1D)
        Assert.Equal("Acquiring... click to halt.", viewer.Button_Acquire_Histo.Text)
        viewer.Button_Acquire_Histo.PerformClick()
        Tick(11)
        Assert.Equal("Acquire Histogram", viewer.Button_Acquire_Histo.Text)
        Assert.False(Acquired.Visible)
    End Sub

    <Fact>
    Sub A_read_without_tags_takes_no_acquisition_time()
        Open_viewer().Numeric_Acq_t.Value = 0.1D
        Histogram.Button_Acquire_Histo.PerformClick()
        Tick(1)
        ' With no tags a read spans no time, so the full 0.1 s remains.
        Assert.Equal("0.1 s", Histogram.Text_Acq_time_remaining.Text)
    End Sub

    <Fact>
    Sub Save_writes_the_CSV_text_over_the_chosen_file()
        Dim file = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, "earlier" & vbLf)
        Acquire().SaveFileDialog1.FileName = file
        Using Answer_dialogs(Function(dialog) dialog.AcceptButton)
            Acquired.Button1.PerformClick()
        End Using
        Assert.Equal(Acquired.Text_Acqired_Histo.Text & Environment.NewLine, IO.File.ReadAllText(file))
        ' The file starts with "earlier", and the text plus one newline replaces it completely.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Sub Cancel_in_the_save_dialog_writes_nothing()
        ' A fresh random name means any file found afterwards came from the click.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        Acquire().SaveFileDialog1.FileName = file
        Using Answer_dialogs(Function(dialog) dialog.CancelButton)
            Acquired.Button1.PerformClick()
        End Using
        Assert.False(IO.File.Exists(file))
    End Sub

    <Fact>
    Sub Copy_puts_the_CSV_text_on_the_clipboard()
        Acquire().Button2.PerformClick()
        Assert.Equal(Acquired.Text_Acqired_Histo.Text, Clipboard.GetText())
        Acquired.Text_Acqired_Histo.Text = ""
        ' Passes as long as copying empty text throws nothing.
        Acquired.Button2.PerformClick()
    End Sub
End Class
