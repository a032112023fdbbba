<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistoryChart
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HistoryChart))
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.txtHistoryChartY = New System.Windows.Forms.TextBox()
        Me.prgBarHistoryCount = New System.Windows.Forms.ProgressBar()
        Me.btnResetHistoryChart = New System.Windows.Forms.Button()
        Me.cobChartTime = New System.Windows.Forms.ComboBox()
        Me.lblChartTime = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.Bisque
        Me.Chart1.BorderlineColor = System.Drawing.Color.DimGray
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderlineWidth = 2
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(5, 32)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.SmartLabelStyle.Enabled = False
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(474, 401)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'btnHide
        '
        Me.btnHide.Location = New System.Drawing.Point(340, 2)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(108, 25)
        Me.btnHide.TabIndex = 1
        Me.btnHide.Text = "Ausblenden"
        Me.ToolTip1.SetToolTip(Me.btnHide, "Wechselt zu Anzeigemeter.")
        Me.btnHide.UseVisualStyleBackColor = True
        '
        'txtHistoryChartY
        '
        Me.txtHistoryChartY.BackColor = System.Drawing.SystemColors.Menu
        Me.txtHistoryChartY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHistoryChartY.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtHistoryChartY.Location = New System.Drawing.Point(5, 2)
        Me.txtHistoryChartY.Multiline = True
        Me.txtHistoryChartY.Name = "txtHistoryChartY"
        Me.txtHistoryChartY.Size = New System.Drawing.Size(104, 29)
        Me.txtHistoryChartY.TabIndex = 4
        Me.txtHistoryChartY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'prgBarHistoryCount
        '
        Me.prgBarHistoryCount.ForeColor = System.Drawing.Color.Chartreuse
        Me.prgBarHistoryCount.Location = New System.Drawing.Point(12, 439)
        Me.prgBarHistoryCount.Name = "prgBarHistoryCount"
        Me.prgBarHistoryCount.Size = New System.Drawing.Size(404, 17)
        Me.prgBarHistoryCount.TabIndex = 5
        '
        'btnResetHistoryChart
        '
        Me.btnResetHistoryChart.Location = New System.Drawing.Point(428, 436)
        Me.btnResetHistoryChart.Name = "btnResetHistoryChart"
        Me.btnResetHistoryChart.Size = New System.Drawing.Size(47, 23)
        Me.btnResetHistoryChart.TabIndex = 6
        Me.btnResetHistoryChart.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.btnResetHistoryChart, "Setzt die Anzeige zurück.")
        Me.btnResetHistoryChart.UseVisualStyleBackColor = True
        '
        'cobChartTime
        '
        Me.cobChartTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobChartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cobChartTime.FormattingEnabled = True
        Me.cobChartTime.Items.AddRange(New Object() {"3 min", "15 min", "30 min", "1 h", "3 h", "6 h", "12 h", "24 h", "72 h", "7 Tage", "14 Tage", "28 Tage"})
        Me.cobChartTime.Location = New System.Drawing.Point(208, 3)
        Me.cobChartTime.Name = "cobChartTime"
        Me.cobChartTime.Size = New System.Drawing.Size(70, 24)
        Me.cobChartTime.TabIndex = 102
        '
        'lblChartTime
        '
        Me.lblChartTime.AutoSize = True
        Me.lblChartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChartTime.Location = New System.Drawing.Point(129, 6)
        Me.lblChartTime.Name = "lblChartTime"
        Me.lblChartTime.Size = New System.Drawing.Size(71, 16)
        Me.lblChartTime.TabIndex = 103
        Me.lblChartTime.Text = "Grafik Zeit:"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Digalox"
        '
        'HistoryChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 485)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblChartTime)
        Me.Controls.Add(Me.cobChartTime)
        Me.Controls.Add(Me.btnResetHistoryChart)
        Me.Controls.Add(Me.prgBarHistoryCount)
        Me.Controls.Add(Me.txtHistoryChartY)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.Chart1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HistoryChart"
        Me.Text = "History Grafik"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents txtHistoryChartY As System.Windows.Forms.TextBox
    Friend WithEvents prgBarHistoryCount As System.Windows.Forms.ProgressBar
    Friend WithEvents btnResetHistoryChart As System.Windows.Forms.Button
    Friend WithEvents cobChartTime As System.Windows.Forms.ComboBox
    Friend WithEvents lblChartTime As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
