' Configures a Modbus RTU device over a serial port from this wizard form. sendModbus packs
' control values into holding registers and writes them, receiveModbus reads the same registers
' back into the controls, and Timer4_Tick polls them periodically to refresh the display. All
' three share mCom and mRtu: each opens the port with the settings in cmbModbusCom, cmbModbusBaud
' and cmbModbusParity, binds mRtu to it, and closes it at the end or in an error handler. They
' agree on one register layout: 1 holds baud and address, 2 the timeout, 3 a flag field, 11–22 the
' output scales and 68–70 the safety values. The stato variable together with nuovaTab decides
' which wizard page is shown.
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "AzioneMulti"
    ''' <summary>
    ''' Writes the settings in a fixed order to the device at numModbusAddr and stops at the first
    ''' write whose reply is empty. It returns True only when every checked write succeeds without
    ''' an exception. When sh is False, no success or error message is shown, but the port is still
    ''' closed on failure. pBar1 advances in steps from 0 to 100.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            ' Closing first means Serial_Open always starts from a closed port, even if an earlier
            ' operation left it open.
            If mCom.Serial_isOpen Then mCom.Serial_Close()

            'inizializzo seriale e rtu
            Dim baud As String = CType(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex), String)
            ' Keeps the text before the first space of the baud item, so an item such as "19200
            ' bps" gives "19200". An item with no space makes Substring throw, and the Catch turns
            ' that into a failed send.
            baud = baud.Substring(0, baud.IndexOf(" "))

            ' Index 0 maps to None, 2 to Even, and any other index, including 1, to Odd. The same
            ' mapping is repeated in receiveModbus and Timer4_Tick.
            Dim par As Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                par = Parity.None
            Else
                If cmbModbusParity.SelectedIndex = 2 Then
                    par = Parity.Even
                Else
                    par = Parity.Odd
                End If
            End If

            ' Opens with 8 data bits, one stop bit and no handshake. mRtu must be bound to mCom
            ' after opening and before any register call.
            mCom.Serial_Open(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), CType(baud, Integer), par, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = CInt(numModbusAddr.Value)
            mRtu.Timeout = 1000

            Dim reply(1) As Integer

            pBar1.Value = 0

            'Nuovo baude rate

            reply(0) = ComboBoxNewBaud.SelectedIndex * 256
            ' Register 1 packs the new baud index in the high byte and the new address in the low
            ' byte. Index 3 with address 17 gives 3*256 + 17 = 785, which receiveModbus splits
            ' back with &HFF00 and &HFF.
            reply(0) += NumericUpDownModbusNewAddr.Value

            ' The reply length is the success test: an empty array means no answer. In that case
            ' the method closes the port and returns without writing any later register.
            If mRtu.Write_Single_Register(1, reply(0)).Length = 0 Then sendModbusError(Nothing, sh) : Return False


            'Timeout
            pBar1.Value = 12

            ' The control value is scaled by ten, so 2.3 is sent as 23, and receiveModbus divides
            ' by ten on the way back.
            reply(0) = NumericUpDownTimeoutComunicazione.Value * 10

            If mRtu.Write_Single_Register(2, reply(0)).Length = 0 Then sendModbusError(Nothing, sh) : Return False

            'Ritardo di risposta
            pBar1.Value = 24

            ' Register 3 is a bit field built from zero: 4 for the response delay, 8 or 8+16 for
            ' the new parity, &H80 for fail mode, and &H1000 always. Delay on, parity index 2 and
            ' fail index 1 give 4 + 24 + 128 + 4096 = 4252.
            reply(0) = 0

            If ComboBoxModbusDelayResponse.SelectedIndex = 1 Then
                reply(0) = reply(0) Or 4
            End If


            ' Parity index 0 sets neither bit 8 nor bit 16. receiveModbus reads 8 alone as index 1
            ' and 8 with 16 as index 2.
            If ComboBoxNewParity.SelectedIndex = 1 Then
                reply(0) = reply(0) Or 8
            Else
                If ComboBoxNewParity.SelectedIndex = 2 Then
                    reply(0) = reply(0) Or (8 Or 16)
                End If
            End If

            If ComboBoxFailMode.SelectedIndex = 1 Then
                reply(0) = reply(0) Or &H80
            End If
            ' Set on every send. Timer4_Tick checks for this bit in register 3 to decide whether
            ' to keep polling.
            reply(0) = reply(0) Or &H1000


            If mRtu.Write_Single_Register(3, reply(0)).Length = 0 Then sendModbusError(Nothing, sh) : Return False


            'Scale Uscite
            pBar1.Value = 36
            ReDim reply(6)

            ' Scale limits are sent in thousandths as 16-bit two's complement, so -1.5 becomes
            ' -1500 and then 64036. receiveModbus undoes both steps.
            reply(0) = Converti_Integer_To_Integer16(CInt(InizioScalaOut1.Value * 1000))
            reply(1) = Converti_Integer_To_Integer16(CInt(FineScalaOut1.Value * 1000))
            reply(2) = Converti_Integer_To_Integer16(CInt(InizioScalaOut2.Value * 1000))
            reply(3) = Converti_Integer_To_Integer16(CInt(FineScalaOut2.Value * 1000))
            reply(4) = Converti_Integer_To_Integer16(CInt(InizioScalaOut3.Value * 1000))
            reply(5) = Converti_Integer_To_Integer16(CInt(FineScalaOut3.Value * 1000))

            ' Each output writes its limit pair to one of two register blocks chosen by its type:
            ' index 0 uses 17–22 and index 1 uses 11–16, two registers per output. An output whose
            ' type combo is neither 0 nor 1 gets no scale write at all.
            If ComboBoxOut1Type.SelectedIndex = 0 Then
                If mRtu.Write_Single_Register(17, reply(0)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
                If mRtu.Write_Single_Register(18, reply(1)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
            ElseIf ComboBoxOut1Type.SelectedIndex = 1 Then
                If mRtu.Write_Single_Register(11, reply(0)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
                If mRtu.Write_Single_Register(12, reply(1)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
            End If
            pBar1.Value = 50
            If ComboBoxOut2Type.SelectedIndex = 0 Then
                If mRtu.Write_Single_Register(19, reply(2)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
                If mRtu.Write_Single_Register(20, reply(3)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
            ElseIf ComboBoxOut2Type.SelectedIndex = 1 Then
                If mRtu.Write_Single_Register(13, reply(2)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
                If mRtu.Write_Single_Register(14, reply(3)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
            End If
            pBar1.Value = 65
            If ComboBoxOut3Type.SelectedIndex = 0 Then
                If mRtu.Write_Single_Register(21, reply(4)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
                If mRtu.Write_Single_Register(22, reply(5)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
            ElseIf ComboBoxOut3Type.SelectedIndex = 1 Then
                If mRtu.Write_Single_Register(15, reply(4)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
                If mRtu.Write_Single_Register(16, reply(5)).Length = 0 Then sendModbusError(Nothing, sh) : Return False
            End If

            pBar1.Value = 80
            'Valori di sicurezza
            ReDim reply(3)
            ' Safety values use hundredths in the same 16-bit form, so -2.5 becomes -250 and is
            ' sent as 65286.
            reply(0) = Converti_Integer_To_Integer16(CInt(NumericUpDownSafety_val1.Value * 100))
            reply(1) = Converti_Integer_To_Integer16(CInt(NumericUpDownSafety_val2.Value * 100))
            reply(2) = Converti_Integer_To_Integer16(CInt(NumericUpDownSafety_val3.Value * 100))

            ' Writes registers 68, 69 and 70 in one request, taken from reply(0..2).
            If mRtu.Write_Multiple_Register(68, 3, reply).Length = 0 Then sendModbusError(Nothing, sh) : Return False
            ' Unlike the writes above, the reply of this write has no effect on the return value.
            mRtu.Write_Single_Register(8, 49568)

            'Fine
            pBar1.Value = 100

            ' On this path the port is closed here; failure paths close it in sendModbusError.
            mCom.Serial_Close()
            If sh Then visualizzaMsg(My.Resources.SendOk)
            Return True

        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps a signed value to its 16-bit register form by adding 65536 to negatives, so -1 becomes
    ''' 65535, while zero and positives pass through. Val is ByRef, so a variable passed in is
    ''' changed as well.
    ''' </summary>
    Private Function Converti_Integer_To_Integer16(ByRef Val As Integer) As Integer
        If Val < 0 Then
            Val = 65535 + Val + 1
        End If
        Return Val
    End Function

    ''' <summary>
    ''' Inverse of Converti_Integer_To_Integer16: 32768–65535 become negative (65535 → -1, 64036 →
    ''' -1500) and 0–32767 are unchanged. Because Val is ByRef, an array element passed in is
    ''' rewritten in place as well as returned.
    ''' </summary>
    Private Function Converti_Integer16_To_Integer(ByRef Val As Integer) As Integer
        If Val >= 32768 Then
            Val = -(65535 - Val + 1)
        End If
        Return Val
    End Function

    ''' <summary>
    ''' Rebuilds a Single from two registers, with reply(ind) as the more significant word and
    ''' reply(ind+1) as the less. Each word is split into low and high bytes placed in b(0..3) for
    ''' BitConverter.ToSingle. An empty reply yields 0 instead of an exception.
    ''' </summary>
    Private Function getFloat(ByRef reply As Integer(), ByVal ind As Integer) As Single

        Dim b(3) As Byte

        If reply.Length <> 0 Then
            b(1) = CType(reply(ind + 1) \ 256, Byte)
            b(0) = CType(reply(ind + 1) Mod 256, Byte)
            b(3) = CType(reply(ind) \ 256, Byte)
            b(2) = CType(reply(ind) Mod 256, Byte)
            Return BitConverter.ToSingle(b, 0)
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Inverse of getFloat: writes BitConverter bytes 2–3 of the Single as one word to reply(ind)
    ''' and bytes 0–1 to reply(ind+1). The array must have room at ind+1.
    ''' </summary>
    Private Sub setFloat(ByRef reply As Integer(), ByVal ind As Integer, ByVal s As Single)
        Dim b() As Byte

        b = BitConverter.GetBytes(s)
        reply(ind + 1) = b(1) * 256 + b(0)
        reply(ind) = b(3) * 256 + b(2)

    End Sub

    ''' <summary>
    ''' Failure path for sendModbus: closes the port if open and shows SendErr only when sh is True.
    ''' ex is Nothing when the device simply gave no reply.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        If sh Then visualizzaMsgErrore(My.Resources.SendErr, ex)
    End Sub

    ''' <summary>
    ''' Disables both load buttons and shows pBar2 while receiveModbus runs on the UI thread, then
    ''' restores them whatever the outcome. Success moves to state 9; failure returns to state 1
    ''' with the not-connected status. Either way, Back is enabled and Forward disabled.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True

        If receiveModbus() Then
            stato = 9
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

    ''' <summary>
    ''' Joins two registers into one unsigned value with reply(ind) as the high word, so 1 and 2
    ''' give 65538.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply As Integer(), ByVal ind As Integer) As ULong
        Return CULng(reply(ind) * 65536L + reply(ind + 1))
    End Function

    ''' <summary>
    ''' Fills the form from the device, using a shorter 600 ms timeout. Output types are read first
    ''' because they decide which register block supplies each scale. It shows ReadErr and returns
    ''' False at the first empty reply or exception; on success it closes the port and shows ReadOk.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()

            'inizializzo seriale e rtu
            Dim baud As String = CType(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex), String)
            baud = baud.Substring(0, baud.IndexOf(" "))

            Dim par As Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                par = Parity.None
            Else
                If cmbModbusParity.SelectedIndex = 2 Then
                    par = Parity.Even
                Else
                    par = Parity.Odd
                End If
            End If

            mCom.Serial_Open(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), CType(baud, Integer), par, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = CInt(numModbusAddr.Value)
            mRtu.Timeout = 600

            'Salvo sul dispositivo una marea di roba per vedere le quattro cose che mi servono per la configurazione
            If mRtu.Write_Single_Register(8, 51904).Length = 0 Then rcvModbusError(Nothing) : Return False

            'tipologia out (corrente o tensione)
            Dim reply() As Integer = mRtu.Read_Holding_Registers(9, 1)
            If reply.Length = 0 Then rcvModbusError(Nothing) : Return False
            ' Bits &H100, &H200 and &H400 of register 9 set outputs 1–3 to type index 1 when set
            ' and 0 when clear. The Integer result of And counts as True when it is nonzero.
            If reply(0) And &H100 Then
                ComboBoxOut1Type.SelectedIndex = 1
            Else
                ComboBoxOut1Type.SelectedIndex = 0
            End If

            If reply(0) And &H200 Then
                ComboBoxOut2Type.SelectedIndex = 1
            Else
                ComboBoxOut2Type.SelectedIndex = 0
            End If

            If reply(0) And &H400 Then
                ComboBoxOut3Type.SelectedIndex = 1
            Else
                ComboBoxOut3Type.SelectedIndex = 0
            End If

            ' Runs after all three type combos are set and before any scale value is loaded.
            AggiornaDip()

            'Scale Uscite
            ' reply(0..5) are registers 11–16 and reply(6..11) are registers 17–22. That matches
            ' the pairs written per type in sendModbus.
            reply = mRtu.Read_Holding_Registers(11, 12)
            If reply.Length = 0 Then rcvModbusError(Nothing) : Return False

            ' All twelve values are made signed in place before dividing, so 64036 shows as -1.5.
            reply(0) = Converti_Integer16_To_Integer(reply(0))
            reply(1) = Converti_Integer16_To_Integer(reply(1))
            reply(2) = Converti_Integer16_To_Integer(reply(2))
            reply(3) = Converti_Integer16_To_Integer(reply(3))
            reply(4) = Converti_Integer16_To_Integer(reply(4))
            reply(5) = Converti_Integer16_To_Integer(reply(5))
            reply(6) = Converti_Integer16_To_Integer(reply(6))
            reply(7) = Converti_Integer16_To_Integer(reply(7))
            reply(8) = Converti_Integer16_To_Integer(reply(8))
            reply(9) = Converti_Integer16_To_Integer(reply(9))
            reply(10) = Converti_Integer16_To_Integer(reply(10))
            reply(11) = Converti_Integer16_To_Integer(reply(11))

            ' The last argument to CambiaValore_LimitiScala is False for values from the 11–16
            ' block and True for the 17–22 block, the same pairing Timer4_Tick uses.
            If ComboBoxOut1Type.SelectedIndex = 1 Then
                CambiaValore_LimitiScala(InizioScalaOut1, CDec(reply(0) / 1000), False)
                CambiaValore_LimitiScala(FineScalaOut1, CDec(reply(1) / 1000), False)
            Else
                CambiaValore_LimitiScala(InizioScalaOut1, CDec(reply(6) / 1000), True)
                CambiaValore_LimitiScala(FineScalaOut1, CDec(reply(7) / 1000), True)
            End If

            If ComboBoxOut2Type.SelectedIndex = 1 Then
                CambiaValore_LimitiScala(InizioScalaOut2, CDec(reply(2) / 1000), False)
                CambiaValore_LimitiScala(FineScalaOut2, CDec(reply(3) / 1000), False)
            Else
                CambiaValore_LimitiScala(InizioScalaOut2, CDec(reply(8) / 1000), True)
                CambiaValore_LimitiScala(FineScalaOut2, CDec(reply(9) / 1000), True)
            End If

            If ComboBoxOut3Type.SelectedIndex = 1 Then
                CambiaValore_LimitiScala(InizioScalaOut3, CDec(reply(4) / 1000), False)
                CambiaValore_LimitiScala(FineScalaOut3, CDec(reply(5) / 1000), False)
            Else
                CambiaValore_LimitiScala(InizioScalaOut3, CDec(reply(10) / 1000), True)
                CambiaValore_LimitiScala(FineScalaOut3, CDec(reply(11) / 1000), True)
            End If

            'Timeout di comunicazione
            reply = mRtu.Read_Holding_Registers(2, 1)
            If reply.Length = 0 Then rcvModbusError(Nothing) : Return False
            ' Register 2 holds the timeout in tenths, so 15 reads back as 1.5.
            NumericUpDownTimeoutComunicazione.Value = CDec(reply(0) / 10)

            'Ritardo di risposta
            reply = mRtu.Read_Holding_Registers(3, 1)
            If reply.Length = 0 Then rcvModbusError(Nothing) : Return False
            ' Decodes the same bits that sendModbus packs into register 3.
            If reply(0) And 4 Then
                ComboBoxModbusDelayResponse.SelectedIndex = 1
            Else
                ComboBoxModbusDelayResponse.SelectedIndex = 0
            End If

            'Selezione della parità
            If (reply(0) And 8) Then
                ' Bit 16 is checked only when bit 8 is set, so 16 on its own reads back as index
                ' 0.
                If (reply(0) And 16) Then
                    ComboBoxNewParity.SelectedIndex = 2
                Else
                    ComboBoxNewParity.SelectedIndex = 1
                End If
            Else
                ComboBoxNewParity.SelectedIndex = 0
            End If

            'Modalità di safe state
            If (reply(0) And &H80) Then
                ComboBoxFailMode.SelectedIndex = 1
            Else
                ComboBoxFailMode.SelectedIndex = 0
            End If

            'Indirizzo / baudrate
            reply = mRtu.Read_Holding_Registers(1, 1)
            If reply.Length = 0 Then rcvModbusError(Nothing) : Return False
            ' Splits register 1 so that 785 gives baud index 3 and address 17. A high byte beyond
            ' the combo's item count makes the SelectedIndex assignment throw, which ends in
            ' ReadErr through the Catch.
            ComboBoxNewBaud.SelectedIndex = CInt((reply(0) And &HFF00) / 256)
            NumericUpDownModbusNewAddr.Value = reply(0) And &HFF

            'Valori di sicurezza
            reply = mRtu.Read_Holding_Registers(68, 3)
            If reply.Length = 0 Then rcvModbusError(Nothing) : Return False
            ' Undoes the send encoding: 65286 becomes -250 and then -2.5.
            reply(0) = Converti_Integer16_To_Integer(reply(0))
            reply(1) = Converti_Integer16_To_Integer(reply(1))
            reply(2) = Converti_Integer16_To_Integer(reply(2))
            NumericUpDownSafety_val1.Value = CDec(reply(0) / 100)
            NumericUpDownSafety_val2.Value = CDec(reply(1) / 100)
            NumericUpDownSafety_val3.Value = CDec(reply(2) / 100)

            mCom.Serial_Close()
            ' Unlike sendModbus, there is no flag to suppress this message.
            visualizzaMsg(My.Resources.ReadOk)
            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failure path for receiveModbus and Timer4_Tick: closes the port if open and always shows
    ''' ReadErr. ex is Nothing when the device gave no reply.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

    ''' <summary>
    ''' ricercaOffline is called only when offline is True. If it returns False, the wizard goes
    ''' back to state 1, the link is reset to parity None and the default baud, Timer2_action runs
    ''' once at once, and Timer2 continues from there. Otherwise the buttons are disabled while
    ''' sendModbus runs with messages shown, and the tab is refreshed whatever sendModbus returns.
    ''' </summary>
    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click
        If offline AndAlso Not ricercaOffline() Then
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True

            'cambio parametri di comunicazione 
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = defaultBaudRateIndex

            Timer2_action()

            'faccio partire il timer che mi cerca il dispositivo
            Timer2.Start()
        Else
            btnChangeCfg.Enabled = False
            btnSendStrum.Enabled = False
            pBar3.Value = 0
            pBar3.Visible = True
            sendModbus(pBar3)
            btnChangeCfg.Enabled = True
            btnSendStrum.Enabled = True
            pBar3.Value = 0
            pBar3.Visible = False
            nuovaTab()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Moves to state 3 with cmbMBon reset to its first item and both navigation buttons enabled.
    ''' </summary>
    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        stato = 3
        cmbMBon.SelectedIndex = 0
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
    End Sub


    ''' <summary>
    ''' Gives the same result as Converti_Integer16_To_Integer for 0–65535 but takes its value
    ''' ByVal, so the caller's variable is left alone: &amp;HFFFF → -1 and &amp;H7FFF unchanged.
    ''' </summary>
    Private Function getint(ByVal val As Integer) As Integer
        If (val And &H8000) <> 0 Then
            Return val - &H10000
        Else
            Return val
        End If
    End Function

    ''' <summary>
    ''' Polls the device: checks the link, then the register 3 flag, then the twelve scale registers
    ''' and register 7, moving pBarReading in quarters. Setting Interval on every tick makes each
    ''' tick after the first one second apart.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Interval = 1000
        Try
            'controllo se il dispositivo è ancora connesso

            Dim baud As String = CType(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex), String)
            baud = baud.Substring(0, baud.IndexOf(" "))

            Dim par As Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                par = Parity.None
            Else
                If cmbModbusParity.SelectedIndex = 2 Then
                    par = Parity.Even
                Else
                    par = Parity.Odd
                End If
            End If

            mCom.Serial_Open(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), CType(baud, Integer), par, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = CInt(numModbusAddr.Value)
            mRtu.Timeout = 1000

            ' Receives the same port, baud, parity (as Integer) and address used to open the port.
            ' False stops polling and returns to state 1 with both navigation buttons disabled.
            If checkConnected(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), CType(baud, Integer), CInt(par), CInt(numModbusAddr.Value)) = False Then
                Timer4.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
                Exit Sub
            End If

            pBarReading.Value = 0

            Dim reply() As Integer = mRtu.Read_Holding_Registers(3, 1)
            ' Polling waits while the message is shown, so it is not shown again on each tick.
            If reply.Length = 0 Then Timer4.Stop() : rcvModbusError(Nothing) : Timer4.Start() : Exit Sub

            pBarReading.Value = 25
            'se il dispositivo si è resettato lo rileggo (situazione di sicurezza)
            If ((reply(0) And &H1000) = 0) Then
                ' If the &H1000 bit that sendModbus always writes is absent, polling stops, the
                ' port is closed and the wizard moves to state 5 with navigation disabled.
                Timer4.Stop()
                stato = 5
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
                If mCom.Serial_isOpen Then mCom.Serial_Close()
                Exit Sub
            End If

            'Scale Uscite
            ' This uses the same layout as receiveModbus. The branch labelled V reads registers
            ' 11–16 and the branch labelled mA reads registers 17–22.
            Dim scales() As Integer = mRtu.Read_Holding_Registers(11, 12)
            If scales.Length = 0 Then Timer4.Stop() : rcvModbusError(Nothing) : Timer4.Start() : Exit Sub
            ' Signed conversion as in receiveModbus, so negative limits display correctly.
            scales(0) = Converti_Integer16_To_Integer(scales(0))
            scales(1) = Converti_Integer16_To_Integer(scales(1))
            scales(2) = Converti_Integer16_To_Integer(scales(2))
            scales(3) = Converti_Integer16_To_Integer(scales(3))
            scales(4) = Converti_Integer16_To_Integer(scales(4))
            scales(5) = Converti_Integer16_To_Integer(scales(5))
            scales(6) = Converti_Integer16_To_Integer(scales(6))
            scales(7) = Converti_Integer16_To_Integer(scales(7))
            scales(8) = Converti_Integer16_To_Integer(scales(8))
            scales(9) = Converti_Integer16_To_Integer(scales(9))
            scales(10) = Converti_Integer16_To_Integer(scales(10))
            scales(11) = Converti_Integer16_To_Integer(scales(11))

            pBarReading.Value = 50
            ' The timeout stays at 3000 ms while the three output blocks update and returns to
            ' 1000 ms before register 7 is read.
            mRtu.Timeout = 3000

            ' Here is_current(n) picks the register block, not the type combos. The range text is
            ' built from the controls' Text after CambiaValore_LimitiScala has set them. The
            ' output value comes from CalcolaValoreUscita applied to the setpoint and that range.
            If is_current(0) = False Then
                CambiaValore_LimitiScala(InizioScalaOut1, CDec(scales(0) / 1000), False)
                CambiaValore_LimitiScala(FineScalaOut1, CDec(scales(1) / 1000), False)
                TextBoxOut1Type.Text = InizioScalaOut1.Text + " V - " + FineScalaOut1.Text + " V"

                TextBoxOutValue1.Text = CalcolaValoreUscita(NumericUpDownOut1Val.Value, InizioScalaOut1.Value, FineScalaOut1.Value).ToString + " V"
            Else
                CambiaValore_LimitiScala(InizioScalaOut1, CDec(scales(6) / 1000), True)
                CambiaValore_LimitiScala(FineScalaOut1, CDec(scales(7) / 1000), True)
                TextBoxOut1Type.Text = InizioScalaOut1.Text + " mA - " + FineScalaOut1.Text + " mA"

                TextBoxOutValue1.Text = CalcolaValoreUscita(NumericUpDownOut1Val.Value, InizioScalaOut1.Value, FineScalaOut1.Value).ToString + " mA"
            End If

            If is_current(1) = False Then
                CambiaValore_LimitiScala(InizioScalaOut2, CDec(scales(2) / 1000), False)
                CambiaValore_LimitiScala(FineScalaOut2, CDec(scales(3) / 1000), False)
                TextBoxOut2Type.Text = InizioScalaOut2.Text + " V - " + FineScalaOut2.Text + " V"

                TextBoxOutValue2.Text = CalcolaValoreUscita(NumericUpDownOut2Val.Value, InizioScalaOut2.Value, FineScalaOut2.Value).ToString + " V"
            Else
                CambiaValore_LimitiScala(InizioScalaOut2, CDec(scales(8) / 1000), True)
                CambiaValore_LimitiScala(FineScalaOut2, CDec(scales(9) / 1000), True)
                TextBoxOut2Type.Text = InizioScalaOut2.Text + " mA - " + FineScalaOut2.Text + " mA"

                TextBoxOutValue2.Text = CalcolaValoreUscita(NumericUpDownOut2Val.Value, InizioScalaOut2.Value, FineScalaOut2.Value).ToString + " mA"
            End If

            If is_current(2) = False Then
                CambiaValore_LimitiScala(InizioScalaOut3, CDec(scales(4) / 1000), False)
                CambiaValore_LimitiScala(FineScalaOut3, CDec(scales(5) / 1000), False)
                TextBoxOut3Type.Text = InizioScalaOut3.Text + " V - " + FineScalaOut3.Text + " V"

                TextBoxOutValue3.Text = CalcolaValoreUscita(NumericUpDownOut3Val.Value, InizioScalaOut3.Value, FineScalaOut3.Value).ToString + " V"
            Else
                CambiaValore_LimitiScala(InizioScalaOut3, CDec(scales(10) / 1000), True)
                CambiaValore_LimitiScala(FineScalaOut3, CDec(scales(11) / 1000), True)
                TextBoxOut3Type.Text = InizioScalaOut3.Text + " mA - " + FineScalaOut3.Text + " mA"

                TextBoxOutValue3.Text = CalcolaValoreUscita(NumericUpDownOut3Val.Value, InizioScalaOut3.Value, FineScalaOut3.Value).ToString + " mA"
            End If

            'Leggo situazione
            mRtu.Timeout = 1000

            pBarReading.Value = 75
            'devo verificare che gli out non siano mai andati in fail
            ' Any nonzero value in register 7 turns the fail LED on.
            Dim fail() As Integer = mRtu.Read_Holding_Registers(7, 1)
            If fail(0) <> 0 Then
                PictureBoxOutputsFail.BackgroundImage = My.Resources.led_acceso
            Else
                PictureBoxOutputsFail.BackgroundImage = My.Resources.led_spento
            End If

            pBarReading.Value = 100
            mCom.Serial_Close()

        Catch ex As Exception
            ' Any exception only closes the port: no message is shown and Timer4 keeps running, so
            ' the next tick tries again.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
        End Try

    End Sub

    ''' <summary>
    ''' Closing is cancelled unless the user confirms the FinePrg prompt.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Leaves FileToolStripMenuItem1 as the only top-level item in MenuStrip1.
    ''' </summary>
    Public Sub EasySetupInit()
        MenuStrip1.Items.Clear()

        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {FileToolStripMenuItem1})
    End Sub
End Class
