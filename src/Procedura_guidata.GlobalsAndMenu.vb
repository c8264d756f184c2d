' Holds the wizard form's shared state and most of its menu, navigation and calibration handlers.
' The integer stato selects the current wizard step: each handler sets it, enables or disables the
' Back and Next buttons, and then calls nuovaTab to show the matching page. The handlers reach the
' instrument through mCom and mRtu. Each calibration helper closes and reopens the serial port
' with the selected COM port, baud rate and parity, then sends a single Modbus write. Timer2
' refreshes the port list, and the calibration handlers stop Timer4 around each command and start
' it again afterwards. Language, work folder, update source and help keywords are read from an INI
' file whose path the constructor builds.
Partial Public Class Procedura_guidata

    Inherits System.Windows.Forms.Form

#Region " Variabili Globali "
    ''' <summary>
    ''' Serial wrapper shared by every Modbus helper; each helper binds mRtu to it with
    ''' Modbus_setSerial right after reopening the port, so both objects always refer to the same
    ''' open connection.
    ''' </summary>
    Public mCom As New Controlli.clsSeriale
    Public mRtu As New Controlli.clsModbus
    Public tabs() As TabPage = {}
    ''' <summary>
    ''' Current wizard step; the handlers here set it to 1, 2, 6, 7, 8, 10, 11, 13, 14 or 17 before
    ''' calling nuovaTab, and showHelp uses its decimal text as the INI key for the help keyword.
    ''' </summary>
    Dim stato As Int32 = 0
    ''' <summary>
    ''' Index into cmbModbusBaud used when no baud rate is selected and after a failed clone send;
    ''' the items are expected to start with the numeric rate followed by a space.
    ''' </summary>
    Dim defaultBaudRateIndex As Int32 = 4
    ''' <summary>
    ''' Starts equal to the default index; btnRicercaMan_Click restores the baud combo to this
    ''' position when a manual search begins.
    ''' </summary>
    Dim lastBaudRateIndex As Int32 = defaultBaudRateIndex

    'LETTURA MEMORIA FLASH (tarare)
    Private timer_flash As Integer
    ''' <summary>
    ''' INI section and key names for the configuration values; they are fixed text, so renaming one
    ''' makes previously saved values unreadable.
    ''' </summary>
    Private sezMain As String = "CONFIGURATION"
    Private keyAnalogOutputType1 As String = "ANALOG OUTPUT TYPE 1"
    Private keyAnalogOutputType2 As String = "ANALOG OUTPUT TYPE 2"
    Private keyAnalogOutputType3 As String = "ANALOG OUTPUT TYPE 3"
    Private keySafetyAction As String = "SAFETY ACTION"
    Private keySafetyTimeout As String = "SAFETY TIMEOUT"
    Private keyStartScale1 As String = "START SCALE 1"
    Private keyStartScale2 As String = "START SCALE 2"
    Private keyStartScale3 As String = "START SCALE 3"
    Private keyEndScale1 As String = "END SCALE 1"
    Private keyEndScale2 As String = "END SCALE 2"
    Private keyEndScale3 As String = "END SCALE 3"
    Private keyFailVal1 As String = "FAIL OUTPUT VALUE 1"
    Private keyFailVal2 As String = "FAIL OUTPUT VALUE 2"
    Private keyFailVal3 As String = "FAIL OUTPUT VALUE 3"
    Private keyModConfiguration As String = "MODBUS CONFIGURATION"
    Private keyModAddr As String = "MODBUS ADDRESS"
    Private keyModBaud As String = "MODBUS BAUD"
    Private keyModParity As String = "MODBUS PARITY"
    Private keyModResponse As String = "MODBUS ANSWER DELAY RESPONSE"
    ''' <summary>
    ''' Declared with upper bound 3, so each of these arrays has four elements, indices 0 to 3.
    ''' </summary>
    Private is_current(3) As Boolean
    Private defval(3) As Integer

    Dim VALIs() As Integer = {}
    Dim dimVALIS As Integer = 0
    Dim answer() As Int32

    Dim wkdir As String = ""
    Dim ra_values() As String = {"0,0,1-15" _
                                , "4,0,1-15" _
                                , "2,0,1-15" _
                                , "6,0,1-15"
                                }
    Private ra_index As Int32 = 0
    Private ra_addr As Int32 = 0
    Private ra_addr_max As Int32 = 0
    Private ra_total As Int32 = 0
    Private ra_tent As Int32 = 0
    Private ra_newAddr As Boolean = True
    ''' <summary>
    ''' When True, the send handlers first call ricercaOffline and fall back to the connection page
    ''' if it returns False; btnRicercaMan_Click clears it through setOffline.
    ''' </summary>
    Private offline As Boolean = False

    ' Percorso completo del file INI
    Private Shared inifile As String
    Private Shared cult As String
