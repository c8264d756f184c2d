Imports System.IO.Ports
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'variabili globali modbus e seriale
    'variabile stato
    'punta al form da visualizzare nel tabcontrol
    'gestione della ComboBox con baudrate
    'stabilisce il valore di default
    'gestione connessione offline
    'quando è settata la procedura di setup salta tutto in caso di connessione offline

    ''' <summary>
    ''' Clamps before assigning. An inverted range is first collapsed onto the new maximum, then the
    ''' value is forced inside the range. Example: value 20, minimum 10, maximum 5 gives minimum 5
    ''' and value 5.
    ''' </summary>
    Private Sub CambiaValore(ByRef valoreattuale As Decimal, ByRef minimoattuale As Decimal, ByRef massimoattuale As Decimal, ByVal nuovovalore As Decimal, ByVal nuovominimo As Decimal, ByVal nuovomassimo As Decimal)
        'assegna in sicurezza nuovo valore, minimo e massimo
        'verifica che il nuovo minimo sia minore del nuovo massimo

        If nuovominimo > nuovomassimo Then
            nuovominimo = nuovomassimo
        End If

        'verifica che nuovovalore sia maggiore del nuovo minimo
        If nuovovalore < nuovominimo Then
            nuovovalore = nuovominimo
        End If

        'verifica che il nuovo valore sia minore del nuovo massimo
        If nuovovalore > nuovomassimo Then
            nuovovalore = nuovomassimo
        End If

        massimoattuale = 999999999
        minimoattuale = -999999999

        'assegna il nuovo valore, il nuovo massimo e il nuovo minimo
        valoreattuale = nuovovalore
        massimoattuale = nuovomassimo
        minimoattuale = nuovominimo
    End Sub

    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        If offline = True Then
            ' In offline mode ricercaOffline decides the path. False opens the setup page (stato
            ' 6) and starts Timer2. True sends the Modbus setup straight away, as in online mode.
            If ricercaOffline() = False Then
                'fa il setup e' la prima volta che si apre la cfg, varia lo stato della procedura
                stato = 6
                'sblocca i pulsanti per l'avanzamento
                'lo sblocco avviene qui in modo definitivo eliminando lo sblocco dalla procedura nuovatab
                'l'avanzamento e' possibile solo quando tutti i controlli sono OK
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                'forza l'interfaccia grafica per l'invio del comando di setup Modbus
                'seleziona automaticamente il primo elemento di ogni combobox
                If cmbModbusParity.SelectedIndex = -1 Then
                    cmbModbusParity.SelectedIndex = 0
                End If
                If cmbModbusBaud.SelectedIndex = -1 Then
                    cmbModbusBaud.SelectedIndex = defaultBaudRateIndex
                End If
                ' Runs the timer work once now, because a Windows Forms timer raises its first
                ' Tick only after one full interval.
                Timer2_action()
                Timer2.Start()
            Else
                'forza l'interfaccia grafica per l'invio del comando di setup Modbus
                pBar3.Value = 0
                pBar3.Visible = True

                'invia il comando di setup dei parametri modbus
                sendModbus(pBar3, True)

                ' Reset and hidden after the send so the next send starts from an empty bar.
                pBar3.Value = 0
                pBar3.Visible = False
            End If
        Else
            'forza l'interfaccia grafica per l'invio del comando di setup Modbus
            pBar3.Value = 0
            pBar3.Visible = True

            'invia il comando di setup dei parametri modbus
            sendModbus(pBar3, True)

            pBar3.Value = 0
            pBar3.Visible = False
        End If
    End Sub


    Private Sub btnOKConfigura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOKConfigura.Click
        'prova a cambiare il setup della scheda

        Try
            'seleziona porta seriale modbus con cui comunicare per vedere se e' connessa e settata la scheda
            Dim baud As String
            baud = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
            ' Each baud item must hold the rate followed by a space, so "9600 baud" gives "9600".
            ' Without a space, Substring throws and the Catch below closes the port and shows the error.
            baud = baud.Substring(0, baud.IndexOf(" "))

            'variabile di supporto parità
            Dim ParitàSupporto As System.IO.Ports.Parity

            ' Parity index 0 is None, index 2 is Even, and every other index, including 1, is Odd.
            ' The combo items must stay in that order.
            If cmbModbusParity.SelectedIndex = 0 Then
                ParitàSupporto = Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                ParitàSupporto = Parity.Even
            Else
                ParitàSupporto = Parity.Odd
            End If

            mCom.Serial_Open(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(baud), ParitàSupporto, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = CInt(numModbusAddr.Value)
            mRtu.Timeout = 1000

            'prima di iniziare controlla se il setup è andato a buon fine

            If checkConnected(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(baud), ParitàSupporto, CInt(numModbusAddr.Value)) = False Then
                Timer4.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                'lo sblocco avviene qui in modo definitivo eliminando lo sblocco dalla procedura nuovatab
                'l'avanzamento e' possibile solo quando tutti i controlli sono OK
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
                Exit Sub
            End If

            'azzera la barra
            Me.pBarReading.Value = 0

            'blocca il reset 
            Dim reg3() As Integer = mRtu.Read_Holding_Registers(3, 1)
            If reg3.Length = 0 Then
                rcvModbusError(Nothing)
                Exit Sub
            End If

            ' Read-modify-write of register 3: the value just read is ORed with &H1000, so only
            ' bit 12 is set and all other bits are kept. For example, &H0005 becomes &H1005.
            If mRtu.Write_Single_Register(3, reg3(0) Or &H1000).Length = 0 Then
                sendModbusError(Nothing, True)
                Exit Sub
            End If

            'ora possiamo avanzare anche a -1 che è la fine della procedura di test
            stato = 10
            nuovaTab()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            Timer4.Start()
            'chiude la porta seriale alla fine, quando non serve più
            mCom.Serial_Close()
        Catch ex As Exception
            If mCom.Serial_isOpen() Then
                mCom.Serial_Close()
            End If
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End Try
    End Sub

    Private Sub btnCancelConfigura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelConfigura.Click
        ' Cancel moves to stato 7 and leaves only the back button usable.
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub


    ''' <summary>
    ''' Scales a percentage linearly between minimo and massimo and cuts the result to three
    ''' decimals. CInt rounds halves to the even integer. Example: 50 percent of 4..20 gives 4 + 16
    ''' / 100 * 50 = 12; 33.33333 percent of 0..10 gives 3333.333, then 3333, then 3.333. CInt
    ''' throws OverflowException once the value times 1000 leaves the Integer range.
    ''' </summary>
    Private Function CalcolaValoreUscita(ByVal percentuale As Decimal, ByVal minimo As Decimal, ByVal massimo As Decimal) As Decimal
        'arrotonda a tre cifre decimali
        CalcolaValoreUscita = CInt((minimo + (massimo - minimo) / 100 * percentuale) * 1000) / 1000
    End Function

    Private Sub ButtonScriviOut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScriviOut1.Click
        Dim out As Integer
        ' The value is sent in hundredths, so 12.34 becomes 1234. The implicit Decimal to Integer
        ' conversion rounds halves to even, so 12.345 gives 1234.
        out = NumericUpDownOut1Val.Value * 100

        out = Int32_To_UnsignedShort(out)

        ' Output 1 goes to holding register 4, output 2 to register 5 and output 3 to register 6.
        ' An empty reply counts as a failed write.
        If mRtu.Write_Single_Register(4, out).Length = 0 Then
            sendModbusError(Nothing, True)
        End If
    End Sub


    Private Sub ButtonScriviOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScriviOut2.Click
        Dim out As Integer
        out = NumericUpDownOut2Val.Value * 100

        out = Int32_To_UnsignedShort(out)

        If mRtu.Write_Single_Register(5, out).Length = 0 Then
            sendModbusError(Nothing, True)
        End If
    End Sub

    Private Sub ButtonScriviOut3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScriviOut3.Click
        Dim out As Integer
        out = NumericUpDownOut3Val.Value * 100

        out = Int32_To_UnsignedShort(out)

        If mRtu.Write_Single_Register(6, out).Length = 0 Then
            sendModbusError(Nothing, True)
        End If
    End Sub

    'converte in decimal di 16 bit senza segno
    Private Function Int32_To_UnsignedShort(ByVal val As Int32) As Int32
        ' Maps a signed value onto the 0..65535 register range in two's complement: -1 gives
        ' 65535, -150 gives 65386, and positive values pass unchanged. The result stays within
        ' 0..65535 only for inputs from -65536 to 65535.
        If val < 0 Then
            'Negative Number
            Int32_To_UnsignedShort = 65536 + val
        Else
            'Positive Number
            Int32_To_UnsignedShort = val
        End If
    End Function

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        cambiaLingua(True)
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        showHelp()
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        checkVersione()
    End Sub

    ''' <summary>
    ''' Every way of touching an output field pauses the running test, so Timer4 cannot act while a
    ''' value is being edited. ValueChanged also fires when code sets Value, so a programmatic
    ''' change pauses the test too.
    ''' </summary>
    Private Sub NumericUpDownOut1Val_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut1Val.ValueChanged
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut1Val.Click
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut1Val.DoubleClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut1Val.Enter
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownOut1Val.KeyDown
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumericUpDownOut1Val.KeyPress
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownOut1Val.KeyUp
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut1Val.MouseClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut1Val.MouseDoubleClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut1Val.MouseDown
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut1Val_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut1Val.MouseUp
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut2Val.Click
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut2Val.DoubleClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut2Val.ValueChanged
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut2Val.Enter
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownOut2Val.KeyDown
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumericUpDownOut2Val.KeyPress
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownOut2Val.KeyUp
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut2Val.MouseClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut2Val.MouseDoubleClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut2Val.MouseDown
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut2Val_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut2Val.MouseUp
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut3Val.Click
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut3Val.DoubleClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut3Val.Enter
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownOut3Val.KeyDown
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumericUpDownOut3Val.KeyPress
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownOut3Val.KeyUp
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut3Val.MouseClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut3Val.MouseDoubleClick
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut3Val.MouseDown
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDownOut3Val.MouseUp
        PausaTest()
    End Sub

    Private Sub NumericUpDownOut3Val_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownOut3Val.ValueChanged
        PausaTest()
    End Sub

    ''' <summary>
    ''' Timer4 drives the running test, and TimerPauseTest brings it back after its interval.
    ''' </summary>
    Private Sub PausaTest()
        TimerPauseTest.Start()
        Timer4.Stop()
    End Sub

    ''' <summary>
    ''' Stops itself first so it acts as a one-shot, then resumes the test.
    ''' </summary>
    Private Sub TimerPauseTest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPauseTest.Tick
        TimerPauseTest.Stop()
        Timer4.Start()
    End Sub

    Private Sub TabPage26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage26.Click

    End Sub

    Private Sub TabPage35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage35.Click

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only when called through Dispose, not from the finalizer, before
        ' the base form releases its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
