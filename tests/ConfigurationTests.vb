Imports R = EasyZ3AO.My.Resources.Resources

Public Class ConfigurationTests

    ''' <summary>
    ''' Only a path is made: GetRandomFileName creates no file, so the name points at nothing until
    ''' something writes it, and name is appended as its extension, for example ".z3ao".
    ''' </summary>
    Private Shared Function TempFile(ByVal name As String) As String
        Return Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & name)
    End Function

    ''' <summary>
    ''' From the menu through the pages of a new configuration to the summary.
    ''' </summary>
    Private Shared Sub NewConfiguration(ByVal w As Wizard, ByVal choose As Action)
        w.Click(w.Form.btnNuovaCfg)
        Assert.True(w.PageIs(3))
        ' choose runs while page 3 shows, so any value it sets must survive the Avanti clicks
        ' through pages 4, 12 and 6, in that order, before the summary is reached.
        choose()
        For Each page As Integer In {4, 12, 6}
            w.Click(w.Form.btnAvanti)
            Assert.True(w.PageIs(page))
        Next
    End Sub

    <Fact>
    Public Sub NewConfigurationStartsFromTheDefaultFileAndLeadsToTheSummary()
        Wizard.Run(Sub(w)
                       w.Offline()
                       NewConfiguration(w, Sub()
                                               ' All four combos start at index 0, and the numbers
                                               ' come from the default file that btnNuovaCfg loads:
                                               ' output 2 starts at 4 mA, output 3 ends at 20 mA,
                                               ' the communication timeout is 5 s and safe value 2
                                               ' is 4.
                                               Assert.Equal({0, 0, 0, 0}, {w.Form.ComboBoxOut1Type.SelectedIndex, w.Form.ComboBoxOut3Type.SelectedIndex, w.Form.ComboBoxFailMode.SelectedIndex, w.Form.cmbMBon.SelectedIndex})
                                               Assert.Equal({4D, 20D, 5D, 4D}, {w.Form.InizioScalaOut2.Value, w.Form.FineScalaOut3.Value, w.Form.NumericUpDownTimeoutComunicazione.Value, w.Form.NumericUpDownSafety_val2.Value})
                                               ' Baud index 5 is the same index the read test below
                                               ' gets from a register 1 high byte of 5.
                                               Assert.Equal(5, w.Form.ComboBoxNewBaud.SelectedIndex)
                                           End Sub)
                       ' No message may appear, which shows the default file loaded without error.
                       Assert.Empty(w.Messages)
                       Assert.True(w.Form.LabelBaud.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OutputTypeFailModeAndModbusChoicesSetTheirControls()
        Wizard.Run(Sub(w)
                       Dim f As Procedura_guidata = w.Form
                       w.Offline()
                       w.Click(f.btnNuovaCfg)
                       ' Index 1 selects voltage: both unit boxes read V, the end-of-scale range
                       ' widens to -11..11 and its value becomes 10.
                       f.ComboBoxOut2Type.SelectedIndex = 1
                       Assert.Equal({"V", "V"}, {f.TextBoxInizioScalaUnitaMisura2.Text, f.TextBoxFineScalaUnitaMisura2.Text})
                       Assert.Equal({-11D, 11D, 10D}, {f.FineScalaOut2.Minimum, f.FineScalaOut2.Maximum, f.FineScalaOut2.Value})
                       Assert.True(f.GroupBoxScala2.Enabled)
                       ' The pictures are compared through Wizard.Colour of each image rather than
                       ' as objects; voltage shows the switch down on both dip-switch pictures.
                       Assert.Equal(Wizard.Colour(R.deviatore_giu), Wizard.Colour(f.PictureBoxDipConf2.BackgroundImage))
                       Assert.Equal(Wizard.Colour(R.deviatore_giu), Wizard.Colour(f.PictureBoxDipConfigurazione2.BackgroundImage))
                       ' Index 2 disables the scale group, and index 0 then restores current:
                       ' range 0..22 with end 20, unit mA and the switch up.
                       f.ComboBoxOut2Type.SelectedIndex = 2
                       Assert.False(f.GroupBoxScala2.Enabled)
                       f.ComboBoxOut2Type.SelectedIndex = 0
                       Assert.Equal({0D, 22D, 20D}, {f.FineScalaOut2.Minimum, f.FineScalaOut2.Maximum, f.FineScalaOut2.Value})
                       Assert.Equal("mA", f.TextBoxFineScalaUnitaMisura2.Text)
                       Assert.Equal(Wizard.Colour(R.deviatore_su), Wizard.Colour(f.PictureBoxDipConf2.BackgroundImage))
                       ' Fail mode 1 enables both the error-condition and the safe-value groups,
                       ' and 0 disables them again; the protocol group stays off until cmbMBon is
                       ' 1.
                       f.ComboBoxFailMode.SelectedIndex = 1
                       Assert.True(f.DratefenGroupBoxCondErrore.Enabled AndAlso f.DratefenGroupBoxValSicurezza.Enabled)
                       f.ComboBoxFailMode.SelectedIndex = 0
                       Assert.False(f.DratefenGroupBoxCondErrore.Enabled OrElse f.DratefenGroupBoxValSicurezza.Enabled)
                       Assert.False(f.DratefenGroupBoxProtocol.Enabled)
                       f.cmbMBon.SelectedIndex = 1
                       Assert.True(f.DratefenGroupBoxProtocol.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub WithoutTheDefaultFileANewConfigurationShowsItsError()
        Wizard.Run(Sub(w)
                       ' default_ini is Shared, so pointing it at a random temp path that does not
                       ' exist makes the next new configuration fail to load its defaults.
                       Procedura_guidata.default_ini = TempFile(".z3ao")
                       w.Offline()
                       w.Click(w.Form.btnNuovaCfg)
                       Assert.Equal(R.ErrLoadFileDef, w.Messages(0))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ASavedFileLoadsBackIntoTheSameValues()
        Wizard.Run(Sub(w)
                       Dim f As Procedura_guidata = w.Form
                       w.Offline()
                       NewConfiguration(w, Sub()
                                               ' These values differ from the defaults and include
                                               ' negative, fractional and non-zero combo choices,
                                               ' so a key that is lost or rounded on the way
                                               ' through the file would show in the comparison
                                               ' after loading.
                                               f.ComboBoxOut2Type.SelectedIndex = 1
                                               f.InizioScalaOut2.Value = -5
                                               f.FineScalaOut2.Value = 5.5D
                                               f.ComboBoxFailMode.SelectedIndex = 1
                                               f.NumericUpDownTimeoutComunicazione.Value = 2.5D
                                               f.NumericUpDownSafety_val3.Value = -1.5D
                                               f.cmbMBon.SelectedIndex = 1
                                               f.NumericUpDownModbusNewAddr.Value = 17
                                               f.ComboBoxNewBaud.SelectedIndex = 3
                                               f.ComboBoxNewParity.SelectedIndex = 2
                                               f.ComboBoxModbusDelayResponse.SelectedIndex = 1
                                           End Sub)
                       w.FileName = TempFile(".z3ao")
                       w.Click(f.btnSaveCfgFile)
                       Assert.True(File.Exists(w.FileName))
                       w.Click(f.ButtonTornaMenuCfg)
                       ' A fresh new configuration puts output 2 back to index 0, so the values
                       ' checked after loading can only come from the saved file.
                       w.Click(f.btnNuovaCfg)
                       Assert.Equal(0, f.ComboBoxOut2Type.SelectedIndex)
                       w.Click(f.btnIndietro)
                       w.Click(f.btnAvanti)
                       ' These clicks lead back to the menu, where the existing-configuration path
                       ' loads the file and must end on page 9 with no message.
                       w.Click(f.btnOffline)
                       w.Click(f.btnModCfg)
                       w.Click(f.btnLoadFile)
                       Assert.True(w.PageIs(9))
                       Assert.Empty(w.Messages)
                       ' Every value set on page 3 comes back, with the fractional 5.5, 2.5 and
                       ' -1.5 unchanged.
                       Assert.Equal({1, 1, 1, 3, 2, 1}, {f.ComboBoxOut2Type.SelectedIndex, f.ComboBoxFailMode.SelectedIndex, f.cmbMBon.SelectedIndex, f.ComboBoxNewBaud.SelectedIndex, f.ComboBoxNewParity.SelectedIndex, f.ComboBoxModbusDelayResponse.SelectedIndex})
                       Assert.Equal({-5D, 5.5D, 2.5D, -1.5D, 17D}, {f.InizioScalaOut2.Value, f.FineScalaOut2.Value, f.NumericUpDownTimeoutComunicazione.Value, f.NumericUpDownSafety_val3.Value, f.NumericUpDownModbusNewAddr.Value})
                   End Sub)
    End Sub

    <Fact>
    Public Sub AFileWithAKeyMissingOrMalformedShowsTheLoadError()
        ' Both bad files are built from default.z3ao next to the test binaries, so each differs
        ' from a loadable file by one line: one drops the END SCALE 2 key, the other gives SAFETY
        ' TIMEOUT a value that is not a number.
        Dim lines() As String = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.z3ao"))
        Dim missing As String = TempFile(".z3ao"), malformed As String = TempFile(".z3ao")
        File.WriteAllLines(missing, lines.Where(Function(l) Not l.StartsWith("END SCALE 2")))
        File.WriteAllLines(malformed, lines.Select(Function(l) If(l.StartsWith("SAFETY TIMEOUT"), "SAFETY TIMEOUT=five", l)))
        Wizard.Run(Sub(w)
                       w.Offline()
                       w.Click(w.Form.btnModCfg)
                       For Each file As String In {missing, malformed}
                           ' Messages are cleared for each file so that index 0 is that file's
                           ' error; a failed load stays on page 8.
                           w.Messages.Clear()
                           w.FileName = file
                           w.Click(w.Form.btnLoadFile)
                           Assert.Equal(R.ErrLoadFile, w.Messages(0))
                           Assert.True(w.PageIs(8))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub SendToTheDeviceWritesTheConfiguration()
        Using d As New Device("3")
            Wizard.Run(Sub(w)
                           Dim f As Procedura_guidata = w.Form
                           w.Connect(3)
                           NewConfiguration(w, Sub()
                                                   f.ComboBoxOut1Type.SelectedIndex = 1
                                                   f.InizioScalaOut1.Value = -5
                                                   f.FineScalaOut1.Value = 5
                                                   f.InizioScalaOut3.Value = 0
                                                   f.ComboBoxFailMode.SelectedIndex = 1
                                                   f.NumericUpDownTimeoutComunicazione.Value = 2.5D
                                                   f.NumericUpDownSafety_val1.Value = -2.5D
                                                   f.NumericUpDownSafety_val2.Value = 12
                                                   f.cmbMBon.SelectedIndex = 1
                                                   f.NumericUpDownModbusNewAddr.Value = 9
                                                   f.ComboBoxNewBaud.SelectedIndex = 3
                                                   f.ComboBoxNewParity.SelectedIndex = 1
                                                   f.ComboBoxModbusDelayResponse.SelectedIndex = 1
                                               End Sub)
                           w.Click(f.Btn_InviaCfg)
                           Assert.Equal({R.SendOk}, w.Messages)
                       End Sub)
            ' Registers 0 to 70 are read after the wizard has closed. Register 1 holds baud index
            ' 3 in its high byte and the new address 9 in its low byte, register 2 holds the 2.5 s
            ' timeout in tenths as 25, and register 3 has &H1000 set, which a freshly reset module
            ' has clear.
            Dim held() As Integer = d.Registers(0, 71)
            Assert.Equal({3 * 256 + 9, 25, &H1000 Or &H80 Or 8 Or 4}, held.Skip(1).Take(3))
            ' Registers 11 and 12 are output 1's voltage scale in thousandths: -5 V is stored as
            ' the 16-bit two's complement 65536 - 5000 = 60536, and 5 V as 5000.
            Assert.Equal({65536 - 5000, 5000}, held.Skip(11).Take(2))
            ' Registers 19 to 22 are the current scales of outputs 2 and 3: 4..20 mA left as it
            ' was, then 0..20 mA because the start of output 3 was set to 0.
            Assert.Equal({4000, 20000, 0, 20000}, held.Skip(19).Take(4))
            ' Safe values are in hundredths: -2.5 becomes 65536 - 250, 12 becomes 1200, and the
            ' untouched third value keeps 400.
            Assert.Equal({65536 - 250, 1200, 400}, held.Skip(68).Take(3))
            ' After a send, register 8 must hold exactly 49568, the same value the read test
            ' checks after its send.
            Assert.Equal(49568, held(8))
        End Using
    End Sub

    <Fact>
    Public Sub ReadFromTheDeviceFillsTheFormAndSendsItBackFromTheLoadedPage()
        ' Presets, traced against the module's register map: 1289 = 5*256+9 gives baud index 5 and
        ' address 9; 35 is 3.5 s; 1280 = &H100 Or &H400 makes outputs 1 and 3 voltage (index 1)
        ' and output 2 current; 63536 = 65536-2000 with 8000 gives -2..8 V on output 1; 0 with
        ' 5000 gives 0..5 V on output 3; 0 with 16000 gives 0..16 mA on output 2; 65336, 1000 and
        ' 250 give safe values -2, 10 and 2.5.
        Using d As New Device("3", "1=1289", "2=35", "3=4252", "9=1280", "11=63536", "12=8000", "15=0", "16=5000", "19=0", "20=16000", "68=65336", "69=1000", "70=250")
            Wizard.Run(Sub(w)
                           Dim f As Procedura_guidata = w.Form
                           w.ToManualConnection()
                           f.cmbModbusParity.SelectedIndex = 1
                           w.ConnectManually(3)
                           w.Click(f.btnModCfg)
                           w.Click(f.btnLoadStrum)
                           Assert.True(w.PageIs(9))
                           ' " parodd " is how Serial_Open writes odd parity into its stty
                           ' settings, so parity index 1 on the manual page means odd.
                           Assert.Contains(" parodd ", d.LineSettings())
                           ' Each message is cut at its first colon, so the connection message is
                           ' compared without its port and address detail.
                           Assert.Equal({R.ConnessoaZSG, R.ReadOk}, w.Messages.Select(Function(m) m.Split(":"c)(0).Trim()))
                           Assert.Equal({1, 0, 1, 5, 2, 1, 1}, {f.ComboBoxOut1Type.SelectedIndex, f.ComboBoxOut2Type.SelectedIndex, f.ComboBoxOut3Type.SelectedIndex, f.ComboBoxNewBaud.SelectedIndex, f.ComboBoxNewParity.SelectedIndex, f.ComboBoxModbusDelayResponse.SelectedIndex, f.ComboBoxFailMode.SelectedIndex})
                           Assert.Equal({-2D, 8D, 0D, 16D, 0D, 5D}, {f.InizioScalaOut1.Value, f.FineScalaOut1.Value, f.InizioScalaOut2.Value, f.FineScalaOut2.Value, f.InizioScalaOut3.Value, f.FineScalaOut3.Value})
                           Assert.Equal({3.5D, 9D, -2D, 10D, 2.5D}, {f.NumericUpDownTimeoutComunicazione.Value, f.NumericUpDownModbusNewAddr.Value, f.NumericUpDownSafety_val1.Value, f.NumericUpDownSafety_val2.Value, f.NumericUpDownSafety_val3.Value})
                           ' Register 8 is not among the presets, yet after the read it holds
                           ' 51904; the send below must replace this with 49568.
                           Assert.Equal(51904, d.Registers(8, 1)(0))
                           w.Click(f.btnSendStrum)
                           Assert.Equal(R.SendOk, w.Messages.Last())
                       End Sub)
            Assert.Equal({49568}, d.Registers(8, 1))
        End Using
    End Sub

    <Fact>
    Public Sub SendToSeveralDevicesPutsTheTargetAddressInRegister1()
        Using d As New Device("3")
            Wizard.Run(Sub(w)
                           Dim f As Procedura_guidata = w.Form
                           w.Connect(3)
                           w.Click(f.btnModCfg)
                           w.Click(f.btnLoadStrum)
                           w.Click(f.btnSendMultipleStrum)
                           Assert.True(w.PageIs(17))
                           f.numAddrSendMult.Value = 12
                           w.Click(f.btn_sendClone)
                           Assert.Equal({R.ReadOk, R.SendOk}, w.Messages)
                       End Sub)
            ' Register 1 keeps baud index 5 from the module's defaults in its high byte and takes
            ' 12, the address chosen on page 17, in its low byte.
            Assert.Equal({5 * 256 + 12}, d.Registers(1, 1))
        End Using
    End Sub

    <Fact>
    Public Sub WithNoDeviceAnsweringSendAndReadShowTheirErrors()
        ' The variable is reassigned during the test, which a Using variable does not allow, so
        ' the device is created and disposed by hand.
        Dim d As New Device("3")
        Wizard.Run(Sub(w)
                       Dim f As Procedura_guidata = w.Form
                       w.Connect(3)
                       NewConfiguration(w, Sub()
                                           End Sub)
                       ' Replacing the module with one at address 4 leaves address 3 with no
                       ' answer, so both the send and the later read fail.
                       d.Dispose()
                       d = New Device("4")
                       w.Click(f.Btn_InviaCfg)
                       Assert.Equal({R.SendErr}, w.Messages)
                       w.Click(f.ButtonTornaMenuCfg)
                       w.Click(f.btnModCfg)
                       w.Click(f.btnLoadStrum)
                       ' Messages accumulate, so the read error follows the send error, and a
                       ' failed read returns to the connect page 1.
                       Assert.Equal({R.SendErr, R.ReadErr}, w.Messages)
                       Assert.True(w.PageIs(1))
                   End Sub)
        d.Dispose()
    End Sub

End Class
