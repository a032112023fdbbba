''' <summary>
''' Window with the history chart of recorded values; hiding it keeps the plotted points.
''' </summary>
Public Class HistoryChart

    Dim prgMaxValue As Integer
    Dim prgAktualValue As Integer
    ''' <summary>
    ''' Schaltet den Button "btnHide" ein, '"wechselt" zu unsichtbar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
       ' Hidden rather than closed, since the form has no control box, so points and progress
       ' survive until it is shown again.
       Me.Visible = False
    End Sub
    ''' <summary>
    ''' Setting the combo text in Load selects the saved item, which raises SelectedIndexChanged and
    ''' so clears the chart and saves the settings again.
    ''' </summary>
    Private Sub HistoryChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Optisch die senkrechten Gitterlinien entfernen
        Dim meinGrid As New System.Windows.Forms.DataVisualization.Charting.Grid
        meinGrid.LineWidth = 0
        Chart1.ChartAreas.Item("ChartArea1").AxisX.MajorGrid = meinGrid
        txtHistoryChartY.Text = My.Settings.txtDialText 'Grafik Text setzen

        'Progress Balken Festsetzen
        prgBarHistoryCount.Minimum = 0
        ' The bar range follows the stored point count, e.g. a maximum of 4801 for the 1 h span.
        prgBarHistoryCount.Maximum = My.Settings.intChartCounter + 1
        'Grafik Zeitanzeige
        cobChartTime.Text = My.Settings.cobChartTime
    End Sub
    ''' <summary>
    ''' Löscht alle Graphpunkte und setzt diese zurück.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnResetHistoryChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetHistoryChart.Click
        'Chart Reset
        With Chart1.Series(0).Points
            'Ausblenden, löschen und Einblenden.
            .SuspendUpdates()
            'Zählt die zu löschenden Elemente in Series 1 -----> Chart und Grafik Form
            'Solange die Anzahl der zu löschenden Elemente grösser als Null ist.
            While Chart1.Series(0).Points.Count > 0
                'Und bis alle gelöscht sind.
                Chart1.Series(0).Points.RemoveAt(Chart1.Series(0).Points.Count - 1)
            End While
            .ResumeUpdates()
            .Clear()
        End With
        ' Keeps the bar at zero to match the now empty chart.
        prgBarHistoryCount.Value = 0
    End Sub
    ''' <summary>
    ''' Auslesen der Grafik Zeit. Dazu wird die My.Setting Variable 
    ''' my.settings.intChartCounter gesetzt und danach wird 
    ''' der ausgelesene Wert gespeichert und ausgegeben.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cobChartTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobChartTime.SelectedIndexChanged

        Dim chartCounterAmount As Int32 'Local Variable
        ' Counts run at 80 points per minute, e.g. 3 min = 3 × 80 = 240 and 1 h = 60 × 80 = 4800.
        ' The text must match the combo items exactly.
        Select Case cobChartTime.Text
            Case "3 min"
                chartCounterAmount = 240
            Case "15 min"
                chartCounterAmount = 1200
            Case "30 min"
                chartCounterAmount = 2400
            Case "1 h"
                chartCounterAmount = 4800
            Case "3 h"
                chartCounterAmount = 14400
            Case "6 h"
                chartCounterAmount = 28800
            Case "12 h"
                chartCounterAmount = 57600
            Case "24 h"
                chartCounterAmount = 115200
            Case "48 h"
                chartCounterAmount = 230400
            Case "72 h"
                chartCounterAmount = 345600
            Case "7 Tage"
                chartCounterAmount = 806400
            Case "14 Tage"
                chartCounterAmount = 1612800
            Case "28 Tage"
                chartCounterAmount = 3225600
            Case Else
                ' Any text not in the list, such as an empty saved setting, falls back to the 3
                ' min count.
                chartCounterAmount = 240 'Sicherheitssystem, falls kein Wert vorhanden
        End Select
        'Global
        My.Settings.intChartCounter = chartCounterAmount 'übergabe der Lokalen Variable setzt die Globale.
        My.Settings.cobChartTime = cobChartTime.Text 'speichert den Wert
        Konfiguration.cobChartTime.Text = cobChartTime.Text 'übergibt den gespeicherten Wert in die Combobox.
        ' Persisted so the next Load restores this span.
        My.Settings.Save() 'speichert die Einstellung
        'Reset des Charts
        With Chart1.Series(0).Points
            'Ausblenden, löschen und Einblenden.
            .SuspendUpdates()
            'Zählt die zu löschenden Elemente in Series 1 -----> Chart und Grafik Form
            'Solange die Anzahl der zu löschenden Elemente grösser als Null ist.
            While Chart1.Series(0).Points.Count > 0
                'Und bis alle gelöscht sind.
                Chart1.Series(0).Points.RemoveAt(Chart1.Series(0).Points.Count - 1)
            End While
            .ResumeUpdates()
            .Clear()
            prgBarHistoryCount.Value = 0 'setzt den Balken optisch und den Progress Balken auch auf Null
        End With
    End Sub
End Class
