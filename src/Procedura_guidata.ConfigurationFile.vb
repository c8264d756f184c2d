' Saves the wizard's device settings to an INI-style file and loads them back, either from a
' chosen file or from a default file. It also reads a connected device's default output values
' over a Modbus RTU serial link. Saving writes each combo box as "item text,index" through
' encodeCmb, and each numeric setting as a scaled integer; loading reverses this with decodeCmb
' and the matching divisors. Output types must be restored before the scale limits, because each
' limit is applied according to whether its output's type index is 0. Both the file load and the
' device test end by setting stato, calling nuovaTab and then adjusting the back and forward
' buttons.
Imports Controlli
Imports System.IO
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every setting under sezMain of a user-chosen file; any exception, including one from
    ''' a combo box with no selection, is reported through visualizzaMsgErrore with ErrSaveFile.
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Dim fSalvataggio As SaveFileDialog
        Dim ini As String
        Dim intval As Integer

        Try
            fSalvataggio = New SaveFileDialog
            fSalvataggio.Title = My.Resources.SelSaveFile
            fSalvataggio.InitialDirectory = wkdir
            ' The same filter expression is built in btnLoadFile_Click, so files saved here can be
            ' picked when loading.
            fSalvataggio.Filter = ChrW(40) & _
                                    ChrW(42) & _
                                    ChrW(46) & _
                                    "z3ao" & ChrW(41) & _
                                    ChrW(32) & _
                                    ChrW(124) & _
                                    ChrW(32) & _
                                    ChrW(42) & _
                                    ChrW(46) & _
                                    "z3ao"
            If fSalvataggio.ShowDialog() = DialogResult.OK Then
                ini = fSalvataggio.FileName
                ' Deleting and recreating the file leaves it empty, so keys from an earlier file
                ' at the same path cannot survive next to the new values.
                If File.Exists(ini) = True Then File.Delete(ini)
                File.Create(ini).Close()

                clsINI.INI_SCRIVI(ini, sezMain, keyModConfiguration, Me.encodeCmb(cmbMBon))
                clsINI.INI_SCRIVI(ini, sezMain, keyModAddr, NumericUpDownModbusNewAddr.Value)
                clsINI.INI_SCRIVI(ini, sezMain, keyModBaud, Me.encodeCmb(ComboBoxNewBaud))
                clsINI.INI_SCRIVI(ini, sezMain, keyModParity, Me.encodeCmb(ComboBoxNewParity))
                clsINI.INI_SCRIVI(ini, sezMain, keyModResponse, Me.encodeCmb(ComboBoxModbusDelayResponse))

                clsINI.INI_SCRIVI(ini, sezMain, keyAnalogOutputType1, Me.encodeCmb(ComboBoxOut1Type))
                clsINI.INI_SCRIVI(ini, sezMain, keyAnalogOutputType2, Me.encodeCmb(ComboBoxOut2Type))
                clsINI.INI_SCRIVI(ini, sezMain, keyAnalogOutputType3, Me.encodeCmb(ComboBoxOut3Type))
                clsINI.INI_SCRIVI(ini, sezMain, keySafetyAction, Me.encodeCmb(ComboBoxFailMode))
                clsINI.INI_SCRIVI(ini, sezMain, keySafetyTimeout, NumericUpDownTimeoutComunicazione.Value)

                ' Scale limits are stored as thousandths: 4.5 becomes 4500; CInt rounds finer
                ' digits, so 1.2345 gives 1234.5 and then 1234 by round-half-to-even. Loading
                ' divides by 1000.
                intval = CInt(InizioScalaOut1.Value * 1000)
                clsINI.INI_SCRIVI(ini, sezMain, keyStartScale1, intval)
                intval = CInt(InizioScalaOut2.Value * 1000)
                clsINI.INI_SCRIVI(ini, sezMain, keyStartScale2, intval)
                intval = CInt(InizioScalaOut3.Value * 1000)
                clsINI.INI_SCRIVI(ini, sezMain, keyStartScale3, intval)

                intval = CInt(FineScalaOut1.Value * 1000)
                clsINI.INI_SCRIVI(ini, sezMain, keyEndScale1, intval)
                intval = CInt(FineScalaOut2.Value * 1000)
                clsINI.INI_SCRIVI(ini, sezMain, keyEndScale2, intval)
                intval = CInt(FineScalaOut3.Value * 1000)
                clsINI.INI_SCRIVI(ini, sezMain, keyEndScale3, intval)

                ' Fail values are stored as hundredths, e.g. 3.75 becomes 375; loading divides by
                ' 100.
                intval = CInt(NumericUpDownSafety_val1.Value * 100)
                clsINI.INI_SCRIVI(ini, sezMain, keyFailVal1, intval)
                intval = CInt(NumericUpDownSafety_val2.Value * 100)
                clsINI.INI_SCRIVI(ini, sezMain, keyFailVal2, intval)
                intval = CInt(NumericUpDownSafety_val3.Value * 100)
                clsINI.INI_SCRIVI(ini, sezMain, keyFailVal3, intval)
            End If
        Catch ex As Exception
            Me.visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the selected item's text, a comma and the selected index, e.g. "9600,3". With no
    ''' selection SelectedIndex is -1 and Items(-1) throws, which the caller's Catch reports.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        encodeCmb = CType(c.Items(c.SelectedIndex), String) & _
            ChrW(44) & _
            String.Format("{0}", c.SelectedIndex)
    End Function

    ''' <summary>
    ''' Only the number after the last comma is used, so commas inside the item text are harmless
    ''' and the stored text is never compared with the current items.
    ''' </summary>
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        'elaboro il contenuto come stringa  es.V200,9
        Dim aux As String
        'tanto il valore numerico Ë sempre all'ultima virgola
        'ad esempio sa ho "9,9,9"
        'mi arriva come input "9,9,9,10"

        aux = s.Substring(s.LastIndexOf(",") + 1)
        ' A value with no comma yields the whole string; an empty or non-numeric value makes CInt
        ' throw, and an index beyond the item count makes the assignment throw, both ending in the
        ' caller's Catch.
        c.SelectedIndex = CInt(aux)
    End Sub

    ''' <summary>
    ''' Restores every setting from a chosen file, then moves the wizard on; the step change happens
    ''' only if no read or conversion threw before it.
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Dim fLettura As OpenFileDialog
        Dim ini As String

        Try
            fLettura = New OpenFileDialog
            fLettura.CheckFileExists = True
            fLettura.Multiselect = False
            fLettura.Title = My.Resources.SelLoadFile
            fLettura.InitialDirectory = wkdir
            fLettura.Filter = ChrW(40) & _
                                    ChrW(42) & _
                                    ChrW(46) & _
                                    "z3ao" & ChrW(41) & _
                                    ChrW(32) & _
                                    ChrW(124) & _
                                    ChrW(32) & _
                                    ChrW(42) & _
                                    ChrW(46) & _
                                    "z3ao"
            If fLettura.ShowDialog() = DialogResult.OK Then
                ini = fLettura.FileName
                'rimpiazzare i valori dopo quell'ultima virgola
                Me.decodeCmb(ComboBoxOut1Type, clsINI.INI_LEGGI(ini, sezMain, keyAnalogOutputType1, ""))
                Me.decodeCmb(ComboBoxOut2Type, clsINI.INI_LEGGI(ini, sezMain, keyAnalogOutputType2, ""))
                Me.decodeCmb(ComboBoxOut3Type, clsINI.INI_LEGGI(ini, sezMain, keyAnalogOutputType3, ""))
                Me.decodeCmb(ComboBoxFailMode, clsINI.INI_LEGGI(ini, sezMain, keySafetyAction, ""))
                ' A missing key returns the "" default, which fails conversion and aborts the load
                ' here, leaving the controls set earlier already changed.
                NumericUpDownTimeoutComunicazione.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, keySafetyTimeout, ""))

                ' The output types were decoded first because each limit receives SelectedIndex =
                ' 0 of its output type as its third argument; reversing the order would apply
                ' limits under the previous type. Dividing the stored text by 1000 converts it to
                ' a number before CDec, e.g. "4500" gives 4.5.
                Me.CambiaValore_LimitiScala(InizioScalaOut1, CDec(clsINI.INI_LEGGI(ini, sezMain, keyStartScale1, "") / 1000), (ComboBoxOut1Type.SelectedIndex = 0))
                Me.CambiaValore_LimitiScala(InizioScalaOut2, CDec(clsINI.INI_LEGGI(ini, sezMain, keyStartScale2, "") / 1000), (ComboBoxOut2Type.SelectedIndex = 0))
                Me.CambiaValore_LimitiScala(InizioScalaOut3, CDec(clsINI.INI_LEGGI(ini, sezMain, keyStartScale3, "") / 1000), (ComboBoxOut3Type.SelectedIndex = 0))

                Me.CambiaValore_LimitiScala(FineScalaOut1, CDec(clsINI.INI_LEGGI(ini, sezMain, keyEndScale1, "") / 1000), (ComboBoxOut1Type.SelectedIndex = 0))
                Me.CambiaValore_LimitiScala(FineScalaOut2, CDec(clsINI.INI_LEGGI(ini, sezMain, keyEndScale2, "") / 1000), (ComboBoxOut2Type.SelectedIndex = 0))
                Me.CambiaValore_LimitiScala(FineScalaOut3, CDec(clsINI.INI_LEGGI(ini, sezMain, keyEndScale3, "") / 1000), (ComboBoxOut3Type.SelectedIndex = 0))

                NumericUpDownSafety_val1.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, keyFailVal1, "") / 100)
                NumericUpDownSafety_val2.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, keyFailVal2, "") / 100)
                NumericUpDownSafety_val3.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, keyFailVal3, "") / 100)

                Me.decodeCmb(cmbMBon, clsINI.INI_LEGGI(ini, sezMain, keyModConfiguration, ""))
                NumericUpDownModbusNewAddr.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, keyModAddr, ""))
                Me.decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(ini, sezMain, keyModBaud, ""))
                Me.decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(ini, sezMain, keyModParity, ""))
                Me.decodeCmb(ComboBoxModbusDelayResponse, clsINI.INI_LEGGI(ini, sezMain, keyModResponse, ""))

                ' stato is set to 9 before nuovaTab is called; afterwards forward is disabled and
                ' back enabled.
                stato = 9
                Me.nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Catch ex As Exception
            Me.visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows each output's switch position in that output's two picture boxes: the up image when
    ''' its type index is 0, the down image for any other index, including -1.
    ''' </summary>
    Private Sub AggiornaDip()
        If ComboBoxOut1Type.SelectedIndex = 0 Then
            PictureBoxDipConf1.BackgroundImage = My.Resources.deviatore_su
            PictureBoxDipConfigurazione1.BackgroundImage = My.Resources.deviatore_su
        Else
            PictureBoxDipConf1.BackgroundImage = My.Resources.deviatore_giu
            PictureBoxDipConfigurazione1.BackgroundImage = My.Resources.deviatore_giu
        End If

        If ComboBoxOut2Type.SelectedIndex = 0 Then
            PictureBoxDipConf2.BackgroundImage = My.Resources.deviatore_su
            PictureBoxDipConfigurazione2.BackgroundImage = My.Resources.deviatore_su
        Else
            PictureBoxDipConf2.BackgroundImage = My.Resources.deviatore_giu
            PictureBoxDipConfigurazione2.BackgroundImage = My.Resources.deviatore_giu
        End If

        If ComboBoxOut3Type.SelectedIndex = 0 Then
            PictureBoxDipConf3.BackgroundImage = My.Resources.deviatore_su
            PictureBoxDipConfigurazione3.BackgroundImage = My.Resources.deviatore_su
        Else
            PictureBoxDipConf3.BackgroundImage = My.Resources.deviatore_giu
            PictureBoxDipConfigurazione3.BackgroundImage = My.Resources.deviatore_giu
        End If
    End Sub

    ''' <summary>
    ''' Same reading sequence and scaling as btnLoadFile_Click but from default_ini, without
    ''' changing stato or the navigation buttons; a failure part-way leaves the earlier controls
    ''' updated and reports ErrLoadFileDef.
    ''' </summary>
    Private Sub loadCfgDefFromFile()

        Try
            'carico la configurazione nella scheda
            Me.decodeCmb(ComboBoxOut1Type, clsINI.INI_LEGGI(default_ini, sezMain, keyAnalogOutputType1, ""))
            Me.decodeCmb(ComboBoxOut2Type, clsINI.INI_LEGGI(default_ini, sezMain, keyAnalogOutputType2, ""))
            Me.decodeCmb(ComboBoxOut3Type, clsINI.INI_LEGGI(default_ini, sezMain, keyAnalogOutputType3, ""))
            Me.decodeCmb(ComboBoxFailMode, clsINI.INI_LEGGI(default_ini, sezMain, keySafetyAction, ""))
            NumericUpDownTimeoutComunicazione.Value = CDec(clsINI.INI_LEGGI(default_ini, sezMain, keySafetyTimeout, ""))

            Me.CambiaValore_LimitiScala(InizioScalaOut1, CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyStartScale1, "") / 1000), (ComboBoxOut1Type.SelectedIndex = 0))
            Me.CambiaValore_LimitiScala(InizioScalaOut2, CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyStartScale2, "") / 1000), (ComboBoxOut2Type.SelectedIndex = 0))
            Me.CambiaValore_LimitiScala(InizioScalaOut3, CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyStartScale3, "") / 1000), (ComboBoxOut3Type.SelectedIndex = 0))

            Me.CambiaValore_LimitiScala(FineScalaOut1, CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyEndScale1, "") / 1000), (ComboBoxOut1Type.SelectedIndex = 0))
            Me.CambiaValore_LimitiScala(FineScalaOut2, CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyEndScale2, "") / 1000), (ComboBoxOut2Type.SelectedIndex = 0))
            Me.CambiaValore_LimitiScala(FineScalaOut3, CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyEndScale3, "") / 1000), (ComboBoxOut3Type.SelectedIndex = 0))

            NumericUpDownSafety_val1.Value = CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyFailVal1, "") / 100)
            NumericUpDownSafety_val2.Value = CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyFailVal2, "") / 100)
            NumericUpDownSafety_val3.Value = CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyFailVal3, "") / 100)

            Me.decodeCmb(cmbMBon, clsINI.INI_LEGGI(default_ini, sezMain, keyModConfiguration, ""))
            NumericUpDownModbusNewAddr.Value = CDec(clsINI.INI_LEGGI(default_ini, sezMain, keyModAddr, ""))
            Me.decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(default_ini, sezMain, keyModBaud, ""))
            Me.decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(default_ini, sezMain, keyModParity, ""))
            Me.decodeCmb(ComboBoxModbusDelayResponse, clsINI.INI_LEGGI(default_ini, sezMain, keyModResponse, ""))

        Catch ex As Exception
            Me.visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads three default output values and a status register from the device, sets each output's
    ''' value control for voltage or current accordingly, then closes the port.
    ''' </summary>
    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click
        Dim stringa As String
        Dim parityBit As Parity
        Dim val() As Integer

        Try
            ' Closing first lets the port be reopened with the settings currently selected.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            stringa = Me.cmbModbusBaud.Items(Me.cmbModbusBaud.SelectedIndex)
            ' Keeps the text before the first space, e.g. "19200 bps" gives "19200"; an item
            ' without a space makes Substring throw.
            stringa = stringa.Substring(0, stringa.IndexOf(" "))
            '***************************************************************************
            If Me.cmbModbusParity.SelectedIndex = 0 Then
                ' Parity index 0 means none, 2 means even, and every other index, including 1,
                ' means odd.
                parityBit = Parity.None
            ElseIf Me.cmbModbusParity.SelectedIndex = 2 Then 'EVEN
                parityBit = Parity.Even
            Else
                parityBit = Parity.Odd
            End If
            ' The port name comes from the selected item of cmbModbusCom; eight data bits, one
            ' stop bit and no handshake are fixed.
            mCom.Serial_Open(CType(Me.cmbModbusCom.Items(Me.cmbModbusCom.SelectedIndex), String), CInt(stringa), parityBit, 8, StopBits.One, 300, Handshake.None)

            mRtu.Modbus_setSerial(mCom)
            ' Three retries and a 1000 ms timeout apply to the first block read; the timeout is
            ' raised to 3000 before the register write.
            mRtu.nRetry = 3
            mRtu.Address = Me.numModbusAddr.Value
            mRtu.Timeout = 1000

            'leggi in blocco a partire da 68
            ReDim val(3)
            ' Reads three consecutive holding registers starting at 68, one per output; each is
            ' converted by Converti_Integer16_To_Integer into val.
            defval = mRtu.Read_Holding_Registers(68, 3)
            If (defval.Length = 0) Then Me.rcvModbusError(Nothing)
            val(0) = Me.Converti_Integer16_To_Integer(defval(0))
            val(1) = Me.Converti_Integer16_To_Integer(defval(1))
            val(2) = Me.Converti_Integer16_To_Integer(defval(2))
            'preservo anche su defval, che verr‡ usato in sceltacanalivolt & co
            defval(0) = CInt(val(0) / 100)
            ' defval keeps each converted value divided by 100 and rounded by CInt, e.g. 1234
            ' gives 12, for later use.
            defval(1) = CInt(val(1) / 100)
            defval(2) = CInt(val(2) / 100)

            mRtu.Timeout = 3000

            'facciamo asserzione su nb dopo aver impostato la tensione su tutti i canali OUT
            'tmb, da avere!
            val(0) = &HCAC0
            ' The write to register 8 precedes the read of register 9 whose reply replaces val; a
            ' zero-length write reply is passed to sendModbusError.
            If mRtu.Write_Single_Register(8, val(0)).Length = 0 Then Me.sendModbusError(Nothing, True)

            val = mRtu.Read_Holding_Registers(9, 1)
            If (val.Length = 0) Then Me.rcvModbusError(Nothing)

            ' Bits 8, 9 and 10 of the register 9 value (masks 256, 512, 1024) pick each output's
            ' mode: a set bit takes the voltage branch with defval clamped to -11..11, a clear bit
            ' the current branch with defval clamped to 0..22.
            If ((val(0) And 256) <> 0) Then

                Me.is_current(0) = False
                If defval(0) < -11 Then defval(0) = -11
                If defval(0) > 11 Then defval(0) = 11
                ' 0 lies inside both ranges assigned below, so the value already satisfies
                ' whichever Minimum and Maximum are set next.
                Me.NumericUpDownOut1Val.Value = 0
                Me.NumericUpDownOut1Val.Minimum = -110
                Me.NumericUpDownOut1Val.Maximum = 110
                Me.NumericUpDownOut1Val.Value = defval(0)

            Else

                ' is_current(i) records the mode of output i, True for the current branch and
                ' False for the voltage branch.
                Me.is_current(0) = True
                If defval(0) < 0 Then defval(0) = 0
                If defval(0) > 22 Then defval(0) = 22
                Me.NumericUpDownOut1Val.Value = 0
                Me.NumericUpDownOut1Val.Minimum = 0
                Me.NumericUpDownOut1Val.Maximum = 110
                Me.NumericUpDownOut1Val.Value = defval(0)

            End If

            If ((val(0) And 512) <> 0) Then

                Me.is_current(1) = False
                If defval(1) < -11 Then defval(1) = -11
                If defval(1) > 11 Then defval(1) = 11
                Me.NumericUpDownOut2Val.Value = 0
                Me.NumericUpDownOut2Val.Minimum = -110
                Me.NumericUpDownOut2Val.Maximum = 110
                Me.NumericUpDownOut2Val.Value = defval(1)

            Else

                Me.is_current(1) = True
                If defval(1) < 0 Then defval(1) = 0
                If defval(1) > 22 Then defval(1) = 22
                Me.NumericUpDownOut2Val.Value = 0
                Me.NumericUpDownOut2Val.Minimum = 0
                Me.NumericUpDownOut2Val.Maximum = 110
                Me.NumericUpDownOut2Val.Value = defval(1)

            End If

            If ((val(0) And 1024) <> 0) Then

                Me.is_current(2) = False
                If defval(2) < -11 Then defval(2) = -11
                If defval(2) > 11 Then defval(2) = 11
                Me.NumericUpDownOut3Val.Value = 0
                Me.NumericUpDownOut3Val.Minimum = -110
                Me.NumericUpDownOut3Val.Maximum = 110
                Me.NumericUpDownOut3Val.Value = defval(2)

            Else

                Me.is_current(2) = True
                If defval(2) < 0 Then defval(2) = 0
                If defval(2) > 22 Then defval(2) = 22
                Me.NumericUpDownOut3Val.Value = 0
                Me.NumericUpDownOut3Val.Minimum = 0
                Me.NumericUpDownOut3Val.Maximum = 110
                Me.NumericUpDownOut3Val.Value = defval(2)

            End If

            'metto in sleep il generatore
            mRtu.Write_Single_Register(8, &HC1A0)

            ' The port is closed here only when nothing earlier in the Try block threw.
            mCom.Serial_Close()

        Catch ex As Exception
            Me.sendModbusError(ex, True)
        End Try

        ' Runs whether or not the Try block succeeded: stato becomes 10, nuovaTab is called,
        ' forward is disabled, back enabled, and Timer4 started with a 2000 ms interval.
        stato = 10
        Me.nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        Timer4.Interval = 2000
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Splits v into two words in reply(ind) and reply(ind + 1), high word first: 70000 gives 1 and
    ''' 4464. The high slot holds a single 16-bit word only when v is below 2^32, and ind + 1 must
    ''' lie within reply.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As UInt64)
        reply(ind) = CInt(CLng(v) \ 65536)
        reply(ind + 1) = CInt(Decimal.Remainder(v, 65536D))
    End Sub
End Class
