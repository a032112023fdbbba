''' <summary>
''' The tests open Konfiguration from Form1 in both ways, check that btnHide saves the settings, and
''' check that its alarm controls act on the readings even though the window is never shown.
''' </summary>
Public Class KonfigurationTests

    <Fact>
    Public Sub KButtonAndDoubleClickOpenIt_AusblendenSavesAndHides()
        ' The tick count gives a port name that no earlier run saved, so the Reload check below
        ' can only pass through this save.
        Dim port As String = "/tmp/port-" & Environment.TickCount
        App.Start()
        App.Run(Sub()
                    App.Forms.Form1.Button1.PerformClick()
                    Assert.True(App.Forms.Konfiguration.Visible)
                    Assert.Equal("OFF", App.Forms.Konfiguration.cobAlarm1Start.Text)
                    App.Forms.Konfiguration.Visible = False
                    ' DoubleClick cannot be raised from outside, so the protected OnDoubleClick of
                    ' the gauge is called by reflection.
                    GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Invoke(App.Forms.Form1.AquaGauge1, {EventArgs.Empty})
                    Assert.True(App.Forms.Konfiguration.Visible)
                    Strom.My.MySettings.Default.cobRS232Port = port
                    App.Forms.Konfiguration.btnHide.PerformClick()
                    Assert.False(App.Forms.Konfiguration.Visible)
                End Sub)
        Strom.My.MySettings.Default.Reload()
        Assert.Equal(port, Strom.My.MySettings.Default.cobRS232Port)
    End Sub

    <Theory>
    <InlineData("cobAlarm1Start", "mtbThreshold1Start", "ON >=", "50", " Status: ALARM Start-1")>
    <InlineData("cobAlarm2Stop", "mtbThreshold2Stop", "ON <=", "70", " Status: ALARM Stop-2")>
    Public Sub AlarmActsOnReadingsUntilSwitchedOff(alarm As String, threshold As String, mode As String, limit As String, status As String)
        Using New Device("60")
            App.Start(Sub(settings) settings.cobRS232Port = Device.Port)
            Dim standard As Color = App.Run(Function() App.Forms.Form1.BackColor)
            App.Run(Sub()
                        ' The controls are found by name, one case for each alarm. A reading of 60
                        ' is at least 50 for Start-1 and at most 70 for Stop-2, so both cases
                        ' trigger.
                        App.Forms.Konfiguration.Controls(alarm).Text = mode
                        App.Forms.Konfiguration.Controls(threshold).Text = limit
                    End Sub)
            Assert.True(App.WaitFor(Function() App.Forms.Form1.txtStatus.Text = status))
            Assert.True(App.WaitFor(Function() App.Forms.Form1.BackColor = Color.Red))
            App.Run(Sub() App.Forms.Konfiguration.Controls(alarm).Text = "OFF")
            Assert.True(App.WaitFor(Function() App.Forms.Form1.BackColor = standard))
            ' For 3 seconds no ALARM may appear again, so switching off clears the alarm for good
            ' and not just once.
            Assert.False(App.WaitFor(Function() App.Forms.Form1.txtStatus.Text.Contains("ALARM"), 3))
        End Using
    End Sub
End Class