#End Region

    Public Sub New()

        ' The INI path is Documents\Dratefen\Easy_Z_3AO\Easy_Z_3AO.ini. It is Shared, so every
        ' instance of the form reads and writes the same file.
        inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = System.IO.Path.Combine(inifile, "Dratefen")
        inifile = System.IO.Path.Combine(inifile, "Easy_Z_3AO")
        inifile = System.IO.Path.Combine(inifile, "Easy_Z_3AO.ini")

        ' Reads the language code from the INI with "en" as the default; if the read or
        ' CreateSpecificCulture throws, both thread cultures fall back to "en". Both are set
        ' before InitializeComponent, so culture-dependent resource lookups made while the
        ' controls are built see the chosen language.
        Try
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try
        InitializeComponent()
        ' Paints the form in one double-buffered pass to reduce flicker; UpdateStyles applies the
        ' new flags immediately.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint _
            Or ControlStyles.OptimizedDoubleBuffer _
            Or ControlStyles.UserPaint _
            Or ControlStyles.EnableNotifyMessage, True)
        Me.UpdateStyles()


        ' Aggiungere le eventuali nuove istruzioni di inizializzazione dopo la chiamata a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Preselects the stored work folder in the dialog and writes the new choice back to the INI
    ''' only when the user confirms with OK; on Cancel both the field and the file keep the stored
    ''' value.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs)
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        Dim folder As New FolderBrowserDialog
        folder.Description = My.Resources.WorkDir
        folder.SelectedPath = wkdir

        If folder.ShowDialog = Windows.Forms.DialogResult.OK Then
            wkdir = folder.SelectedPath
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
        End If

    End Sub


    ''' <summary>
    ''' Aborts the automatic search: stopping Timer3 ends its ticks, the wizard returns to step 1,
    ''' and both navigation buttons are disabled on that page.
    ''' </summary>
    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click

        Timer3.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

    End Sub


    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        showHelp()

    End Sub

    ''' <summary>
    ''' Stops all three timers so no background polling or port refresh continues, then returns to
    ''' step 1 with both navigation buttons enabled.
    ''' </summary>
    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click

        Timer4.Stop()
        Timer3.Stop()
        Timer2.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()

    End Sub

    ''' <summary>
    ''' Reads characters 1, 2 and 3 as single digits and ignores character 0; for example "v123"
    ''' gives 1.2.3.0. A string shorter than four characters throws ArgumentOutOfRangeException, and
    ''' a non-digit makes CInt throw; checkVersione catches both.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        Return New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)
    End Function

    ''' <summary>
    ''' The update source path or URL is taken from the INI and read with XmlTextReader. The version
    ''' and URL are picked up only when the root element's name matches the INI update name.
    ''' </summary>
    Private Sub checkVersione()
        Dim ver As Version = Nothing
        Dim url As String = ""
        Dim reader As Xml.XmlTextReader = Nothing

        Try
            Dim fname As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            reader = New Xml.XmlTextReader(fname)
            reader.DtdProcessing = Xml.DtdProcessing.Ignore

            reader.MoveToContent()
            Dim elemName As String = ""
            If reader.NodeType = Xml.XmlNodeType.Element _
            And reader.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                ' Legge ciascun sotto-elemento
                Do While (reader.Read())
                    ' Legge il sotto-elemento
                    If reader.NodeType = Xml.XmlNodeType.Element Then
                        ' Remembers the most recently opened element so the next text node can be
                        ' attributed to it; if "version" or "url" appears more than once, the last
                        ' text wins.
                        elemName = reader.Name
                    Else
                        If reader.NodeType = Xml.XmlNodeType.Text And reader.HasValue Then
                            If elemName = "version" Then
                                ver = convertVersionDratefen(reader.Value)
                            ElseIf elemName = "url" Then
                                url = reader.Value
                            End If
                        End If
                    End If
                Loop
            End If
            reader.Close()

            ' Version.CompareTo returns a positive value when its argument is Nothing, so a file
            ' without a version element is reported as up to date. Only a newer remote version
            ' triggers the confirmation and opens url with the default handler.
            If System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.CompareTo(ver) < 0 Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    System.Diagnostics.Process.Start(url)
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            ' Closes the reader when the exception happened before the normal Close; any failure,
            ' including a missing INI entry or a malformed version, ends in the update error
            ' message.
            If reader IsNot Nothing Then reader.Close()
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the help file stored next to the executable at the keyword for the current step. The
    ''' keyword comes from the section sezHelp plus the culture code, using stato as the key. If the
    ''' lookup or the keyword call throws, the help opens without a keyword.
    ''' </summary>
    Private Sub showHelp()
        Dim url As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), My.Resources.HelpFile)
        Dim ikeyword As String
        Try
            ikeyword = clsINI.INI_LEGGI(inifile, sezHelp + cult, String.Format("{0}", stato), "")
            System.Windows.Forms.Help.ShowHelp(Me, url, HelpNavigator.KeywordIndex, ikeyword)
        Catch ex As Exception
            System.Windows.Forms.Help.ShowHelp(Me, url)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the COM port list in descending order (sort, then reverse) and restores the
    ''' previous selection by position rather than by name, so a changed port list can leave a
    ''' different port selected. Clearing the items resets the selection to -1. An old index past
    ''' the new end throws and is swallowed, leaving nothing selected.
    ''' </summary>
    Private Sub Timer2_action()
        Try
            Dim indice As Int32 = cmbModbusCom.SelectedIndex
            Dim portList() As String = mCom.Get_Serial
            Array.Sort(portList)
            Array.Reverse(portList)

            Dim i As Int32
            cmbModbusCom.Items.Clear()
            For i = 0 To portList.Length - 1
                cmbModbusCom.Items.Add(portList(i))
            Next
            If portList.Length > 0 Then
                cmbModbusCom.SelectedIndex = indice
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer2_Tick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_action()
    End Sub

    ''' <summary>
    ''' Opens the Modbus configuration page as step 8 with only Back enabled;
    ''' ButtonTornaMenuCfg_Click below returns to step 7 the same way.
    ''' </summary>
    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click

        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True

        nuovaTab()

    End Sub

    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click

        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True

        nuovaTab()

    End Sub

    Private Sub ButtonGetTareRAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Without a selected port, the error is reported through sendModbusError and no command is
        ' sent. Otherwise Timer4 is stopped for the duration of the write and started again, which
        ' also restarts its interval.
        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        Timer4.Stop()
        GetTareRAM()
        Timer4.Start()

    End Sub
    ''' <summary>
    ''' Preconditions: a baud item and a port item must be selected, and the baud text must contain
    ''' a space, because Items(-1) or Substring(0, -1) throws. The parity index maps 0 to None and 2
    ''' to Even; any other index, including -1, gives Odd. The port is opened with 8 data bits and
    ''' one stop bit, then the constant 49594 is written to register 67 with three retries and a
    ''' one-second timeout.
    ''' </summary>
    Private Sub GetTareRAM()

        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        Dim val_baud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
        val_baud = val_baud.Substring(0, val_baud.IndexOf(" "))
        Dim val_parity As System.IO.Ports.Parity
        If cmbModbusParity.SelectedIndex = 0 Then
            val_parity = IO.Ports.Parity.None
        ElseIf cmbModbusParity.SelectedIndex = 2 Then
            val_parity = IO.Ports.Parity.Even
        Else
            val_parity = IO.Ports.Parity.Odd
        End If
        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(val_baud), val_parity, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)

        Call mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = Convert.ToInt32(numModbusAddr.Value)
        mRtu.Timeout = 1000

        Call mRtu.Write_Single_Register(67, 49594)

    End Sub

    ''' <summary>
    ''' Same port setup as GetTareRAM; only the constant written to register 67 differs (49914).
    ''' </summary>
    Private Sub GetTareFLASH()

        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        Dim val_baud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
        val_baud = val_baud.Substring(0, val_baud.IndexOf(" "))
        Dim val_parity As System.IO.Ports.Parity
        If cmbModbusParity.SelectedIndex = 0 Then
            val_parity = IO.Ports.Parity.None
        ElseIf cmbModbusParity.SelectedIndex = 2 Then
            val_parity = IO.Ports.Parity.Even
        Else
            val_parity = IO.Ports.Parity.Odd
        End If
        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(val_baud), val_parity, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)

        Call mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = Convert.ToInt32(numModbusAddr.Value)
        mRtu.Timeout = 1000

        Call mRtu.Write_Single_Register(67, 49914)


    End Sub

    ''' <summary>
    ''' Same port setup again, writing 50700 to register 67; the three helpers differ only in that
    ''' value.
    ''' </summary>
    Private Sub GetFullScaleFLASH()

        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        Dim val_baud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
        val_baud = val_baud.Substring(0, val_baud.IndexOf(" "))
        Dim val_parity As System.IO.Ports.Parity

        If cmbModbusParity.SelectedIndex = 0 Then
            val_parity = IO.Ports.Parity.None
        ElseIf cmbModbusParity.SelectedIndex = 2 Then
            val_parity = IO.Ports.Parity.Even
        Else
            val_parity = IO.Ports.Parity.Odd
        End If

        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(val_baud), val_parity, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)

        Call mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = Convert.ToInt32(numModbusAddr.Value)
        mRtu.Timeout = 1000

        Call mRtu.Write_Single_Register(67, 50700)

    End Sub


    ''' <summary>
    ''' Same port setup, then a multiple-register write of count 2 starting at register 47. Dim
    ''' myreg(2) creates three Int32 elements, all zero.
    ''' </summary>
    Private Sub SetKnownWeight()

        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        Dim val_baud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
        val_baud = val_baud.Substring(0, val_baud.IndexOf(" "))
        Dim val_parity As System.IO.Ports.Parity
        If cmbModbusParity.SelectedIndex = 0 Then
            val_parity = IO.Ports.Parity.None
        ElseIf cmbModbusParity.SelectedIndex = 2 Then
            val_parity = IO.Ports.Parity.Even
        Else
            val_parity = IO.Ports.Parity.Odd
        End If
        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(val_baud), val_parity, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)

        Call mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = Convert.ToInt32(numModbusAddr.Value)
        mRtu.Timeout = 1000

        Dim myreg(2) As Int32
        Call mRtu.Write_Multiple_Register(47, 2, myreg)

    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs GetTareFLASH and shows the tare-acquired message,
    ''' exactly like the two tare handlers below it.
    ''' </summary>
    Private Sub ButtonResetContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        Timer4.Stop()
        GetTareFLASH()
        visualizzaMsg(My.Resources.TaraAcquisita)
        Timer4.Start()

    End Sub

    ''' <summary>
    ''' Writes the full-scale constant, then confirms with the sample-weight message, like
    ''' ButtonGetKnown_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        Timer4.Stop()
        GetFullScaleFLASH()
        visualizzaMsg(My.Resources.PesoCampioneAcquisito)
        Timer4.Start()

    End Sub

    Private Sub ButtonGetTareFLASHUNKNOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        Timer4.Stop()
        GetTareFLASH()
        visualizzaMsg(My.Resources.TaraAcquisita)
        Timer4.Start()

    End Sub

    Private Sub ButtonGetTareKnown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        Timer4.Stop()
        GetTareFLASH()
        visualizzaMsg(My.Resources.TaraAcquisita)
        Timer4.Start()

    End Sub

    Private Sub ButtonGetKnown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        Timer4.Stop()
        GetFullScaleFLASH()
        visualizzaMsg(My.Resources.PesoCampioneAcquisito)
        Timer4.Start()

    End Sub

    ''' <summary>
    ''' After zeroing the known-weight registers, GetPesoNoto runs while Timer4 is still stopped,
    ''' before polling resumes.
    ''' </summary>
    Private Sub ButtonSetKnown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cmbModbusCom.SelectedIndex < 0 Then sendModbusError(Nothing, True) : Exit Sub
        Timer4.Stop()
        SetKnownWeight()
        visualizzaMsg(My.Resources.PesoCampioneImpostato)
        GetPesoNoto()
        Timer4.Start()

    End Sub


    ''' <summary>
    ''' Each selection change re-runs the routine of the step that owns the combo, so that step's
    ''' page reflects the new choice.
    ''' </summary>
    Private Sub ComboBoxMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        stato3()

    End Sub

    Private Sub ComboBoxMeasureUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        stato3()

    End Sub

    Private Sub ComboBoxInOutSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        stato5()

    End Sub

    Private Sub ComboBoxOutMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        stato5()

    End Sub


    ''' <summary>
    ''' Marks the test-configuration path, so the end-of-calibration handlers later return to step
    ''' 10. With mode 0 the wizard jumps to step 13 without a step routine; otherwise stato14
    ''' prepares step 14 before the page is shown.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        flag_test_configurazione = True

        If mode = 0 Then
            stato = 13
            flag_test_configurazione = True
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True

        Else
            stato = 14
            stato14()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True

        End If

        nuovaTab()

    End Sub


    ''' <summary>
    ''' When the test-configuration flag is set, this returns to step 10. Otherwise it goes to step
    ''' 6, runs stato6 and stops Timer4. ButtonEndCalWith_Click below behaves identically.
    ''' </summary>
    Private Sub ButtonEndCalWithout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If flag_test_configurazione Then
            stato = 10
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        Else
            stato = 6
            stato6()
            Timer4.Stop()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If
        nuovaTab()

    End Sub


    Private Sub ButtonEndCalWith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If flag_test_configurazione Then
            stato = 10
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        Else
            stato = 6
            stato6()
            Timer4.Stop()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If

        nuovaTab()

    End Sub


    ''' <summary>
    ''' Clears the test flag first, so a later end of calibration goes to step 6. If the instrument
    ''' is offline and the reconnect fails, the wizard returns to step 6. There it fills in default
    ''' parity and baud only where none is selected, refreshes the ports and restarts Timer2, and it
    ''' exits without starting Timer4.
    ''' </summary>
    Private Sub ButtonSendConfigurationAndCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        flag_test_configurazione = False

        If Me.offline AndAlso Not ricercaOffline() Then
            stato = 6
            stato6()
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = True

            If Me.cmbModbusParity.SelectedIndex = -1 Then
                'parity settings
                Me.cmbModbusParity.SelectedIndex = 0
            End If
            If Me.cmbModbusBaud.SelectedIndex = -1 Then
                'baud rate settings
                Me.cmbModbusBaud.SelectedIndex = Me.defaultBaudRateIndex
            End If
            Timer2_action()
            Me.Timer2.Start()
            Exit Sub
        End If

        ' Output 1 type index 0 leads to step 13; any other index leads to step 14 after stato14.
        ' Timer4 is started in both cases before the page changes.
        If ComboBoxOut1Type.SelectedIndex = 0 Then
            stato = 13
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True

        Else
            stato = 14
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            stato14()
        End If

        Timer4.Start()
        nuovaTab()

    End Sub

    ''' <summary>
    ''' Contains only the offline fallback; when the instrument is online or the reconnect succeeds,
    ''' clicking it has no further effect.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.offline AndAlso Not ricercaOffline() Then
            stato = 6
            stato6()
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = True

            If Me.cmbModbusParity.SelectedIndex = -1 Then
                'parity settings
                Me.cmbModbusParity.SelectedIndex = 0
            End If
            If Me.cmbModbusBaud.SelectedIndex = -1 Then
                'baud rate settings
                Me.cmbModbusBaud.SelectedIndex = Me.defaultBaudRateIndex
            End If
            Timer2_action()
            Me.Timer2.Start()
            Exit Sub
        End If
    End Sub

    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click
        checkVersione()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts a manual search at step 11 with both navigation buttons enabled. It resets parity to
    ''' the first entry and baud to lastBaudRateIndex, refreshes the ports immediately rather than
    ''' waiting for Timer2's first tick, and clears the offline flag.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        stato = 11
        nuovaTab()
        Me.btnIndietro.Enabled = True
        Me.btnAvanti.Enabled = True

        Me.cmbModbusParity.SelectedIndex = 0
        Me.cmbModbusBaud.SelectedIndex = lastBaudRateIndex

        Timer2_action()
        Me.Timer2.Start()
        Me.setOffline(False)
    End Sub

    Private Sub TabPage3_Click(sender As System.Object, e As System.EventArgs) Handles TabPage3.Click

    End Sub


    Private Sub ComboBoxHysteresis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        stato4()

    End Sub


    ''' <summary>
    ''' Index 0 disables the protocol settings group; btn_sendClone_Click sets index 1, which runs
    ''' this handler and enables the group.
    ''' </summary>
    Private Sub cmbMBon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMBon.SelectedIndexChanged

        If cmbMBon.SelectedIndex = 0 Then
            DratefenGroupBoxProtocol.Enabled = False
        Else
            DratefenGroupBoxProtocol.Enabled = True
        End If

    End Sub


    Private Sub ComboBoxOutType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato16()
    End Sub
    ''' <summary>
    ''' If the instrument is offline and cannot be reached again, only a message is shown. Otherwise
    ''' Modbus is switched on and the target address is copied into the new-address field that
    ''' sendModbus reads. The progress bar is shown only while sending, and a failed send returns to
    ''' step 2 with default serial settings and the port refresh running.
    ''' </summary>
    Private Sub btn_sendClone_Click(sender As System.Object, e As System.EventArgs) Handles btn_sendClone.Click

        '   riconnessione offline   
        If Me.offline AndAlso Not ricercaOffline() Then
            visualizzaMsg(My.Resources.impostaAddrModbus1)
            Exit Sub
        End If

        Me.cmbMBon.SelectedIndex = 1
        Me.NumericUpDownModbusNewAddr.Value = Me.numAddrSendMult.Value

        Me.pBarMult.Value = 0
        Me.pBarMult.Visible = True
        Dim inviato As Boolean = sendModbus(Me.pBarMult, True)
        Me.pBarMult.Value = 0
        Me.pBarMult.Visible = False
        If Not inviato Then
            stato = 2
            Me.txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = True
            Me.cmbModbusParity.SelectedIndex = 0
            Me.cmbModbusBaud.SelectedIndex = Me.defaultBaudRateIndex
            Timer2_action()
            Me.Timer2.Start()
        End If
    End Sub


    Private Sub btnSendMultipleStrum_Click(sender As System.Object, e As System.EventArgs) Handles btnSendMultipleStrum.Click
        stato = 17
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
    End Sub

    ''' <summary>
    ''' Index 2 fixes output 1 at 0 to 10 V and disables its scale group; index 0 sets 4 to 20 mA;
    ''' any other index sets 0 to 10 V with the group editable. AggiornaDip runs afterwards in every
    ''' case. The two handlers below apply the same rules to outputs 2 and 3.
    ''' </summary>
    Private Sub ComboBoxOut1Type_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxOut1Type.SelectedIndexChanged

        If ComboBoxOut1Type.SelectedIndex = 2 Then  'uscita in tensione
            GroupBoxScala1.Enabled = False
            CambiaValore_LimitiScala(InizioScalaOut1, 0, False)
            CambiaValore_LimitiScala(FineScalaOut1, 10, False)
            CambiaValore_LimitiScala(InizioScalaOut1, 0, False)
            CambiaValore_LimitiScala(FineScalaOut1, 10, False)
            TextBoxInizioScalaUnitaMisura1.Text = "V"
            TextBoxFineScalaUnitaMisura1.Text = "V"
        ElseIf ComboBoxOut1Type.SelectedIndex = 0 Then  'uscita in corrente
            GroupBoxScala1.Enabled = True
            CambiaValore_LimitiScala(InizioScalaOut1, 4, True)
            CambiaValore_LimitiScala(FineScalaOut1, 20, True)
            CambiaValore_LimitiScala(InizioScalaOut1, 4, True)
            CambiaValore_LimitiScala(FineScalaOut1, 20, True)
            TextBoxInizioScalaUnitaMisura1.Text = "mA"
            TextBoxFineScalaUnitaMisura1.Text = "mA"
        Else                                            'uscita in tensione bidirezionale
            GroupBoxScala1.Enabled = True
            CambiaValore_LimitiScala(InizioScalaOut1, 0, False)
            CambiaValore_LimitiScala(FineScalaOut1, 10, False)
            CambiaValore_LimitiScala(InizioScalaOut1, 0, False)
            CambiaValore_LimitiScala(FineScalaOut1, 10, False)
            TextBoxInizioScalaUnitaMisura1.Text = "V"
            TextBoxFineScalaUnitaMisura1.Text = "V"
        End If
        AggiornaDip()

    End Sub


    Private Sub ComboBoxOut2Type_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxOut2Type.SelectedIndexChanged

        If ComboBoxOut2Type.SelectedIndex = 2 Then  'uscita in tensione
            GroupBoxScala2.Enabled = False
            CambiaValore_LimitiScala(InizioScalaOut2, 0, False)
            CambiaValore_LimitiScala(FineScalaOut2, 10, False)
            TextBoxInizioScalaUnitaMisura2.Text = "V"
            TextBoxFineScalaUnitaMisura2.Text = "V"
        ElseIf ComboBoxOut2Type.SelectedIndex = 0 Then  'uscita in corrente
            GroupBoxScala2.Enabled = True
            CambiaValore_LimitiScala(InizioScalaOut2, 4, True)
            CambiaValore_LimitiScala(FineScalaOut2, 20, True)
            TextBoxInizioScalaUnitaMisura2.Text = "mA"
            TextBoxFineScalaUnitaMisura2.Text = "mA"
        Else                                            'uscita in tensione bidirezionale
            GroupBoxScala2.Enabled = True
            CambiaValore_LimitiScala(InizioScalaOut2, 0, False)
            CambiaValore_LimitiScala(FineScalaOut2, 10, False)
            TextBoxInizioScalaUnitaMisura2.Text = "V"
            TextBoxFineScalaUnitaMisura2.Text = "V"
        End If
        AggiornaDip()

    End Sub


    Private Sub ComboBoxOut3Type_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxOut3Type.SelectedIndexChanged

        If ComboBoxOut3Type.SelectedIndex = 2 Then  'uscita in tensione
            GroupBoxScala3.Enabled = False
            CambiaValore_LimitiScala(InizioScalaOut3, 0, False)
            CambiaValore_LimitiScala(FineScalaOut3, 10, False)
            TextBoxInizioScalaUnitaMisura3.Text = "V"
            TextBoxFineScalaUnitaMisura3.Text = "V"
        ElseIf ComboBoxOut3Type.SelectedIndex = 0 Then  'uscita in corrente
            GroupBoxScala3.Enabled = True
            CambiaValore_LimitiScala(InizioScalaOut3, 4, True)
            CambiaValore_LimitiScala(FineScalaOut3, 20, True)
            TextBoxInizioScalaUnitaMisura3.Text = "mA"
            TextBoxFineScalaUnitaMisura3.Text = "mA"
        Else                                            'uscita in tensione bidirezionale
            GroupBoxScala3.Enabled = True
            CambiaValore_LimitiScala(InizioScalaOut3, 0, False)
            CambiaValore_LimitiScala(FineScalaOut3, 10, False)
            TextBoxInizioScalaUnitaMisura3.Text = "V"
            TextBoxFineScalaUnitaMisura3.Text = "V"
        End If
        AggiornaDip()

    End Sub

    Private Sub InizioScalaOut1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles InizioScalaOut1.ValueChanged
    End Sub

    Private Sub FineScalaOut1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles FineScalaOut1.ValueChanged
    End Sub

    Private Sub InizioScalaOut2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles InizioScalaOut2.ValueChanged
    End Sub

    Private Sub FineScalaOut2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles FineScalaOut2.ValueChanged
    End Sub

    Private Sub InizioScalaOut3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles InizioScalaOut3.ValueChanged
    End Sub

    Private Sub FineScalaOut3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles FineScalaOut3.ValueChanged
    End Sub

    ''' <summary>
    ''' Index 0 disables both the error-condition and safety-value groups; any other index enables
    ''' both.
    ''' </summary>
    Private Sub ComboBoxFailMode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxFailMode.SelectedIndexChanged
        If (ComboBoxFailMode.SelectedIndex = 0) Then
            DratefenGroupBoxCondErrore.Enabled = False
            DratefenGroupBoxValSicurezza.Enabled = False
        Else
            DratefenGroupBoxCondErrore.Enabled = True
            DratefenGroupBoxValSicurezza.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Passes the control's current value and limits to CambiaValore together with the new value
    ''' and a hard range: 0 to 22 for current outputs, -11 to 11 for voltage outputs.
    ''' </summary>
    Private Sub CambiaValore_LimitiScala(ByRef numericupdown As NumericUpDown, ByVal nuovovalore As Decimal, ByVal is_corrente As Boolean)
        If is_corrente Then
            CambiaValore(numericupdown.Value, numericupdown.Minimum, numericupdown.Maximum, nuovovalore, 0, 22)
        Else
            CambiaValore(numericupdown.Value, numericupdown.Minimum, numericupdown.Maximum, nuovovalore, -11, 11)
        End If
    End Sub


End Class
