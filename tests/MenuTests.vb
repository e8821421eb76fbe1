Imports System.Reflection

''' <summary>
''' Toggles the sounds menu twice on each of five screens, reading the item by reflection as a
''' non-public instance property. Each screen must start with sounds on, which is how the previous
''' screen leaves them after its two clicks.
''' </summary>
Public Class MenuTests

    <Fact>
    Sub SoundsMenuFlipsTheFlagAndItsTextInEveryForm()
        RunUi(Sub()
                  Dim schermi As Form() = {Forms.FrmMarket, Forms.FrmClassificazione, Forms.FrmQuantificatori, Forms.FrmConfronto, Forms.FrmTopologico}
                  For Each schermo In schermi
                      schermo.Show()
                      Dim voce = CType(schermo.GetType().GetProperty("DisattivaSuoniToolStripMenuItem", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(schermo), ToolStripMenuItem)
                      Assert.Equal("DISATTIVA SUONI", voce.Text)
                      voce.PerformClick()
                      Assert.False(Module1.suoni)
                      Assert.Equal("ATTIVA SUONI", voce.Text)
                      voce.PerformClick()
                      Assert.True(Module1.suoni)
                      Assert.Equal("DISATTIVA SUONI", voce.Text)
                      schermo.Hide()
                  Next
              End Sub)
    End Sub

End Class
