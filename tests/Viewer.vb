<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's windows as a person does and closes them after each test.
''' </summary>
Public MustInherit Class Viewer
    Implements IDisposable

    ReadOnly Tags_file As String = IO.Path.GetTempFileName()

    Protected ReadOnly Property Main As Form_Main
        Get
            Return Global.GardeVia.My.MyProject.Forms.Form_Main
        End Get
    End Property

    Protected ReadOnly Property Histogram As Form_histogram
        Get
            Return Global.GardeVia.My.MyProject.Forms.Form_histogram
        End Get
    End Property

    Protected ReadOnly Property Acquired As Form_Acquired_Histo
        Get
            Return Global.GardeVia.My.MyProject.Forms.Form_Acquired_Histo
        End Get
    End Property

    ''' <summary>
    ''' Writes the tags ("channel time") for the tagger, then opens the viewer from the main window.
    ''' </summary>
    Protected Function Open_viewer(ParamArray tags As String()) As Form_histogram
        IO.File.WriteAllLines(Tags_file, tags)
        Environment.SetEnvironmentVariable("GARDEVIA_TAGS", Tags_file)
        Main.Show()
        Main.Button_Correlation_Viewer.PerformClick()
        Return Histogram
    End Function

    ''' <summary>
    ''' Starts an acquisition from tags that span 0.01 s a read, with one stop in bin 10 of channel 2.
    ''' </summary>
    Protected Function Start_acquisition(seconds As Decimal) As Form_histogram
        Dim viewer = Open_viewer("1 1000", "2 1050", "1 64001000")
        viewer.Numeric_Acq_t.Value = seconds
        viewer.Button_Acquire_Histo.PerformClick()
        Return viewer
    End Function

    ''' <summary>
    ''' Acquires a histogram of 0.1 s, which takes 11 reads.
    ''' </summary>
    Protected Function Acquire() As Form_Acquired_Histo
        Start_acquisition(0.1D)
        Tick(11)
        Return Acquired
    End Function

    ''' <summary>
    ''' Stops the viewer's timer and raises its Tick event as the timer does, one read a tick.
    ''' </summary>
    Protected Sub Tick(times As Integer)
        Histogram.Timer_Histo.Enabled = False
        Dim on_tick = GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For k = 1 To times
            on_tick.Invoke(Histogram.Timer_Histo, {EventArgs.Empty})
        Next
    End Sub

    Protected Shared Sub Pump_until(done As Func(Of Boolean))
        Dim watch = Stopwatch.StartNew()
        While Not done()
            Assert.True(watch.ElapsedMilliseconds < 20000, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
    End Sub

    ''' <summary>
    ''' Ticks until the next CSV Histogram Preview, Preview Refresh+1 ticks, and returns its lines.
    ''' </summary>
    Protected Function Preview() As String()
        Tick(11)
        Return Histogram.Text_hist_display.Lines
    End Function

    ''' <summary>
    ''' The count of a bin and a channel in a preview or an acquired CSV of 100 bins.
    ''' </summary>
    Protected Shared Function Count(lines As String(), bin As Integer, channel As Integer) As Integer
        Return lines(lines.Length - 101 + bin).Split(","c)(channel)
    End Function

    ''' <summary>
    ''' Clicks, in each modal dialog that opens, the button that answer picks.
    ''' </summary>
    Protected Shared Function Answer_dialogs(answer As Func(Of Form, IButtonControl)) As Timer
        Dim dialog_timer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler dialog_timer.Tick, Sub()
                                          Dim dialog = Application.OpenForms(Application.OpenForms.Count - 1)
                                          If dialog.Modal Then dialog.BeginInvoke(Sub() answer(dialog).PerformClick())
                                      End Sub
        Return dialog_timer
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open_form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            open_form.Close()
        Next
        IO.File.Delete(Tags_file)
    End Sub
End Class
