''' <summary>
''' Builds per-channel time-difference histograms from tags read off Form_Main's tagger. Loading
''' starts the timetag stream and the refresh timer. Each tick bins every non-start tag by its delay
''' since the latest start-channel tag into Histo, and periodically redraws the preview. An
''' acquisition armed by the button counts Acquire_time down by the tag span read, then copies the
''' histogram to Form_Acquired_Histo. The shift and start-channel controls write per-channel offsets
''' into Form_Main.Hist_time_shift and push them through adjust_delays; closing zeroes those offsets
''' and reapplies the delays.
''' </summary>
Public Class Form_histogram
    ''' <summary>
    ''' Rows are channel numbers and columns are bins; rows 1 to 16 are plotted. Counts build up
    ''' across ticks and are zeroed only as they are printed while no acquisition is running.
    ''' </summary>
    Dim Histo(16, 10000) As Integer
    ''' <summary>
    ''' TT_cycle counts ticks since the last preview redraw; time_shift is the histogram shift in
    ''' tagger units (seconds divided by Resolution).
    ''' </summary>
    Dim TT_cycle, time_shift As Integer
    Dim Acquire_histo As Boolean
    Dim Acquire_time As Double
    Private Sub Form_load(sender As Object, e As EventArgs) Handles Me.Load
        Form_Main.myTagger.StartTimetags()
        Timer_Histo.Enabled = True
        ' Width in ns is bins times bin size times Resolution times 1e9; for example 100 bins of
        ' 10 units at Resolution 1e-12 gives 1 ns.
        Text_Hist_wid.Text = Convert.ToDouble(Numeric_No_Bins.Value * Numeric_Bin_Size.Value) * Form_Main.Resolution * 10 ^ 9
    End Sub
    Private Sub Form_closing(sender As Object, e As EventArgs) Handles Me.FormClosing
        Form_Main.myTagger.StopTimetags()
        ' Clearing indices 0 to 16 leaves adjust_delays applying only the Ch_Delay values.
        For k = 0 To 16
            Form_Main.Hist_time_shift(k) = 0
        Next
        adjust_delays()
        Form_Main.mylogic.SwitchLogicMode()
        Form_Main.Timer1.Enabled = True
    End Sub

    Private Sub Timer_Histo_Tick(sender As Object, e As EventArgs) Handles Timer_Histo.Tick
        Dim SS, NewSS, TagsTotal As Integer
        Dim Tstart, timediff_tmp As Long
        ' Fresh buffers are allocated on every tick; ReadTags fills them and returns the count.
        Dim TagTime1(1000000) As Long
        Dim TagChannel1(1000000) As Byte
        Dim hist_no_bin, hist_start_chan As Decimal
        Dim hist_bin_size As Integer
        hist_no_bin = Int(Numeric_No_Bins.Value)
        hist_start_chan = Int(Numeric_Start_Chan.Value)
        hist_bin_size = Convert.ToInt32(Numeric_Bin_Size.Value)
        TagsTotal = Form_Main.myTagger.ReadTags(TagChannel1, TagTime1)
        Text_tag_display.Text = "Number of Tags Recorded:" & TagsTotal.ToString
        ' Entries 0 to 20 are listed whatever TagsTotal is.
        For k = 0 To 20
            Text_tag_display.Text = Text_tag_display.Text & vbNewLine & TagChannel1(k).ToString & vbTab & TagTime1(k).ToString
        Next
        ' Tstart is a local, so it starts at 0 on each tick and refers only to start tags within
        ' the current read.
        For SS = 0 To TagsTotal - 1
            If TagChannel1(SS) = hist_start_chan Then
                Tstart = TagTime1(SS) 'Record time of start event
            Else
                ' The division gives a Double that is rounded on assignment to Long: start 1000,
                ' tag 1250, bin size 100 gives 2.5, which rounds to bin 2, while 1350 gives 3.5,
                ' which rounds to 4.
                timediff_tmp = (TagTime1(SS) - Tstart) / hist_bin_size
                ' Bin 0, negative differences and bins at or beyond hist_no_bin are dropped.
                If timediff_tmp > 0 And timediff_tmp < hist_no_bin Then
                    Histo(TagChannel1(SS), timediff_tmp) = Histo(TagChannel1(SS), timediff_tmp) + 1
                End If
            End If
        Next
        If Acquire_histo Then
            ' Each tick subtracts the time span covered by the tags just read, converted to
            ' seconds through Resolution. A read with no tags covers no time.
            If TagsTotal > 0 Then Acquire_time = Acquire_time - ((TagTime1(TagsTotal - 1) - TagTime1(0)) * Form_Main.Resolution)
            Me.Text_Acq_time_remaining.Text = Acquire_time.ToString & " s"
            ' Once the countdown goes below zero, acquisition stops, and the accumulated histogram
            ' is plotted and printed.
            If Acquire_time < 0 Then
                Acquire_histo = False
                Button_Acquire_Histo.Text = "Acquire Histogram"
                Form_Acquired_Histo.Show()
                ' VB upper bounds are inclusive, so these arrays hold hist_no_bin + 1 entries.
                Dim Histoarray_plot(Convert.ToInt32(hist_no_bin)) As Integer
                Dim TimeArray(Convert.ToInt32(hist_no_bin)) As Double
                For k = 0 To Convert.ToInt32(hist_no_bin)
                    ' Time in seconds is (k × bin size + time_shift) × Resolution, truncated to
                    ' 1e-10 s steps; k = 3, bin size 100, no shift and Resolution 1e-12 give
                    ' 3e-10.
                    TimeArray(k) = Int((k * hist_bin_size + time_shift) * Form_Main.Resolution * 10 ^ 10) * 10 ^ -10
                Next
                ' Chart series 0 to 15 take Histo rows 1 to 16.
                For NewSS = 0 To 15
                    For k = 0 To Convert.ToInt32(hist_no_bin)
                        Histoarray_plot(k) = Histo(NewSS + 1, k)
                    Next
                    'assigns the data to the bar series
                    Form_Acquired_Histo.Chart_Acquired_Histo.Series(NewSS).Points.DataBindXY(TimeArray, Histoarray_plot)
                Next

                Dim DisplayStr As String

                DisplayStr = "Histogram taken at " & DateTime.Now.ToString & vbNewLine & "t, Ch 01, Ch 02, Ch 03, Ch 04, Ch 05, Ch 06, Ch 07, Ch 08, Ch 09, Ch 10, Ch 11, Ch 12, Ch 13, Ch 14, Ch 15, Ch 16"
                For k = 0 To Convert.ToInt32(hist_no_bin)
                    DisplayStr = DisplayStr & vbNewLine & TimeArray(k).ToString
                    For SS = 1 To 16
                        DisplayStr = DisplayStr & "," & Histo(SS, k).ToString
                        ' Acquire_histo was just set False, so every printed bin is cleared and
                        ' the next accumulation starts empty.
                        If Acquire_histo = False Then Histo(SS, k) = 0 'Clear histogram here
                    Next
                Next
                Form_Acquired_Histo.Text_Acqired_Histo.Text = DisplayStr
                Form_Acquired_Histo.Show()
            End If
        End If
        TT_cycle = TT_cycle + 1
        ' Because the test is ">" and the counter resets to 0, a refresh value of 4 redraws on
        ' every fifth tick.
        If TT_cycle > Numeric_Preview_Refresh.Value Then
            TT_cycle = 0
            Dim Histoarray_plot(Convert.ToInt32(hist_no_bin)) As Integer
            Dim TimeArray(Convert.ToInt32(hist_no_bin)) As Double
            For k = 0 To Convert.ToInt32(hist_no_bin)
                TimeArray(k) = Int((k * hist_bin_size + time_shift) * Form_Main.Resolution * 10 ^ 10) * 10 ^ -10
            Next
            For NewSS = 0 To 15
                For k = 0 To Convert.ToInt32(hist_no_bin)
                    Histoarray_plot(k) = Histo(NewSS + 1, k)
                Next
                'assigns the data to the bar series
                Chart_Histograms.Series(NewSS).Points.DataBindXY(TimeArray, Histoarray_plot)
            Next
            Dim DisplayStr As String
            DisplayStr = ("Raw Histogram:")
            For k = 0 To Convert.ToInt32(hist_no_bin)
                DisplayStr = DisplayStr & vbNewLine & TimeArray(k).ToString & ": "
                For SS = 1 To 16
                    DisplayStr = DisplayStr & "," & Histo(SS, k).ToString
                    ' Clearing happens only outside acquisition, so an acquisition keeps
                    ' accumulating across preview redraws until its own dump.
                    If Acquire_histo = False Then Histo(SS, k) = 0 'Clear histogram here
                Next
            Next
            Text_hist_display.Text = DisplayStr
        End If
    End Sub

    Private Sub Numeric_Refresh_t_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_Refresh_t.ValueChanged
        ' The timer interval is in milliseconds.
        Timer_Histo.Interval = Numeric_Refresh_t.Value
    End Sub

    Private Sub Numeric_Bin_Size_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_Bin_Size.ValueChanged
        ' Bin width in ns is Resolution times bin size times 1e9.
        TextDisp_Bin_Size.Text = (Form_Main.Resolution * Numeric_Bin_Size.Value * 10 ^ 9).ToString & " ns"
        Text_Hist_wid.Text = Convert.ToDouble(Numeric_No_Bins.Value * Numeric_Bin_Size.Value) * Form_Main.Resolution * 10 ^ 9
    End Sub

    Private Sub Numeric_No_Bins_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_No_Bins.ValueChanged
        Text_Hist_wid.Text = Convert.ToDouble(Numeric_No_Bins.Value * Numeric_Bin_Size.Value) * Form_Main.Resolution * 10 ^ 9
    End Sub

    Private Sub Numeric_Select_Stop_Channel_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_Select_Stop_Channel.ValueChanged
        ' A value of 0 shows all 16 series; any other value shows only the series whose index is
        ' that channel minus 1.
        If Numeric_Select_Stop_Channel.Value = 0 Then
            For k = 0 To 15
                Chart_Histograms.Series(k).Enabled = True
            Next
        Else
            For k = 0 To 15
                If (k + 1) = Numeric_Select_Stop_Channel.Value Then
                    Chart_Histograms.Series(k).Enabled = True
                Else
                    Chart_Histograms.Series(k).Enabled = False
                End If
            Next
        End If
    End Sub

    Private Sub Numeric_Hist_Time_Shift_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_Hist_Time_Shift.ValueChanged
        ' A shift in ns is converted to tagger units and rounded into an Integer. A positive shift
        ' delays only the start channel, while a negative one delays every other channel by its
        ' magnitude. Either way the relative offset equals the shift and no offset is negative.
        time_shift = Convert.ToDouble(Numeric_Hist_Time_Shift.Value) * 10 ^ -9 / Form_Main.Resolution
        If time_shift >= 0 Then
            For k = 0 To 17
                Form_Main.Hist_time_shift(k) = 0
            Next
            Form_Main.Hist_time_shift(Convert.ToInt32(Numeric_Start_Chan.Value)) = Math.Abs(time_shift)
        Else
            For k = 0 To 17
                Form_Main.Hist_time_shift(k) = Math.Abs(time_shift)
            Next
            Form_Main.Hist_time_shift(Convert.ToInt32(Numeric_Start_Chan.Value)) = 0
        End If
        adjust_delays()
    End Sub

    Private Sub Numeric_Start_Chan_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_Start_Chan.ValueChanged
        ' The offsets are recomputed exactly as for a shift change, so they follow the newly
        ' chosen start channel.
        time_shift = Convert.ToDouble(Numeric_Hist_Time_Shift.Value) * 10 ^ -9 / Form_Main.Resolution
        If time_shift >= 0 Then
            For k = 0 To 17
                Form_Main.Hist_time_shift(k) = 0
            Next
            Form_Main.Hist_time_shift(Convert.ToInt32(Numeric_Start_Chan.Value)) = Math.Abs(time_shift)
        Else
            For k = 0 To 17
                Form_Main.Hist_time_shift(k) = Math.Abs(time_shift)
            Next
            Form_Main.Hist_time_shift(Convert.ToInt32(Numeric_Start_Chan.Value)) = 0
        End If
        adjust_delays()
    End Sub

    ''' <summary>
    ''' Each channel's delay is its Ch_Delay in ns, converted to tagger units and floored, plus its
    ''' histogram offset, for channels 1 to No_channels.
    ''' </summary>
    Private Sub adjust_delays()
        'Adjusts delay settings of the time tagger
        For k = 1 To Form_Main.No_channels
            Dim tmp_delay As Integer
            tmp_delay = Math.Floor(Form_Main.Ch_Delay(k) * 10 ^ -9 / Form_Main.Resolution)
            tmp_delay = tmp_delay + Form_Main.Hist_time_shift(k)
            Form_Main.myTagger.SetDelay(k, tmp_delay)
        Next
    End Sub

    Private Sub Button_Acquire_Histo_Click(sender As Object, e As EventArgs) Handles Button_Acquire_Histo.Click
        ' The button caption also serves as the acquire/halt state.
        If Button_Acquire_Histo.Text = "Acquire Histogram" Then
            Button_Acquire_Histo.Text = "Acquiring... click to halt."
            Acquire_histo = True
            ' The countdown subtracts tag spans multiplied by Resolution, so this value is treated
            ' as seconds.
            Acquire_time = Numeric_Acq_t.Value
        Else
            Button_Acquire_Histo.Text = "Acquire Histogram"
            Acquire_histo = False
        End If
    End Sub


End Class
