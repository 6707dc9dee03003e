<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Acquired_Histo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series24 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series25 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series26 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series27 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series28 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series29 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series31 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series32 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series33 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Chart_Acquired_Histo = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Text_Acqired_Histo = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.Chart_Acquired_Histo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart_Acquired_Histo
        '
        Me.Chart_Acquired_Histo.BackColor = System.Drawing.Color.Gray
        Me.Chart_Acquired_Histo.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        ChartArea2.Name = "ChartArea1"
        Me.Chart_Acquired_Histo.ChartAreas.Add(ChartArea2)
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Legend1"
        Me.Chart_Acquired_Histo.Legends.Add(Legend2)
        Me.Chart_Acquired_Histo.Location = New System.Drawing.Point(281, 8)
        Me.Chart_Acquired_Histo.Name = "Chart_Acquired_Histo"
        Series18.ChartArea = "ChartArea1"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series18.Legend = "Legend1"
        Series18.Name = "Chan01"
        Series19.ChartArea = "ChartArea1"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series19.Legend = "Legend1"
        Series19.Name = "Chan02"
        Series20.ChartArea = "ChartArea1"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series20.Legend = "Legend1"
        Series20.Name = "Chan03"
        Series21.ChartArea = "ChartArea1"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series21.Legend = "Legend1"
        Series21.Name = "Chan04"
        Series22.ChartArea = "ChartArea1"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series22.Legend = "Legend1"
        Series22.Name = "Chan05"
        Series23.ChartArea = "ChartArea1"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series23.Legend = "Legend1"
        Series23.Name = "Chan06"
        Series24.ChartArea = "ChartArea1"
        Series24.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series24.Legend = "Legend1"
        Series24.Name = "Chan07"
        Series25.ChartArea = "ChartArea1"
        Series25.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series25.Legend = "Legend1"
        Series25.Name = "Chan08"
        Series26.ChartArea = "ChartArea1"
        Series26.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series26.Legend = "Legend1"
        Series26.Name = "Chan09"
        Series27.ChartArea = "ChartArea1"
        Series27.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series27.Legend = "Legend1"
        Series27.Name = "Chan10"
        Series28.ChartArea = "ChartArea1"
        Series28.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series28.Legend = "Legend1"
        Series28.Name = "Chan11"
        Series29.ChartArea = "ChartArea1"
        Series29.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series29.Legend = "Legend1"
        Series29.Name = "Chan12"
        Series30.ChartArea = "ChartArea1"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series30.Legend = "Legend1"
        Series30.Name = "Chan13"
        Series31.ChartArea = "ChartArea1"
        Series31.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series31.Legend = "Legend1"
        Series31.Name = "Chan14"
        Series32.ChartArea = "ChartArea1"
        Series32.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series32.Legend = "Legend1"
        Series32.Name = "Chan15"
        Series33.ChartArea = "ChartArea1"
        Series33.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series33.Legend = "Legend1"
        Series33.Name = "Chan16"
        Me.Chart_Acquired_Histo.Series.Add(Series18)
        Me.Chart_Acquired_Histo.Series.Add(Series19)
        Me.Chart_Acquired_Histo.Series.Add(Series20)
        Me.Chart_Acquired_Histo.Series.Add(Series21)
        Me.Chart_Acquired_Histo.Series.Add(Series22)
        Me.Chart_Acquired_Histo.Series.Add(Series23)
        Me.Chart_Acquired_Histo.Series.Add(Series24)
        Me.Chart_Acquired_Histo.Series.Add(Series25)
        Me.Chart_Acquired_Histo.Series.Add(Series26)
        Me.Chart_Acquired_Histo.Series.Add(Series27)
        Me.Chart_Acquired_Histo.Series.Add(Series28)
        Me.Chart_Acquired_Histo.Series.Add(Series29)
        Me.Chart_Acquired_Histo.Series.Add(Series30)
        Me.Chart_Acquired_Histo.Series.Add(Series31)
        Me.Chart_Acquired_Histo.Series.Add(Series32)
        Me.Chart_Acquired_Histo.Series.Add(Series33)
        Me.Chart_Acquired_Histo.Size = New System.Drawing.Size(683, 541)
        Me.Chart_Acquired_Histo.TabIndex = 15
        Me.Chart_Acquired_Histo.Text = "Chart_Acquired"
        '
        'Text_Acqired_Histo
        '
        Me.Text_Acqired_Histo.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Text_Acqired_Histo.Location = New System.Drawing.Point(12, 58)
        Me.Text_Acqired_Histo.Multiline = True
        Me.Text_Acqired_Histo.Name = "Text_Acqired_Histo"
        Me.Text_Acqired_Histo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text_Acqired_Histo.Size = New System.Drawing.Size(263, 491)
        Me.Text_Acqired_Histo.TabIndex = 16
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(129, 35)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Save Data to .CSV"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label1.Location = New System.Drawing.Point(15, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Histogram Data [CSV] "
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(148, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(127, 34)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Copy Histogram Data to Clipboard"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Form_Acquired_Histo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(967, 550)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Text_Acqired_Histo)
        Me.Controls.Add(Me.Chart_Acquired_Histo)
        Me.Name = "Form_Acquired_Histo"
        Me.Text = "Histgram Acquired"
        CType(Me.Chart_Acquired_Histo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Chart_Acquired_Histo As DataVisualization.Charting.Chart
    Friend WithEvents Text_Acqired_Histo As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label1 As Label
    Friend WithEvents Button2 As Button
End Class
