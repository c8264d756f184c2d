Imports R = EasyZ3AO.My.Resources.Resources

Public Class ConnectionTests

    ''' <summary>
    ''' The first Avanti from the opening page leads to page 1, the connect page that the other
    ''' tests here start from.
    ''' </summary>
    Private Shared Sub ToConnectPage(ByVal w As Wizard)
        w.Click(w.Form.btnAvanti)
        Assert.True(w.PageIs(1))
    End Sub

    <Fact>
    Public Sub AutomaticSearchFindsTheModuleAtAnotherAddress()
        Using d As New Device("3")
            Wizard.Run(Sub(w)
                           ToConnectPage(w)
                           w.Click(w.Form.btnRicercaAut)
                           ' The test waits for page 7 with exactly one message, which must name
                           ' the port and address 3; the status ends with 800, the module's
                           ' default firmware register.
                           w.WaitFor(Function() w.PageIs(7) AndAlso w.Messages.Count = 1)
                           Assert.StartsWith(R.ConnessoaZSG & " : " & Device.Port & " Addr : 3 ", w.Messages(0))
                           Assert.Equal(R.StConnesso & "800", w.Form.txtStato.Text)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsTheSearchOnTheConnectPage()
        Using d As New Device("100")
            Wizard.Run(Sub(w)
                           ToConnectPage(w)
                           w.Click(w.Form.btnRicercaAut)
                           ' Page 2 shows while the search runs. After Stop, the test waits two
                           ' seconds to show that no late result changes the page or adds a
                           ' message.
                           Assert.True(w.PageIs(2))
                           w.Click(w.Form.btnStopRicAut)
                           Assert.True(w.PageIs(1))
                           Dim until As Date = Now.AddSeconds(2)
                           w.WaitFor(Function() Now > until)
                           Assert.True(w.PageIs(1))
                           Assert.Empty(w.Messages)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoModuleAnsweringTheSearchEndsWithTheNotFoundMessage()
        Using d As New Device("100")
            Wizard.Run(Sub(w)
                           ToConnectPage(w)
                           w.Click(w.Form.btnRicercaAut)
                           ' A module at address 100 is not found by the search, which ends on
                           ' page 1 with the not-found message, so this wait gets the longer limit
                           ' of 120.
                           w.WaitFor(Function() w.Messages.Count = 1, 120)
                           Assert.Equal(R.NonTrovatoZSG, w.Messages(0))
                           Assert.True(w.PageIs(1))
                           Assert.Equal(R.StNonConnesso, w.Form.txtStato.Text)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ManualConnectionConnectsOnlyWithTheModulesSettings()
        ' Identity 15 in the high byte, 200 in the low byte.
        Using d As New Device("7", "0=4040")
            Wizard.Run(Sub(w)
                           w.ToManualConnection()
                           ' Address 8 gets no answer and leaves the manual page 11 in place,
                           ' while address 7 connects at 19200 even though the identity's low byte
                           ' is 200 rather than 0.
                           w.ConnectManually(8)
                           Assert.Equal({R.NonConnessoaZSG}, w.Messages)
                           Assert.True(w.PageIs(11))
                           w.ConnectManually(7)
                           Assert.True(w.PageIs(7))
                           Assert.StartsWith(R.ConnessoaZSG & " : " & Device.Port & " Addr : 7 Baud : 19200 ", w.Messages(1))
                           Assert.Equal(R.StConnesso & "800", w.Form.txtStato.Text)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AModuleWithAnOldFirmwareIsNotConnected()
        Using d As New Device("1", "10=761")
            Wizard.Run(Sub(w)
                           w.ToManualConnection()
                           ' With 761 in register 10 instead of the default 800, the module is
                           ' refused with FwError, and the wizard stays on the manual page, not
                           ' connected.
                           w.ConnectManually(1)
                           Assert.Equal({R.FwError}, w.Messages)
                           Assert.True(w.PageIs(11))
                           Assert.Equal(R.StNonConnesso, w.Form.txtStato.Text)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub OfflineShowsTheMenuWithTheDeviceButtonsOff()
        Wizard.Run(Sub(w)
                       w.Offline()
                       ' Without a connection, btnTestCfg, btnLoadStrum and Btn_InviaCfg are off,
                       ' while btnSendStrum stays enabled.
                       Assert.False(w.Form.btnTestCfg.Enabled)
                       Assert.False(w.Form.btnLoadStrum.Enabled)
                       Assert.False(w.Form.Btn_InviaCfg.Enabled)
                       Assert.True(w.Form.btnSendStrum.Enabled)
                   End Sub)
    End Sub

End Class
