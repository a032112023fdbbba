<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Konfiguration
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
        Me.lblAlarm1Start = New System.Windows.Forms.Label()
        Me.cobAlarm1Start = New System.Windows.Forms.ComboBox()
        Me.mtbThreshold1Start = New System.Windows.Forms.MaskedTextBox()
        Me.lblAlarm1Stop = New System.Windows.Forms.Label()
        Me.cobAlarm1Stop = New System.Windows.Forms.ComboBox()
        Me.mtbThreshold1Stop = New System.Windows.Forms.MaskedTextBox()
        Me.lblAlarm2Start = New System.Windows.Forms.Label()
        Me.cobAlarm2Start = New System.Windows.Forms.ComboBox()
        Me.mtbThreshold2Start = New System.Windows.Forms.MaskedTextBox()
        Me.lblAlarm2Stop = New System.Windows.Forms.Label()
        Me.cobAlarm2Stop = New System.Windows.Forms.ComboBox()
        Me.mtbThreshold2Stop = New System.Windows.Forms.MaskedTextBox()
        Me.lblChartTime = New System.Windows.Forms.Label()
        Me.cobChartTime = New System.Windows.Forms.ComboBox()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblAlarm1Start
        '
        Me.lblAlarm1Start.AutoSize = True
        Me.lblAlarm1Start.Location = New System.Drawing.Point(12, 15)
        Me.lblAlarm1Start.Name = "lblAlarm1Start"
        Me.lblAlarm1Start.Size = New System.Drawing.Size(75, 13)
        Me.lblAlarm1Start.TabIndex = 1
        Me.lblAlarm1Start.Text = "Alarm 1 Start:"
        '
        'cobAlarm1Start
        '
        Me.cobAlarm1Start.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobAlarm1Start.FormattingEnabled = True
        Me.cobAlarm1Start.Items.AddRange(New Object() {"OFF", "ON <=", "ON >="})
        Me.cobAlarm1Start.Location = New System.Drawing.Point(100, 12)
        Me.cobAlarm1Start.Name = "cobAlarm1Start"
        Me.cobAlarm1Start.Size = New System.Drawing.Size(70, 21)
        Me.cobAlarm1Start.TabIndex = 2
        Me.cobAlarm1Start.Text = "OFF"
        '
        'mtbThreshold1Start
        '
        Me.mtbThreshold1Start.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.Strom.My.MySettings.Default, "txtThreshold1Start", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.mtbThreshold1Start.Location = New System.Drawing.Point(180, 12)
        Me.mtbThreshold1Start.Name = "mtbThreshold1Start"
        Me.mtbThreshold1Start.Size = New System.Drawing.Size(60, 20)
        Me.mtbThreshold1Start.TabIndex = 3
        '
        'lblAlarm1Stop
        '
        Me.lblAlarm1Stop.AutoSize = True
        Me.lblAlarm1Stop.Location = New System.Drawing.Point(12, 42)
        Me.lblAlarm1Stop.Name = "lblAlarm1Stop"
        Me.lblAlarm1Stop.Size = New System.Drawing.Size(75, 13)
        Me.lblAlarm1Stop.TabIndex = 4
        Me.lblAlarm1Stop.Text = "Alarm 1 Stop:"
        '
        'cobAlarm1Stop
        '
        Me.cobAlarm1Stop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobAlarm1Stop.FormattingEnabled = True
        Me.cobAlarm1Stop.Items.AddRange(New Object() {"OFF", "ON <=", "ON >="})
        Me.cobAlarm1Stop.Location = New System.Drawing.Point(100, 39)
        Me.cobAlarm1Stop.Name = "cobAlarm1Stop"
        Me.cobAlarm1Stop.Size = New System.Drawing.Size(70, 21)
        Me.cobAlarm1Stop.TabIndex = 5
        Me.cobAlarm1Stop.Text = "OFF"
        '
        'mtbThreshold1Stop
        '
        Me.mtbThreshold1Stop.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.Strom.My.MySettings.Default, "txtThreshold1Stop", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.mtbThreshold1Stop.Location = New System.Drawing.Point(180, 39)
        Me.mtbThreshold1Stop.Name = "mtbThreshold1Stop"
        Me.mtbThreshold1Stop.Size = New System.Drawing.Size(60, 20)
        Me.mtbThreshold1Stop.TabIndex = 6
        '
        'lblAlarm2Start
        '
        Me.lblAlarm2Start.AutoSize = True
        Me.lblAlarm2Start.Location = New System.Drawing.Point(12, 69)
        Me.lblAlarm2Start.Name = "lblAlarm2Start"
        Me.lblAlarm2Start.Size = New System.Drawing.Size(75, 13)
        Me.lblAlarm2Start.TabIndex = 7
        Me.lblAlarm2Start.Text = "Alarm 2 Start:"
        '
        'cobAlarm2Start
        '
        Me.cobAlarm2Start.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobAlarm2Start.FormattingEnabled = True
        Me.cobAlarm2Start.Items.AddRange(New Object() {"OFF", "ON <=", "ON >="})
        Me.cobAlarm2Start.Location = New System.Drawing.Point(100, 66)
        Me.cobAlarm2Start.Name = "cobAlarm2Start"
        Me.cobAlarm2Start.Size = New System.Drawing.Size(70, 21)
        Me.cobAlarm2Start.TabIndex = 8
        Me.cobAlarm2Start.Text = "OFF"
        '
        'mtbThreshold2Start
        '
        Me.mtbThreshold2Start.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.Strom.My.MySettings.Default, "txtThreshold2Start", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.mtbThreshold2Start.Location = New System.Drawing.Point(180, 66)
        Me.mtbThreshold2Start.Name = "mtbThreshold2Start"
        Me.mtbThreshold2Start.Size = New System.Drawing.Size(60, 20)
        Me.mtbThreshold2Start.TabIndex = 9
        '
        'lblAlarm2Stop
        '
        Me.lblAlarm2Stop.AutoSize = True
        Me.lblAlarm2Stop.Location = New System.Drawing.Point(12, 96)
        Me.lblAlarm2Stop.Name = "lblAlarm2Stop"
        Me.lblAlarm2Stop.Size = New System.Drawing.Size(75, 13)
        Me.lblAlarm2Stop.TabIndex = 10
        Me.lblAlarm2Stop.Text = "Alarm 2 Stop:"
        '
        'cobAlarm2Stop
        '
        Me.cobAlarm2Stop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobAlarm2Stop.FormattingEnabled = True
        Me.cobAlarm2Stop.Items.AddRange(New Object() {"OFF", "ON <=", "ON >="})
        Me.cobAlarm2Stop.Location = New System.Drawing.Point(100, 93)
        Me.cobAlarm2Stop.Name = "cobAlarm2Stop"
        Me.cobAlarm2Stop.Size = New System.Drawing.Size(70, 21)
        Me.cobAlarm2Stop.TabIndex = 11
        Me.cobAlarm2Stop.Text = "OFF"
        '
        'mtbThreshold2Stop
        '
        Me.mtbThreshold2Stop.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.Strom.My.MySettings.Default, "txtThreshold2Stop", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.mtbThreshold2Stop.Location = New System.Drawing.Point(180, 93)
        Me.mtbThreshold2Stop.Name = "mtbThreshold2Stop"
        Me.mtbThreshold2Stop.Size = New System.Drawing.Size(60, 20)
        Me.mtbThreshold2Stop.TabIndex = 12
        '
        'lblChartTime
        '
        Me.lblChartTime.AutoSize = True
        Me.lblChartTime.Location = New System.Drawing.Point(12, 123)
        Me.lblChartTime.Name = "lblChartTime"
        Me.lblChartTime.Size = New System.Drawing.Size(60, 13)
        Me.lblChartTime.TabIndex = 13
        Me.lblChartTime.Text = "Grafik Zeit:"
        '
        'cobChartTime
        '
        Me.cobChartTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobChartTime.FormattingEnabled = True
        Me.cobChartTime.Items.AddRange(New Object() {"3 min", "15 min", "30 min", "1 h", "3 h", "6 h", "12 h", "24 h", "72 h", "7 Tage", "14 Tage", "28 Tage"})
        Me.cobChartTime.Location = New System.Drawing.Point(100, 120)
        Me.cobChartTime.Name = "cobChartTime"
        Me.cobChartTime.Size = New System.Drawing.Size(70, 21)
        Me.cobChartTime.TabIndex = 14
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.Location = New System.Drawing.Point(12, 150)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(396, 400)
        Me.PropertyGrid1.TabIndex = 15
        Me.PropertyGrid1.ToolbarVisible = False
        '
        'btnHide
        '
        Me.btnHide.Location = New System.Drawing.Point(300, 10)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(108, 25)
        Me.btnHide.TabIndex = 16
        Me.btnHide.Text = "Ausblenden"
        Me.btnHide.UseVisualStyleBackColor = True
        '
        'Konfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAlarm1Start)
        Me.Controls.Add(Me.cobAlarm1Start)
        Me.Controls.Add(Me.mtbThreshold1Start)
        Me.Controls.Add(Me.lblAlarm1Stop)
        Me.Controls.Add(Me.cobAlarm1Stop)
        Me.Controls.Add(Me.mtbThreshold1Stop)
        Me.Controls.Add(Me.lblAlarm2Start)
        Me.Controls.Add(Me.cobAlarm2Start)
        Me.Controls.Add(Me.mtbThreshold2Start)
        Me.Controls.Add(Me.lblAlarm2Stop)
        Me.Controls.Add(Me.cobAlarm2Stop)
        Me.Controls.Add(Me.mtbThreshold2Stop)
        Me.Controls.Add(Me.lblChartTime)
        Me.Controls.Add(Me.cobChartTime)
        Me.Controls.Add(Me.PropertyGrid1)
        Me.Controls.Add(Me.btnHide)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Konfiguration"
        Me.Text = "Konfiguration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAlarm1Start As System.Windows.Forms.Label
    Friend WithEvents cobAlarm1Start As System.Windows.Forms.ComboBox
    Friend WithEvents mtbThreshold1Start As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblAlarm1Stop As System.Windows.Forms.Label
    Friend WithEvents cobAlarm1Stop As System.Windows.Forms.ComboBox
    Friend WithEvents mtbThreshold1Stop As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblAlarm2Start As System.Windows.Forms.Label
    Friend WithEvents cobAlarm2Start As System.Windows.Forms.ComboBox
    Friend WithEvents mtbThreshold2Start As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblAlarm2Stop As System.Windows.Forms.Label
    Friend WithEvents cobAlarm2Stop As System.Windows.Forms.ComboBox
    Friend WithEvents mtbThreshold2Stop As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblChartTime As System.Windows.Forms.Label
    Friend WithEvents cobChartTime As System.Windows.Forms.ComboBox
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents btnHide As System.Windows.Forms.Button
End Class
