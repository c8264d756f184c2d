' Runs a step-by-step wizard form whose current step is the integer stato. The page for each step
' is kept in tabs(stato), and nuovaTab swaps that page into the tab control after each transition.
' The Next, Back, search, offline and new-configuration handlers change stato and which buttons
' are enabled. The online path probes a Modbus RTU device over the serial port held in mCom,
' through mRtu: checkConnected runs first, then check_fw_rel reads the firmware number into fw.
' Automatic search runs one probe per Timer3 tick, walking addresses, then ra_values entries, then
' serial ports, and fills the connection controls when a device passes both checks.
Imports System.Windows.Forms
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Section and key names used with clsINI. sezGenerale and keyWkDir are read at load, and
    ''' keyLang is written by the language dialog.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' Resolved once at type initialization from the running executable's folder, so it does not
    ''' depend on the current directory.
    ''' </summary>
    Public Shared default_ini As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "default.z3ao")

    'variabili per la ricerca automatica

    'variabili per la nuova parte della ricerca

    Public Sub visualizzaMsg(s As String)
        ' Mode 1 is the one used for plain notices in this form. The dialog is positioned from
        ' this form's location and size and is modal, so the caller waits until it is dismissed.
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
    End Sub
    Public Sub visualizzaMsgErrore(s As String, ex As Exception)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
        ' A second modal dialog with ex.ToString (type, message and stack trace) appears only when
        ' an exception is passed; with Nothing only the text is shown.
        If Not ex Is Nothing Then
            Dim f1 As New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            f1.ShowDialog()
        End If
    End Sub
    Public Function visualizzaConfermaMsg(s As String) As Boolean
        ' Mode 2 is the confirmation variant; any result other than OK, including closing the
        ' dialog, counts as a refusal.
        Dim f As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        If (f.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub Procedura_guidata_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Every designer page is moved into tabs in its original order, so tabs(n) is the page for
        ' step n and the control is left holding exactly one page, which nuovaTab relies on.
        ReDim tabs(TabControl1.TabCount - 1)
        For i = 0 To TabControl1.TabCount - 1
            ' Always index 0, because each RemoveAt(0) shifts the remaining pages down.
            tabs(i) = TabControl1.TabPages(0)
            TabControl1.TabPages.RemoveAt(0)
        Next
        stato = 0 'partiamo da qui
        TabControl1.TabPages.Add(tabs(stato))
        ' Empty text hides the caption of the single visible page.
        TabControl1.TabPages(0).Text = ""
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True
        cmbModbusParity.SelectedIndex = 0
        ' defaultBaudRateIndex must be a valid index into the cmbModbusBaud items, or this
        ' assignment throws.
        cmbModbusBaud.SelectedIndex = defaultBaudRateIndex
        txtStato.Text = My.Resources.Resources.StNonConnesso

        Dim ver As Version = Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Build is appended to Minor without a separator, so version 2.1.5 shows as VER 2.15.
        Label_versione.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)

        ' Falls back to the default argument when the key is missing from the file.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
    End Sub
    Private Sub cambiaLingua(ByVal b As Boolean)
        ' Only the choice is persisted; nothing here applies the culture to the running form,
        ' hence the optional restart notice when b is True.
        Dim f As New frmSelezioneLinguaggio(cult)
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'memorizzo la scelta
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, f.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)
        End If

    End Sub
    ''' <summary>
    ''' Packs s into 16-bit words two characters at a time, with the second character in the high
    ''' byte: "AB" gives 66*256+65 = 16961. An odd length is padded with a null char first, so "ABC"
    ''' fills two words. reply must have room from pos for (length+1)\2 entries.
    ''' </summary>
    Private Sub buildWord(ByRef reply() As Integer, ByVal pos As Integer, ByVal s As String)
        Dim i As Integer
        If s.Length Mod 2 <> 0 Then s += vbNullChar
        ' After padding the length is even, so the division is exact.
        For i = 0 To s.Length / 2 - 1
            reply(pos + i) = Asc(s.Chars(2 * i + 1)) * 256 + Asc(s.Chars(2 * i))
        Next
    End Sub
    ''' <summary>
    ''' Shifts by integer division by a power of two, discarding the low bits: 4660 shifted by 8
    ''' gives 4660\256 = 18.
    ''' </summary>
    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Return CType(valore \ (2 ^ nr_bit), UInt32)
    End Function
    ''' <summary>
    ''' The product is computed as a Double and converted back; a result above UInt32.MaxValue
    ''' raises OverflowException instead of dropping the high bits.
    ''' </summary>
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Return CType(valore * (2 ^ nr_bit), UInt32)
    End Function
    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the serial port shared by all probes so it is not left held after the wizard
        ' closes.
        If mCom.Serial_isOpen() Then mCom.Serial_Close()
    End Sub
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        ' Forward transitions. States not listed keep their value, and the nuovaTab call at the
        ' end then reloads the same page.
        If stato = 0 Then
            stato = 1 'vai alla scelta tra file e online
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.Resources.StNonConnesso
        ElseIf stato = 3 Then
            stato = 4
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 4 Then
            ' Steps 4 and 16 both lead to 12, and steps 12 and 15 both lead to 6, where Next is
            ' disabled.
            stato = 12
            stato12()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 5 Then
            stato = 16
            stato16()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 16 Then
            stato = 12
            stato12()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 12 Then
            stato = 6
            stato6()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 15 Then
            stato = 6
            stato6()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 11 Then
            ' Leaves offline mode before probing, so the device-dependent buttons are enabled once
            ' a connection succeeds.
            setOffline(False)
            Try
                'devo verificare se è connesso e con quale baudrate
                lastBaudRateIndex = cmbModbusBaud.SelectedIndex
                Dim baud = CType(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex), String)
                ' Each item must hold the numeric rate followed by a space; for an item "9600 x"
                ' this yields "9600". An item without a space makes Substring throw, which lands
                ' in the Catch below.
                baud = baud.Substring(0, baud.IndexOf(" "))
                ' Two-stage check: checkConnected confirms a device answers at this port, rate,
                ' parity and address, then check_fw_rel stores the firmware number in fw and
                ' rejects releases below 762.
                If checkConnected(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), CType(baud, Integer), cmbModbusParity.SelectedIndex, numModbusAddr.Value) Then
                    'verifica fw e release
                    If check_fw_rel(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), CType(baud, Integer), cmbModbusParity.SelectedIndex, numModbusAddr.Value) Then
                        Timer2.Stop()
                        stato = 7
                        btnAvanti.Enabled = False
                        btnIndietro.Enabled = True
                        visualizzaMsg(My.Resources.ConnessoaZSG + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) +
                                          " Baud : " + baud + " Parity : " + cmbModbusParity.SelectedItem)
                        ' The status text includes the fw value that check_fw_rel has just read.
                        showStatoConnesso()
                    Else
                        visualizzaMsg(My.Resources.FwError)
                        txtStato.Text = My.Resources.Resources.StNonConnesso
                        ' On failure stato stays 11, so the same settings page is reloaded and can
                        ' be retried.
                        stato = 11
                        btnAvanti.Enabled = True
                        btnIndietro.Enabled = True

                    End If
                Else
                    visualizzaMsg(My.Resources.NonConnessoaZSG)
                    txtStato.Text = My.Resources.Resources.StNonConnesso
                    stato = 11
                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True
                End If
            Catch ex As Exception
                ' Any exception, such as no port being selected (SelectedIndex -1), leaves stato
                ' at 11 and the button states unchanged.
                visualizzaMsg(My.Resources.NonConnessoaZSG)
                txtStato.Text = My.Resources.Resources.StNonConnesso
            End Try
        End If
        ' Runs for every branch, including states that did not change.
        nuovaTab()
    End Sub
    Private Sub stato3()

    End Sub
    Private Sub stato4()

    End Sub
    Private Sub stato5()

    End Sub
    Private Sub stato12()
    End Sub
    Private Sub stato14()
        ' With no port selected, the error is reported through sendModbusError and the method
        ' returns without touching Timer4.
        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        ' Timer4 is stopped around the blocking read so its tick cannot run during the exchange,
        ' then restarted.
        Timer4.Stop()
        GetPesoNoto()
        Timer4.Start()
    End Sub
    Private Sub stato15()

    End Sub
    Private Sub stato16()

    End Sub

    Private Sub stato6()
        ' Index 0 shows the baud and address labels and hides all eight DIP pictures and labels;
        ' any other index does the reverse.
        If cmbMBon.SelectedIndex = 0 Then
            PictureBoxDip1Completed.Visible = False
            PictureBoxDip2Completed.Visible = False
            PictureBoxDip3Completed.Visible = False
            PictureBoxDip4Completed.Visible = False
            PictureBoxDip5Completed.Visible = False
            PictureBoxDip6Completed.Visible = False
            PictureBoxDip7Completed.Visible = False
            PictureBoxDip8Completed.Visible = False
            LabelDIP1.Visible = False
            LabelDIP2.Visible = False
            LabelDIP3.Visible = False
            LabelDIP4.Visible = False
            LabelDIP5.Visible = False
            LabelDIP6.Visible = False
            LabelDIP7.Visible = False
            LabelDIP8.Visible = False
            LabelBaud.Visible = True
            LabelAddr.Visible = True
        Else
            PictureBoxDip1Completed.Visible = True
            PictureBoxDip2Completed.Visible = True
            PictureBoxDip3Completed.Visible = True
            PictureBoxDip4Completed.Visible = True
            PictureBoxDip5Completed.Visible = True
            PictureBoxDip6Completed.Visible = True
            PictureBoxDip7Completed.Visible = True
            PictureBoxDip8Completed.Visible = True
            LabelDIP1.Visible = True
            LabelDIP2.Visible = True
            LabelDIP3.Visible = True
            LabelDIP4.Visible = True
            LabelDIP5.Visible = True
            LabelDIP6.Visible = True
            LabelDIP7.Visible = True
            LabelDIP8.Visible = True
            LabelBaud.Visible = False
            LabelAddr.Visible = False
        End If
    End Sub
    Private Sub GetPesoNoto()
        Dim baud As String
        Dim par As Parity
        ' The port is closed and reopened so the current combo settings apply. Unlike the probes,
        ' this uses 300 as the open argument, 3 retries and a 1000 timeout.
        If (mCom.Serial_isOpen) Then mCom.Serial_Close()
        baud = CType(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex), String)
        baud = baud.Substring(0, baud.IndexOf(" "))
        ' Parity index mapping shared with both probes: 0 is None, 2 is Even, and any other index
        ' is Odd.
        If (cmbModbusParity.SelectedIndex = 0) Then
            par = Parity.None
        ElseIf (cmbModbusParity.SelectedIndex = 2) Then
            par = Parity.Even
        Else
            par = Parity.Odd
        End If
        mCom.Serial_Open(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), CType(baud, Integer), par, 8, StopBits.One, 300, Handshake.None)
        mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = numModbusAddr.Value
        mRtu.Timeout = 1000
        ' Reads two consecutive holding registers starting at 47, and leaves the port open
        ' afterwards.
        mRtu.Read_Holding_Registers(47, 2)
    End Sub
    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        ' fw holds the number last stored by check_fw_rel.
        txtStato.Text += String.Format("{0}", fw)
    End Sub
    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    Private Sub nuovaTab()
        ' Assumes exactly one page is present, as the load handler set up; the page for the new
        ' stato replaces it.
        TabControl1.TabPages.RemoveAt(0)
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""
    End Sub
    Private Function ricercaOffline() As Boolean
        'ricerca porte seriali presenti
        Dim coms() As String = mCom.Get_Serial
        ' After sorting and reversing, ports are tried in descending name order.
        Array.Sort(coms)
        Array.Reverse(coms)
        If (coms.Length > 0) Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(coms)
            cmbModbusCom.SelectedIndex = 0
            For i As Integer = 0 To coms.Length - 1
                ' Each port is probed only at 2400 baud, parity index 0 and address 1.
                If checkConnected(coms(i), 2400, 0, 1) Then
                    txtStato.Text = My.Resources.StNonConnesso
                    Return False
                End If
            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

    Private Sub btnRicercaAut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        ' Step 2 is the search page. Both navigation buttons stay disabled until the search ends
        ' in success, failure or no ports found.
        stato = 2
        nuovaTab()
        setOffline(False)
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0
        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0
        'ricerca porte seriali presenti
        ricautComs = mCom.Get_Serial()
        ' Sorted then reversed, so ports are probed in descending name order, and later copied
        ' into cmbModbusCom in that same order.
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)
        If (ricautComs.Length > 0) Then
            ricautIndCom = 0
            'inizio la ricerca
            ra_index = 0
            ra_newAddr = False
            Dim valore As String
            Dim addrstart As String
            Dim addrstop As String
            Dim totVals As Integer = 0
            ' Each ra_values entry has the form "baudIndex,parityIndex,start-stop", and the first
            ' two fields are skipped to sum the address-range sizes. For example, entries ending
            ' in "1-5" and "1-2" give totVals 7, and with two ports ra_total is 14.
            For i As Integer = 0 To ra_values.Length - 1
                valore = ra_values(i)
                'baud
                valore = valore.Substring(valore.IndexOf(",") + 1)
                'tipo connessione
                valore = valore.Substring(valore.IndexOf(",") + 1)
                addrstart = valore.Substring(0, valore.IndexOf("-"))
                addrstop = valore.Substring(valore.IndexOf("-") + 1)
                totVals += CType(addrstop, Integer) - CType(addrstart, Integer) + 1
            Next
            ra_total = ricautComs.Length * totVals
            ' ra_tent counts attempts starting from 1 and drives the progress bar.
            ra_tent = 1
            ' The search runs one probe per Timer3 tick, so the UI can update between probes.
            Timer3.Start()
        Else
            ' When no serial port exists, the wizard returns to step 1 without showing a message.
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer2_action()
    End Sub

    ''' <summary>
    ''' Returns True when the device at addr answers a read of holding register 0 with one word
    ''' whose high byte is 15; for example 3843 passes because 3843\256 = 15. One retry and a 300
    ''' timeout keep search probes short. On success the port is left open; on a wrong reply or an
    ''' exception it is closed.
    ''' </summary>
    Private Function checkConnected(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            If (mCom.Serial_isOpen) Then mCom.Serial_Close()
            Dim par As Parity
            If (p = 0) Then
                par = Parity.None
            ElseIf (p = 2) Then
                par = Parity.Even
            Else
                par = Parity.Odd
            End If
            mCom.Serial_Open(com, baud, par, 8, StopBits.One, 100, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = addr
            Dim reply() As Integer = mRtu.Read_Holding_Registers(0, 1)
            If (reply.Length = 1) AndAlso (reply(0) \ 256 = 15) Then
                Return True
            Else
                mCom.Serial_Close()
                Return False
            End If
        Catch ex As Exception
            If (mCom.Serial_isOpen) Then mCom.Serial_Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads holding register 10 as the firmware number and stores it in fw even when it is
    ''' rejected; values of 762 or more pass. It uses more retries and a longer timeout than
    ''' checkConnected. The port is closed on every path, so later exchanges must reopen it.
    ''' </summary>
    Private Function check_fw_rel(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            If (mCom.Serial_isOpen) Then mCom.Serial_Close()
            Dim par As Parity
            If (p = 0) Then
                par = Parity.None
            ElseIf (p = 2) Then
                par = Parity.Even
            Else
                par = Parity.Odd
            End If
            mCom.Serial_Open(com, baud, par, 8, StopBits.One, 100, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Timeout = 800
            mRtu.Address = addr
            Dim reply() As Integer = mRtu.Read_Holding_Registers(10, 1)
            If (reply.Length = 1) Then
                fw = reply(0)
                If reply(0) < 762 Then
                    mCom.Serial_Close()
                    Return False
                Else
                    mCom.Serial_Close()
                    Return True
                End If
            Else
                mCom.Serial_Close()
                Return False
            End If

        Catch ex As Exception
            If (mCom.Serial_isOpen) Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        ' Back transitions do not simply mirror the forward ones: step 12 returns to 4, step 6
        ' returns to 12, and steps 7, 8 and 11 return to step 1.
        If stato = 0 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.Resources.StNonConnesso
        ElseIf stato = 3 Then 'nuova configurazione
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.Resources.StNonConnesso
        ElseIf stato = 4 Then
            stato = 3
            stato3()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 5 Then
            stato = 4
            stato4()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 16 Then
            stato = 5
            stato5()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 12 Then
            stato = 4
            stato4()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 15 Then
            stato = 12
            stato12()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf stato = 14 Then
            stato = 15
            stato15()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf stato = 7 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.Resources.StNonConnesso
        ElseIf stato = 8 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.Resources.StNonConnesso
        ElseIf stato = 9 Then
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 10 Then
            ' Leaving step 10 stops all three timers, so no polling or search tick runs on the
            ' earlier page.
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()
        ElseIf stato = 11 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' Stops Timer2 when leaving the manual connection page.
            Timer2.Stop()
        ElseIf stato = 6 Then
            stato = 12
            stato12()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 17 Then
            stato = 9
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If
        nuovaTab()
    End Sub

    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        ' Skips the connection steps entirely and opens the adjustment page with the device-only
        ' actions disabled.
        stato = 7 'vai alla regolazione
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub
    Private Sub setOffline(ByVal b As Boolean)
        ' btnSendStrum stays enabled in both modes, while test, load and send-configuration are
        ' enabled only when online.
        offline = b
        If b Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Stopped first so a slow probe cannot overlap the next tick; it is restarted only at the
        ' end, when the search continues.
        Timer3.Stop()
        'test per la ricerca automatica
        pBarRicercaAut.Value = (ra_tent * 100) / ra_total
        ra_tent += 1
        'recupero dall'array la prima cosa che va testata
        Dim valore As String
        valore = ra_values(ra_index)
        Dim campo As String
        Dim baudstr As String
        Dim baudindex As Integer
        ' Example: the entry "3,0,1-5" gives baud index 3, parity index 0 and addresses 1 to 5.
        ' The baud index selects a cmbModbusBaud item, and the text before its first space is the
        ' rate.
        campo = valore.Substring(0, valore.IndexOf(","))
        baudindex = Integer.Parse(campo)
        valore = valore.Substring(valore.IndexOf(",") + 1)
        baudstr = CType(cmbModbusBaud.Items(baudindex), String)
        baudstr = baudstr.Substring(0, baudstr.IndexOf(" "))
        'tipo connessione
        campo = valore.Substring(0, valore.IndexOf(","))
        valore = valore.Substring(valore.IndexOf(",") + 1)
        Dim addrstart As String
        Dim addrstop As String
        addrstart = valore.Substring(0, valore.IndexOf("-"))
        addrstop = valore.Substring(valore.IndexOf("-") + 1)
        ' ra_newAddr is False only when a new entry or port starts. The range bounds are therefore
        ' loaded once, and ra_addr then advances across ticks.
        If Not ra_newAddr Then 'se è un cambio di config devo fissare tutto
            ra_addr = CType(addrstart, Integer)
            ra_addr_max = CType(addrstop, Integer)
            ra_newAddr = True
        End If
        'tento la connessione
        If checkConnected(ricautComs(ricautIndCom), CType(baudstr, Integer), CType(campo, Integer), ra_addr) Then
            'verifica fw e release
            'il controllo di fw serve perchè l'indirizzo 0 di device non aggiornati causerebbe problemi
            If check_fw_rel(ricautComs(ricautIndCom), CType(baudstr, Integer), CType(campo, Integer), ra_addr) Then
                ' On a match, the combos are filled with the searched ports and the matching
                ' settings, so the later steps use the connection that was found.
                Timer2.Stop()
                cmbModbusCom.Items.Clear()
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom
                cmbModbusBaud.SelectedIndex = baudindex
                cmbModbusParity.SelectedIndex = CType(campo, Integer)
                numModbusAddr.Value = ra_addr
                stato = 7 'vai alla regolazione
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                nuovaTab()
                visualizzaMsg(My.Resources.ConnessoaZSG + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) +
                                          " Baud : " + baudstr + " Parity : " + cmbModbusParity.SelectedItem)

                showStatoConnesso()
                Exit Sub
            Else
                ' A device that answers but fails the firmware check ends the whole search,
                ' without trying further addresses.
                visualizzaMsg(My.Resources.FwError)
                txtStato.Text = My.Resources.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                Exit Sub
            End If

        End If
        'la connessione non è andata a buon fine devo provare qualcos'altro
        'prima l'indirizzo
        ra_addr += 1
        ' Search order: the address is innermost, then the next ra_values entry, then the next
        ' port. With the example entry and two ports, addresses 1 to 5 are all tried on the first
        ' port before moving on.
        If (ra_addr > ra_addr_max) Then
            'passo alla nuova configurazione
            ra_index += 1
            If (ra_index = ra_values.Length) Then
                'devo provare con la nuova seriale
                ricautIndCom += 1
                ' When every port and entry has been tried, the search reports not found and
                ' returns to step 1 without restarting the timer.
                If (ricautIndCom = ricautComs.Length) Then
                    'non trovato niente
                    visualizzaMsg(My.Resources.NonTrovatoZSG)
                    txtStato.Text = My.Resources.Resources.StNonConnesso
                    stato = 1
                    nuovaTab()
                    btnIndietro.Enabled = True
                    btnAvanti.Enabled = False
                    Exit Sub
                End If
                ra_index = 0
            End If
            ra_newAddr = False 'l'indice è stato incrementato e quindi va letto l'indirizzo iniziale
        End If
        Timer3.Start()
    End Sub

    Private Sub btnNuovaCfg_Click(sender As Object, e As EventArgs) Handles btnNuovaCfg.Click
        stato = 3 'vogliamo scegliere le opzioni
        ' Resets cmbMBon to index 0 and loads the default settings before the options page is
        ' shown.
        cmbMBon.SelectedIndex = 0
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        loadCfgDefFromFile()
        nuovaTab()
    End Sub


#Region " Windows Form Designer generated code "

#End Region

End Class
