''' <summary>
''' Opens the service-tax and taxpayer database connections as the splash screen loads.
''' </summary>
Public Class SplashScrn

    Private Sub SplashScrn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetServTaxConn()
        OpnAssCon()
    End Sub
End Class
