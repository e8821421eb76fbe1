''' <summary>
''' Checks how the market hands over to its trials: a department opens FrmTopologico and hides the
''' market, and the way back keeps the window bounds and the points. The second test sets the pass
''' flags directly and checks how the market reacts.
''' </summary>
Public Class MarketTests

    <Fact>
    Sub DepartmentToTrialAndBackKeepsPointsAndWindow()
        RunUi(Sub()
                  Dim market = Forms.FrmMarket
                  market.Show()
                  market.BtnScopa.PerformClick()
                  Dim prova = Forms.FrmTopologico
                  Assert.True(prova.Visible)
                  Assert.False(market.Visible)

                  prova.BtnVia.PerformClick()
                  ' altobasso holds the right button for the first round, 1 for BtnScelta1, so
                  ' this scores the one point checked at the end.
                  If CInt(Campo(prova, "altobasso")) = 1 Then prova.BtnScelta1.PerformClick() Else prova.BtnScelta2.PerformClick()
                  Assert.True(PumpUntil(Function() prova.BtnScelta1.Visible))
                  Dim finestra As New Rectangle(40, 30, 1100, 760)
                  prova.Bounds = finestra
                  Pump(100)

                  ' The menu's MAGIC MARKET and back through the department keep the window and the points.
                  prova.MagicMarketToolStripMenuItem.PerformClick()
                  Assert.True(market.Visible)
                  Assert.False(prova.Visible)
                  Assert.Equal(finestra, market.Bounds)
                  market.BtnScopa.PerformClick()
                  ' Forms.FrmTopologico gives back the same default instance, which is why the
                  ' points survive.
                  Assert.Same(prova, Forms.FrmTopologico)
                  Assert.True(prova.Visible)
                  Assert.Equal(finestra, prova.Bounds)
                  Assert.Equal("Punti: 1", prova.LblPunti.Text)
              End Sub)
    End Sub

    <Fact>
    Sub PassedTrialsCloseTheirDepartmentsAndAllFourEndTheGame()
        RunUi(Sub()
                  Module1.provasuperatatopologia = True
                  Dim market = Forms.FrmMarket
                  market.Show()
                  Assert.False(market.BtnScopa.Enabled)
                  Assert.True(market.BtnBacchetta.Enabled AndAlso market.BtnCappello.Enabled AndAlso market.BtnDraghetto.Enabled)
                  Assert.True(market.BtnScopa.Visible)

                  ' The buttons are refreshed only when the market becomes visible, so the flags
                  ' are changed while it is hidden and applied by the next Show.
                  market.Hide()
                  Module1.provasuperataclassificazione = True
                  Module1.provasuperataquantificatori = True
                  Module1.provasuperatacorrispondenza = True
                  market.Show()
                  Assert.False(market.BtnBacchetta.Visible OrElse market.BtnCappello.Visible OrElse market.BtnDraghetto.Visible OrElse market.BtnScopa.Visible)
                  Assert.Contains("SCUOLA DI MAGIA", market.LblInfo.Text)
              End Sub)
    End Sub

End Class
