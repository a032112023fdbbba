''' <summary>
''' Each test runs HistoryChart against the device script: it points the program at the script's
''' port, waits for records to turn into chart points, and then checks showing, hiding, resetting,
''' the chart span and the point limit. Points reads the count of the first series on the UI thread,
''' so the tests can poll it with App.WaitFor.
''' </summary>
Public Class ChartTests

    Private Shared Function Points() As Integer
        Return App.Run(Function() App.Forms.HistoryChart.Chart1.Series(0).Points.Count)
    End Function

    <Fact>
    Public Sub ChartWindowShowsHidesAndResets()
        Using New Device("5")
            App.Start(Sub(settings) settings.cobRS232Port = Device.Port)
            App.Run(Sub() App.Forms.Form1.btnChart.PerformClick())
            Assert.True(App.Run(Function() App.Forms.HistoryChart.Visible))
            Assert.True(App.WaitFor(Function() Points() >= 2))
            Dim bar As Integer = App.Run(Function() App.Forms.HistoryChart.prgBarHistoryCount.Value)
            Dim count As Integer = Points()
            ' One more record has to add exactly one point and move the progress bar one step, and
            ' both must be seen in the same poll.
            Assert.True(App.WaitFor(Function() Points() = count + 1 AndAlso App.Forms.HistoryChart.prgBarHistoryCount.Value = bar + 1))
            App.Run(Sub() App.Forms.HistoryChart.btnHide.PerformClick())
            Assert.False(App.Run(Function() App.Forms.HistoryChart.Visible))
            App.Run(Sub() App.Forms.Form1.btnChart.PerformClick())
            ' The chart was hidden and shown again, and the points collected before are still
            ' there.
            Assert.True(Points() >= count + 1)
            App.Run(Sub()
                        App.Forms.HistoryChart.btnResetHistoryChart.PerformClick()
                        Assert.Equal(0, App.Forms.HistoryChart.Chart1.Series(0).Points.Count)
                        Assert.Equal(0, App.Forms.HistoryChart.prgBarHistoryCount.Value)
                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ChartTimeSetsCounterAndClearsChart()
        Using New Device("5")
            App.Start(Sub(settings) settings.cobRS232Port = Device.Port)
            Assert.True(App.WaitFor(Function() Points() >= 1))
            App.Run(Sub() App.Forms.HistoryChart.cobChartTime.Text = "15 min")
            ' Choosing a span empties the chart at once, before the next record arrives.
            Assert.Equal(0, Points())
            Assert.Equal("15 min", App.Run(Function() App.Forms.Konfiguration.cobChartTime.Text))
            ' Reload drops the in-memory values and reads the saved ones, so 1200 proves the span
            ' change was saved and not just set.
            Strom.My.MySettings.Default.Reload()
            Assert.Equal(1200, Strom.My.MySettings.Default.intChartCounter)
        End Using
    End Sub

    <Fact>
    Public Sub OldestPointsDropPastChartCounter()
        ' The program starts before any device exists, so Form1 first finds no port and has to
        ' open it later.
        App.Start(Sub(settings) settings.cobRS232Port = Device.Port)
        Strom.My.MySettings.Default.intChartCounter = 3
        Using New Device("1", "2", "3", "4", "5", "6", "7", "8")
            Assert.True(App.WaitFor(Function() App.Forms.Form1.AquaGauge1.Value = 8, 30))
            App.Run(Sub()
                        Dim points = App.Forms.HistoryChart.Chart1.Series(0).Points
                        ' The count may be the limit of 3 or one above it, and the newest value,
                        ' 8, must be the last point.
                        Assert.InRange(points.Count, 3, 4)
                        Assert.Equal(8!, points(points.Count - 1).Y)
                    End Sub)
        End Using
    End Sub
End Class
