''' <summary>
''' Follows the program from its start: the protected OnCreateMainForm is invoked by reflection on a
''' new MyApplication to get the main form. A name is then typed, the envelope opened and the
''' invitation accepted, ending on a visible FrmMarket.
''' </summary>
Public Class IntroTests

    <Fact>
    Sub NameLeadsToTheLetterAndTheMarket()
        RunUi(Sub()
                  ' The start: My.Application makes FrmIntro the main form.
                  Dim app As New MathMagicSchool.My.MyApplication()
                  Dim tipo = GetType(MathMagicSchool.My.MyApplication)
                  Const privato = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                  tipo.GetMethod("OnCreateMainForm", privato).Invoke(app, Nothing)
                  Dim intro = Assert.IsType(Of FrmIntro)(tipo.GetProperty("MainForm", privato).GetValue(app))
                  intro.Show()
                  intro.BoxNome.Text = "Mario"
                  Raise(intro.BoxNome, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                  ' The name comes back in capitals, so Mario is shown as MARIO.
                  Assert.StartsWith("BUONE NOTIZIE MARIO,", intro.LblPosta.Text)

                  Assert.True(PumpUntil(Function() intro.PicBusta.Visible, 20000))
                  Assert.Equal("PER  MARIO", intro.LblNomeBusta.Text)
                  Raise(intro.PicBusta, "OnClick", EventArgs.Empty)
                  Assert.True(intro.LblInvito.Visible)
                  Assert.Contains("SCUOLA DI MAGIA", intro.LblInvito.Text)
                  Assert.True(intro.PicAudio.Visible AndAlso intro.BtnSì.Visible AndAlso intro.BtnNo.Visible)

                  intro.BtnSì.PerformClick()
                  Assert.True(Forms.FrmMarket.Visible)
                  Assert.False(intro.Visible)
              End Sub)
    End Sub

End Class
