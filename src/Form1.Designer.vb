<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.AquaGauge1 = New AquaControls.AquaGauge()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.txtDialValueMinD = New System.Windows.Forms.TextBox()
        Me.txtDialValueMaxD = New System.Windows.Forms.TextBox()
        Me.BtnDialValueReset = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnChart = New System.Windows.Forms.Button()
        Me.ppLEDError = New System.Windows.Forms.PictureBox()
        Me.ppLEDoff = New System.Windows.Forms.PictureBox()
        Me.ppLEDon = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ppLEDError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ppLEDoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ppLEDon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 19200
        Me.SerialPort1.PortName = "COM12"
        '
        'AquaGauge1
        '
        Me.AquaGauge1.BackColor = System.Drawing.Color.Transparent
        Me.AquaGauge1.DecimalPlaces = 0
        Me.AquaGauge1.DialAlpha = 255
        Me.AquaGauge1.DialBorderColor = System.Drawing.Color.SlateGray
        Me.AquaGauge1.DialColor = System.Drawing.Color.Black
        Me.AquaGauge1.DialText = Nothing
        Me.AquaGauge1.DialTextColor = System.Drawing.Color.DodgerBlue
        Me.AquaGauge1.DialTextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AquaGauge1.DialTextVOffset = 0
        Me.AquaGauge1.DigitalValue = 0!
        Me.AquaGauge1.DigitalValueBackAlpha = 1
        Me.AquaGauge1.DigitalValueBackColor = System.Drawing.Color.White
        Me.AquaGauge1.DigitalValueColor = System.Drawing.Color.White
        Me.AquaGauge1.DigitalValueDecimalPlaces = 0
        Me.AquaGauge1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AquaGauge1.Glossiness = 40!
        Me.AquaGauge1.Location = New System.Drawing.Point(0, 0)
        Me.AquaGauge1.MaxValue = 100!
        Me.AquaGauge1.MinValue = 0!
        Me.AquaGauge1.Name = "AquaGauge1"
        Me.AquaGauge1.PointerColor = System.Drawing.Color.Black
        Me.AquaGauge1.RimAlpha = 255
        Me.AquaGauge1.RimColor = System.Drawing.Color.Gold
        Me.AquaGauge1.ScaleColor = System.Drawing.Color.Gold
        Me.AquaGauge1.ScaleFontSizeDivider = 22
        Me.AquaGauge1.Size = New System.Drawing.Size(632, 632)
        Me.AquaGauge1.TabIndex = 1
        Me.AquaGauge1.Threshold1Color = System.Drawing.Color.LawnGreen
        Me.AquaGauge1.Threshold1Start = 0!
        Me.AquaGauge1.Threshold1Stop = 0!
        Me.AquaGauge1.Threshold2Color = System.Drawing.Color.Red
        Me.AquaGauge1.Threshold2Start = 0!
        Me.AquaGauge1.Threshold2Stop = 0!
        Me.AquaGauge1.Value = 0!
        Me.AquaGauge1.ValueToDigital = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtStatus.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtStatus.Location = New System.Drawing.Point(0, 647)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(632, 20)
        Me.txtStatus.TabIndex = 17
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'txtDialValueMinD
        '
        Me.txtDialValueMinD.BackColor = System.Drawing.Color.Honeydew
        Me.txtDialValueMinD.Location = New System.Drawing.Point(1, 1)
        Me.txtDialValueMinD.Name = "txtDialValueMinD"
        Me.txtDialValueMinD.ReadOnly = True
        Me.txtDialValueMinD.Size = New System.Drawing.Size(44, 20)
        Me.txtDialValueMinD.TabIndex = 27
        Me.txtDialValueMinD.Text = "0"
        Me.txtDialValueMinD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtDialValueMinD, "minimaler Wert")
        '
        'txtDialValueMaxD
        '
        Me.txtDialValueMaxD.BackColor = System.Drawing.Color.MistyRose
        Me.txtDialValueMaxD.Location = New System.Drawing.Point(47, 1)
        Me.txtDialValueMaxD.Name = "txtDialValueMaxD"
        Me.txtDialValueMaxD.ReadOnly = True
        Me.txtDialValueMaxD.Size = New System.Drawing.Size(44, 20)
        Me.txtDialValueMaxD.TabIndex = 28
        Me.txtDialValueMaxD.Text = "0"
        Me.txtDialValueMaxD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtDialValueMaxD, "maximaler Wert")
        '
        'BtnDialValueReset
        '
        Me.BtnDialValueReset.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDialValueReset.Location = New System.Drawing.Point(93, 1)
        Me.BtnDialValueReset.Name = "BtnDialValueReset"
        Me.BtnDialValueReset.Size = New System.Drawing.Size(19, 21)
        Me.BtnDialValueReset.TabIndex = 26
        Me.BtnDialValueReset.Text = "R"
        Me.ToolTip1.SetToolTip(Me.BtnDialValueReset, "Zurücksetzen von maximalem und minimalem Wert.")
        Me.BtnDialValueReset.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(47, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(21, 23)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "K"
        Me.ToolTip1.SetToolTip(Me.Button1, "Anzeige der Konfigurationsseite")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnChart
        '
        Me.btnChart.Image = My.Resources.Resources.Chart
        Me.btnChart.Location = New System.Drawing.Point(1, 23)
        Me.btnChart.Name = "btnChart"
        Me.btnChart.Size = New System.Drawing.Size(43, 38)
        Me.btnChart.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btnChart, "Anzeige der grafischen Seite")
        Me.btnChart.UseVisualStyleBackColor = True
        '
        'ppLEDError
        '
        Me.ppLEDError.Image = My.Resources.Resources.LEDError1
        Me.ppLEDError.Location = New System.Drawing.Point(0, 92)
        Me.ppLEDError.Name = "ppLEDError"
        Me.ppLEDError.Size = New System.Drawing.Size(20, 20)
        Me.ppLEDError.TabIndex = 20
        Me.ppLEDError.TabStop = False
        Me.ppLEDError.Visible = False
        '
        'ppLEDoff
        '
        Me.ppLEDoff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ppLEDoff.Image = My.Resources.Resources.LEDoff1
        Me.ppLEDoff.Location = New System.Drawing.Point(24, 66)
        Me.ppLEDoff.Name = "ppLEDoff"
        Me.ppLEDoff.Size = New System.Drawing.Size(20, 20)
        Me.ppLEDoff.TabIndex = 8
        Me.ppLEDoff.TabStop = False
        Me.ppLEDoff.Visible = False
        '
        'ppLEDon
        '
        Me.ppLEDon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ppLEDon.Image = My.Resources.Resources.LEDon1
        Me.ppLEDon.Location = New System.Drawing.Point(1, 66)
        Me.ppLEDon.Name = "ppLEDon"
        Me.ppLEDon.Size = New System.Drawing.Size(20, 20)
        Me.ppLEDon.TabIndex = 6
        Me.ppLEDon.TabStop = False
        Me.ppLEDon.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Digalox"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(632, 667)
        Me.Controls.Add(Me.ppLEDError)
        Me.Controls.Add(Me.btnChart)
        Me.Controls.Add(Me.ppLEDon)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtDialValueMaxD)
        Me.Controls.Add(Me.txtDialValueMinD)
        Me.Controls.Add(Me.BtnDialValueReset)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.ppLEDoff)
        Me.Controls.Add(Me.AquaGauge1)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(360, 400)
        Me.Name = "Form1"
        Me.Text = "Digalox"
        CType(Me.ppLEDError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ppLEDoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ppLEDon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents AquaGauge1 As AquaControls.AquaGauge
    Friend WithEvents ppLEDon As System.Windows.Forms.PictureBox
    Friend WithEvents ppLEDoff As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ppLEDError As System.Windows.Forms.PictureBox
    Friend WithEvents btnChart As System.Windows.Forms.Button
    Friend WithEvents BtnDialValueReset As System.Windows.Forms.Button
    Friend WithEvents txtDialValueMinD As System.Windows.Forms.TextBox
    Friend WithEvents txtDialValueMaxD As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
