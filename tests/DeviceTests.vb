''' <summary>
''' Each test starts the device script with fixed readings and checks how Form1 shows them: the
''' gauge value, the min and max fields and their reset, the status line for malformed records, and
''' a port that exists only after start.
''' </summary>
Public Class DeviceTests

    <Fact>
    Public Sub ReadsRecordsIntoGaugeAndMinMaxAndResets()
        Using New Device("10", "20.5", "-3", "15")
            App.Start(Sub(settings) settings.cobRS232Port = Device.Port)
            Assert.True(App.WaitFor(Function() App.Forms.Form1.AquaGauge1.Value = 15 AndAlso App.Forms.Form1.txtDialValueMaxD.Text = "20.5"))
            App.Run(Sub()
                        Dim form As Strom.Form1 = App.Forms.Form1
                        Assert.Equal("0", form.txtDialValueMinD.Text)
                        form.BtnDialValueReset.PerformClick()
                        ' After reset, min and max both take the current reading, 15, shown with
                        ' one decimal.
                        Assert.Equal("15.0", form.txtDialValueMinD.Text)
                        Assert.Equal("15.0", form.txtDialValueMaxD.Text)
                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ReportsWrongFormatAndKeepsGauge()
        Using New Device("7")
            App.Start(Sub(settings) settings.cobRS232Port = Device.Port)
            Assert.True(App.WaitFor(Function() App.Forms.Form1.AquaGauge1.Value = 7))
            ' Six malformed records in a row, each ended by a carriage return.
            Device.Send(String.Concat(Enumerable.Repeat("xyz;1;;;4" & vbCr, 6)))
            Assert.True(App.WaitFor(Function() App.Forms.Form1.txtStatus.Text.Contains("Falsches Datenformat") AndAlso App.Forms.Form1.AquaGauge1.Value = 7))
            ' A record with fewer than five fields, such as the rest of one whose start was not read, is passed over.
            Device.Send("value;1" & vbCr & "value;2;;;9" & vbCr)
            Assert.True(App.WaitFor(Function() App.Forms.Form1.txtDialValueMaxD.Text = "9.0"))
        End Using
    End Sub

    <Fact>
    Public Sub ReopensPortOnceDeviceRuns()
        ' Start returns the status line from Form1's Load, which names the port that could not be
        ' opened.
        Assert.Equal(" Status: COM Port Error: " & Device.Port, App.Start(Sub(settings) settings.cobRS232Port = Device.Port))
        Using New Device("42")
            Assert.True(App.WaitFor(Function() App.Forms.Form1.AquaGauge1.Value = 42))
        End Using
    End Sub
End Class
