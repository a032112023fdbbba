''' <summary>
''' Starts the app through App.Start, optionally changing settings first, then checks the forms in
''' App.Forms inside App.Run, after first checking the status string that Start returns.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartsWithSettingsAppliedAndReportsMissingPort()
        ' Setting txtMaxValue to 250 should show up as the gauge maximum below, while the status
        ' still reports the COM1 error.
        Dim status As String = App.Start(Sub(settings) settings.txtMaxValue = 250)
        Assert.Equal(" Status: COM Port Error: COM1", status)
        App.Run(Sub()
                    Dim form As Strom.Form1 = App.Forms.Form1
                    Assert.Equal(Strom.Form1.Programmversion, form.Text)
                    Assert.Equal(0!, form.AquaGauge1.MinValue)
                    Assert.Equal(250!, form.AquaGauge1.MaxValue)
                    ' The history chart must already exist but stay hidden after startup.
                    Assert.True(App.Forms.m_HistoryChart IsNot Nothing AndAlso Not App.Forms.m_HistoryChart.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonShowsHelpText()
        App.Start()
        App.Run(Sub()
                    ' OnHelpButtonClicked is non-public on Form, so reflection raises the
                    ' help-button click with a fresh CancelEventArgs.
                    GetType(Form).GetMethod("OnHelpButtonClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Invoke(App.Forms.Form1, {New ComponentModel.CancelEventArgs()})
                    Assert.True(App.Forms.Help.Visible)
                    Assert.Contains("Konfiguration", App.Forms.Help.TextBox1.Text)
                End Sub)
    End Sub
End Class
