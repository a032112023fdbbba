''' <summary>
''' Help window whose picture double-click opens the Konfiguration window.
''' </summary>
Public Class Help

    Private Sub PictureBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Show is non-modal, so Help stays usable alongside Konfiguration.
        Konfiguration.Show()
    End Sub
End Class
