''' <summary>
''' Configuration window: the four alarms that Form1 checks, the chart span and all other user settings.
''' Saved values take effect at the next start; hiding it keeps the alarm choices in force.
''' </summary>
Public Class Konfiguration

    Private Sub Konfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the user settings; AnzahlPrgStarts is marked not browsable.
        PropertyGrid1.BrowsableAttributes = New System.ComponentModel.AttributeCollection(New System.Configuration.UserScopedSettingAttribute(), System.ComponentModel.BrowsableAttribute.Yes)
        PropertyGrid1.SelectedObject = My.Settings
    End Sub

    Private Sub cobChartTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobChartTime.SelectedIndexChanged
        ' HistoryChart takes the new span and writes it back here.
        HistoryChart.cobChartTime.Text = cobChartTime.Text
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        My.Settings.Save()
        Me.Visible = False
    End Sub
End Class
