''' <summary>
''' Runs the program on its own STA thread and checks the welcome page, with Back disabled and the
''' not-connected status, then the connection page after Next.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub OpensOnTheWelcomePageAndNextShowsTheConnectPage()
        Wizard.Run(Sub(w)
                       Assert.True(w.PageIs(0))
                       Assert.Equal(Global.EasyZ3AO.My.Resources.Resources.StNonConnesso, w.Form.txtStato.Text)
                       Assert.False(w.Form.btnIndietro.Enabled)
                       w.Click(w.Form.btnAvanti)
                       Assert.True(w.PageIs(1))
                       Assert.True(w.Form.btnIndietro.Enabled)
                   End Sub)
    End Sub

End Class
