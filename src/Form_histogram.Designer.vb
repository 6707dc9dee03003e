<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_histogram
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Timer_Histo = New System.Windows.Forms.Timer(Me.components)
        Me.Text_tag_display = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Numeric_Start_Chan = New System.Windows.Forms.NumericUpDown()
        Me.Text_hist_display = New System.Windows.Forms.TextBox()
        Me.Numeric_No_Bins = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Numeric_Refresh_t = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Numeric_Bin_Size = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextDisp_Bin_Size = New System.Windows.Forms.TextBox()
        Me.Chart_Histograms = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Numeric_Preview_Refresh = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Numeric_Select_Stop_Channel = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Text_Hist_wid = New System.Windows.Forms.TextBox()
        Me.Numeric_Hist_Time_Shift = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button_Acquire_Histo = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Numeric_Acq_t = New System.Windows.Forms.NumericUpDown()
        Me.Text_Acq_time_remaining = New System.Windows.Forms.TextBox()
        CType(Me.Numeric_Start_Chan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_No_Bins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_Refresh_t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_Bin_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_Histograms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_Preview_Refresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_Select_Stop_Channel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_Hist_Time_Shift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_Acq_t, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer_Histo
        '
        '
        'Text_tag_display
        '
        Me.Text_tag_display.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Text_tag_display.Location = New System.Drawing.Point(12, 24)
        Me.Text_tag_display.Multiline = True
        Me.Text_tag_display.Name = "Text_tag_display"
        Me.Text_tag_display.Size = New System.Drawing.Size(216, 143)
        Me.Text_tag_display.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Raw Time-Tag Preview"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Khaki
        Me.Label2.Location = New System.Drawing.Point(609, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Start Channel (Synch)"
        '
        'Numeric_Start_Chan
        '
        Me.Numeric_Start_Chan.Location = New System.Drawing.Point(725, 2)
        Me.Numeric_Start_Chan.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Numeric_Start_Chan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Numeric_Start_Chan.Name = "Numeric_Start_Chan"
        Me.Numeric_Start_Chan.Size = New System.Drawing.Size(46, 20)
        Me.Numeric_Start_Chan.TabIndex = 4
        Me.Numeric_Start_Chan.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Text_hist_display
        '
        Me.Text_hist_display.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Text_hist_display.Location = New System.Drawing.Point(249, 25)
        Me.Text_hist_display.Multiline = True
        Me.Text_hist_display.Name = "Text_hist_display"
        Me.Text_hist_display.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_hist_display.Size = New System.Drawing.Size(263, 431)
        Me.Text_hist_display.TabIndex = 5
        '
        'Numeric_No_Bins
        '
        Me.Numeric_No_Bins.Location = New System.Drawing.Point(99, 293)
        Me.Numeric_No_Bins.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Numeric_No_Bins.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Numeric_No_Bins.Name = "Numeric_No_Bins"
        Me.Numeric_No_Bins.Size = New System.Drawing.Size(55, 20)
        Me.Numeric_No_Bins.TabIndex = 6
        Me.Numeric_No_Bins.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(11, 298)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "No Bins"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Location = New System.Drawing.Point(246, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "CSV Histogram Preview"
        '
        'Numeric_Refresh_t
        '
        Me.Numeric_Refresh_t.Location = New System.Drawing.Point(153, 175)
        Me.Numeric_Refresh_t.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.Numeric_Refresh_t.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Numeric_Refresh_t.Name = "Numeric_Refresh_t"
        Me.Numeric_Refresh_t.Size = New System.Drawing.Size(75, 20)
        Me.Numeric_Refresh_t.TabIndex = 9
        Me.Numeric_Refresh_t.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(9, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "TT Refresh [ms]"
        '
        'Numeric_Bin_Size
        '
        Me.Numeric_Bin_Size.Location = New System.Drawing.Point(99, 262)
        Me.Numeric_Bin_Size.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Numeric_Bin_Size.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Numeric_Bin_Size.Name = "Numeric_Bin_Size"
        Me.Numeric_Bin_Size.Size = New System.Drawing.Size(55, 20)
        Me.Numeric_Bin_Size.TabIndex = 11
        Me.Numeric_Bin_Size.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Location = New System.Drawing.Point(11, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Bin Size [TTU]"
        '
        'TextDisp_Bin_Size
        '
        Me.TextDisp_Bin_Size.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TextDisp_Bin_Size.Location = New System.Drawing.Point(160, 261)
        Me.TextDisp_Bin_Size.Name = "TextDisp_Bin_Size"
        Me.TextDisp_Bin_Size.Size = New System.Drawing.Size(68, 20)
        Me.TextDisp_Bin_Size.TabIndex = 13
        Me.TextDisp_Bin_Size.Text = "0.156 ns"
        '
        'Chart_Histograms
        '
        Me.Chart_Histograms.BackColor = System.Drawing.Color.DarkGray
        Me.Chart_Histograms.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        ChartArea1.Name = "ChartArea1"
        Me.Chart_Histograms.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Chart_Histograms.Legends.Add(Legend1)
        Me.Chart_Histograms.Location = New System.Drawing.Point(518, 38)
        Me.Chart_Histograms.Name = "Chart_Histograms"
        Me.Chart_Histograms.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Excel
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Legend = "Legend1"
        Series1.Name = "Chan01"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series2.Legend = "Legend1"
        Series2.Name = "Chan02"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series3.Legend = "Legend1"
        Series3.Name = "Chan03"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series4.Legend = "Legend1"
        Series4.Name = "Chan04"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series5.Legend = "Legend1"
        Series5.Name = "Chan05"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series6.Legend = "Legend1"
        Series6.Name = "Chan06"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series7.Legend = "Legend1"
        Series7.Name = "Chan07"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series8.Legend = "Legend1"
        Series8.Name = "Chan08"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series9.Legend = "Legend1"
        Series9.Name = "Chan09"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series10.Legend = "Legend1"
        Series10.Name = "Chan10"
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series11.Legend = "Legend1"
        Series11.Name = "Chan11"
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series12.Legend = "Legend1"
        Series12.Name = "Chan12"
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series13.Legend = "Legend1"
        Series13.Name = "Chan13"
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series14.Legend = "Legend1"
        Series14.Name = "Chan14"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series15.Legend = "Legend1"
        Series15.Name = "Chan15"
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series16.Legend = "Legend1"
        Series16.Name = "Chan16"
        Me.Chart_Histograms.Series.Add(Series1)
        Me.Chart_Histograms.Series.Add(Series2)
        Me.Chart_Histograms.Series.Add(Series3)
        Me.Chart_Histograms.Series.Add(Series4)
        Me.Chart_Histograms.Series.Add(Series5)
        Me.Chart_Histograms.Series.Add(Series6)
        Me.Chart_Histograms.Series.Add(Series7)
        Me.Chart_Histograms.Series.Add(Series8)
        Me.Chart_Histograms.Series.Add(Series9)
        Me.Chart_Histograms.Series.Add(Series10)
        Me.Chart_Histograms.Series.Add(Series11)
        Me.Chart_Histograms.Series.Add(Series12)
        Me.Chart_Histograms.Series.Add(Series13)
        Me.Chart_Histograms.Series.Add(Series14)
        Me.Chart_Histograms.Series.Add(Series15)
        Me.Chart_Histograms.Series.Add(Series16)
        Me.Chart_Histograms.Size = New System.Drawing.Size(574, 418)
        Me.Chart_Histograms.TabIndex = 14
        Me.Chart_Histograms.Text = "Chart1"
        '
        'Numeric_Preview_Refresh
        '
        Me.Numeric_Preview_Refresh.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Numeric_Preview_Refresh.Location = New System.Drawing.Point(153, 199)
        Me.Numeric_Preview_Refresh.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Numeric_Preview_Refresh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Numeric_Preview_Refresh.Name = "Numeric_Preview_Refresh"
        Me.Numeric_Preview_Refresh.Size = New System.Drawing.Size(75, 20)
        Me.Numeric_Preview_Refresh.TabIndex = 17
        Me.Numeric_Preview_Refresh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Location = New System.Drawing.Point(9, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Preview Refresh [TTcycles]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Location = New System.Drawing.Point(152, 318)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Hist Width [ns]"
        '
        'Numeric_Select_Stop_Channel
        '
        Me.Numeric_Select_Stop_Channel.Location = New System.Drawing.Point(894, 19)
        Me.Numeric_Select_Stop_Channel.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Numeric_Select_Stop_Channel.Name = "Numeric_Select_Stop_Channel"
        Me.Numeric_Select_Stop_Channel.Size = New System.Drawing.Size(41, 20)
        Me.Numeric_Select_Stop_Channel.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Khaki
        Me.Label9.Location = New System.Drawing.Point(610, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(281, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Preview Hist for Certain Stop Channel # or ""0"" to select all"
        '
        'Text_Hist_wid
        '
        Me.Text_Hist_wid.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Text_Hist_wid.Location = New System.Drawing.Point(160, 292)
        Me.Text_Hist_wid.Name = "Text_Hist_wid"
        Me.Text_Hist_wid.Size = New System.Drawing.Size(68, 20)
        Me.Text_Hist_wid.TabIndex = 23
        Me.Text_Hist_wid.Text = "-"
        '
        'Numeric_Hist_Time_Shift
        '
        Me.Numeric_Hist_Time_Shift.DecimalPlaces = 2
        Me.Numeric_Hist_Time_Shift.Location = New System.Drawing.Point(139, 337)
        Me.Numeric_Hist_Time_Shift.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Numeric_Hist_Time_Shift.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.Numeric_Hist_Time_Shift.Name = "Numeric_Hist_Time_Shift"
        Me.Numeric_Hist_Time_Shift.Size = New System.Drawing.Size(89, 20)
        Me.Numeric_Hist_Time_Shift.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(31, 339)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Histogram Start [ns]"
        '
        'Button_Acquire_Histo
        '
        Me.Button_Acquire_Histo.Location = New System.Drawing.Point(12, 409)
        Me.Button_Acquire_Histo.Name = "Button_Acquire_Histo"
        Me.Button_Acquire_Histo.Size = New System.Drawing.Size(155, 43)
        Me.Button_Acquire_Histo.TabIndex = 26
        Me.Button_Acquire_Histo.Text = "Acquire Histogram"
        Me.Button_Acquire_Histo.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Location = New System.Drawing.Point(36, 385)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 13)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Acquisition time [s]"
        '
        'Numeric_Acq_t
        '
        Me.Numeric_Acq_t.DecimalPlaces = 1
        Me.Numeric_Acq_t.Location = New System.Drawing.Point(139, 383)
        Me.Numeric_Acq_t.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Numeric_Acq_t.Name = "Numeric_Acq_t"
        Me.Numeric_Acq_t.Size = New System.Drawing.Size(89, 20)
        Me.Numeric_Acq_t.TabIndex = 28
        Me.Numeric_Acq_t.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Text_Acq_time_remaining
        '
        Me.Text_Acq_time_remaining.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Text_Acq_time_remaining.Location = New System.Drawing.Point(173, 432)
        Me.Text_Acq_time_remaining.Name = "Text_Acq_time_remaining"
        Me.Text_Acq_time_remaining.Size = New System.Drawing.Size(68, 20)
        Me.Text_Acq_time_remaining.TabIndex = 29
        Me.Text_Acq_time_remaining.Text = "1.0 s"
        '
        'Form_histogram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(1104, 468)
        Me.Controls.Add(Me.Text_Acq_time_remaining)
        Me.Controls.Add(Me.Numeric_Acq_t)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button_Acquire_Histo)
        Me.Controls.Add(Me.Numeric_Hist_Time_Shift)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Text_Hist_wid)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Numeric_Select_Stop_Channel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Numeric_No_Bins)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Numeric_Start_Chan)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Numeric_Preview_Refresh)
        Me.Controls.Add(Me.Chart_Histograms)
        Me.Controls.Add(Me.TextDisp_Bin_Size)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Numeric_Bin_Size)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Numeric_Refresh_t)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Text_hist_display)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Text_tag_display)
        Me.Name = "Form_histogram"
        Me.Text = "Correlation Viewer"
        CType(Me.Numeric_Start_Chan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_No_Bins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_Refresh_t, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_Bin_Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_Histograms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_Preview_Refresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_Select_Stop_Channel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_Hist_Time_Shift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_Acq_t, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer_Histo As Timer
    Friend WithEvents Text_tag_display As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Numeric_Start_Chan As NumericUpDown
    Friend WithEvents Text_hist_display As TextBox
    Friend WithEvents Numeric_No_Bins As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Numeric_Refresh_t As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Numeric_Bin_Size As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents TextDisp_Bin_Size As TextBox
    Friend WithEvents Chart_Histograms As DataVisualization.Charting.Chart
    Friend WithEvents Numeric_Preview_Refresh As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Numeric_Select_Stop_Channel As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents Text_Hist_wid As TextBox
    Friend WithEvents Numeric_Hist_Time_Shift As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents Button_Acquire_Histo As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Numeric_Acq_t As NumericUpDown
    Friend WithEvents Text_Acq_time_remaining As TextBox
End Class
