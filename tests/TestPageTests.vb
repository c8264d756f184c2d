Imports R = EasyZ3AO.My.Resources.Resources

Public Class TestPageTests

    ''' <summary>
    ''' Connected to the stand-in at address 3, from the menu to the test page, after its first
    ''' poll.
    ''' </summary>
    Private Shared Sub ToTestPage(ByVal w As Wizard)
        ' Connects through the manual page at address 3, so each Device here is started with 3 as
        ' its address.
        w.Connect(3)
        w.Click(w.Form.btnTestCfg)
        Assert.True(w.PageIs(10))
        ' The third output's value box is empty until the first poll fills it, so the checks that
        ' follow see polled values.
        w.WaitFor(Function() w.Form.TextBoxOutValue3.Text <> "")
    End Sub

    <Fact>
    Public Sub TheTestPageShowsRangesValuesAndTheFailLed()
        Using d As New Device("3", "3=4096", "7=1")
            Wizard.Run(Sub(w)
                           Dim f As Procedura_guidata = w.Form
                           ToTestPage(w)
                           Assert.Equal({4D, 0D, 4D}, {f.NumericUpDownOut1Val.Value, f.NumericUpDownOut2Val.Value, f.NumericUpDownOut3Val.Value})
                           Assert.Equal({"4.000 mA - 20.000 mA", "0.000 V - 10.000 V"}, {f.TextBoxOut1Type.Text, f.TextBoxOut2Type.Text})
                           ' Output 1 at 4 on its 4–20 mA span gives 4 + 16 × 4 / 100 = 4.64 mA;
                           ' output 2 at 0 on 0–10 V gives 0 V.
                           Assert.Equal({"4.64 mA", "0 V"}, {f.TextBoxOutValue1.Text, f.TextBoxOutValue2.Text})
                           ' Compares the first pixel of the lit-LED resource with the fail LED's
                           ' picture.
                           Assert.Equal(Wizard.Colour(R.led_acceso), Wizard.Colour(f.PictureBoxOutputsFail.BackgroundImage))
                           Assert.Empty(w.Messages)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AnEditedValueIsPolledAgainAndTheWriteButtonsSendIt()
        Using d As New Device("3", "3=4096")
            Wizard.Run(Sub(w)
                           Dim f As Procedura_guidata = w.Form
                           ToTestPage(w)
                           f.NumericUpDownOut1Val.Value = 50
                           f.NumericUpDownOut2Val.Value = -12.5D
                           f.NumericUpDownOut3Val.Value = 100
                           ' 50 on 4–20 mA gives 4 + 16 × 0.5 = 12 mA, and −12.5 on 0–10 V gives
                           ' −1.25 V; seeing both shows the edited values were polled again.
                           w.WaitFor(Function() f.TextBoxOutValue1.Text = "12 mA" AndAlso f.TextBoxOutValue2.Text = "-1.25 V", 10)
                           w.Click(f.ButtonScriviOut1)
                           w.Click(f.ButtonScriviOut2)
                           w.Click(f.ButtonScriviOut3)
                           Assert.Empty(w.Messages)
                       End Sub)
            ' Registers 4 to 6 hold the values times 100: 5000, 10000, and −1250 as its 16-bit
            ' two's complement, 65536 − 1250 = 64286.
            Assert.Equal({5000, 65536 - 1250, 10000}, d.Registers(4, 3))
        End Using
    End Sub

    <Fact>
    Public Sub AResetModuleLeadsToItsPageWhereOkArmsItAndCancelGoesToTheMenu()
        Using d As New Device("3")
            Wizard.Run(Sub(w)
                           Dim f As Procedura_guidata = w.Form
                           w.Connect(3)
                           w.Click(f.btnTestCfg)
                           ' Register 3 lacks bit 0x1000, the 4096 preset of the other tests, and
                           ' the wizard must reach page 5.
                           w.WaitFor(Function() w.PageIs(5), 10)
                           w.Click(f.btnCancelConfigura)
                           ' Cancel leads to the menu, page 7, and the module is not changed.
                           Assert.True(w.PageIs(7))
                           w.Click(f.btnTestCfg)
                           w.WaitFor(Function() w.PageIs(5), 10)
                           w.Click(f.btnOKConfigura)
                           Assert.True(w.PageIs(10))
                           Assert.Equal(&H1000, d.Registers(3, 1)(0) And &H1000)
                           ' Once polling has filled the values, the wizard must still be on the
                           ' test page.
                           w.WaitFor(Function() f.TextBoxOutValue1.Text <> "", 10)
                           Assert.True(w.PageIs(10))
                       End Sub)
        End Using
    End Sub

End Class
