Namespace My.Resources

    ''' <summary>
    ''' The project's strings and pictures, read in the current UI culture.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EasyZ3AO.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property StNonConnesso() As String
            Get
                Return ResourceManager.GetString("StNonConnesso")
            End Get
        End Property

        Friend ReadOnly Property StConnesso() As String
            Get
                Return ResourceManager.GetString("StConnesso")
            End Get
        End Property

        Friend ReadOnly Property ConnessoaZSG() As String
            Get
                Return ResourceManager.GetString("ConnessoaZSG")
            End Get
        End Property

        Friend ReadOnly Property NonConnessoaZSG() As String
            Get
                Return ResourceManager.GetString("NonConnessoaZSG")
            End Get
        End Property

        Friend ReadOnly Property NonTrovatoZSG() As String
            Get
                Return ResourceManager.GetString("NonTrovatoZSG")
            End Get
        End Property

        Friend ReadOnly Property FwError() As String
            Get
                Return ResourceManager.GetString("FwError")
            End Get
        End Property

        Friend ReadOnly Property SendOk() As String
            Get
                Return ResourceManager.GetString("SendOk")
            End Get
        End Property

        Friend ReadOnly Property SendErr() As String
            Get
                Return ResourceManager.GetString("SendErr")
            End Get
        End Property

        Friend ReadOnly Property ReadOk() As String
            Get
                Return ResourceManager.GetString("ReadOk")
            End Get
        End Property

        Friend ReadOnly Property ReadErr() As String
            Get
                Return ResourceManager.GetString("ReadErr")
            End Get
        End Property

        Friend ReadOnly Property ErrSaveFile() As String
            Get
                Return ResourceManager.GetString("ErrSaveFile")
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return ResourceManager.GetString("ErrLoadFile")
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFileDef() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileDef")
            End Get
        End Property

        Friend ReadOnly Property SelSaveFile() As String
            Get
                Return ResourceManager.GetString("SelSaveFile")
            End Get
        End Property

        Friend ReadOnly Property SelLoadFile() As String
            Get
                Return ResourceManager.GetString("SelLoadFile")
            End Get
        End Property

        Friend ReadOnly Property CambioParModbus() As String
            Get
                Return ResourceManager.GetString("CambioParModbus")
            End Get
        End Property

        Friend ReadOnly Property FinePrg() As String
            Get
                Return ResourceManager.GetString("FinePrg")
            End Get
        End Property

        Friend ReadOnly Property WorkDir() As String
            Get
                Return ResourceManager.GetString("WorkDir")
            End Get
        End Property

        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart")
            End Get
        End Property

        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return ResourceManager.GetString("nuovaVersione")
            End Get
        End Property

        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return ResourceManager.GetString("versioneAggiornata")
            End Get
        End Property

        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return ResourceManager.GetString("Aggiornamento")
            End Get
        End Property

        Friend ReadOnly Property HelpFile() As String
            Get
                Return ResourceManager.GetString("HelpFile")
            End Get
        End Property

        Friend ReadOnly Property impostaAddrModbus1() As String
            Get
                Return ResourceManager.GetString("impostaAddrModbus1")
            End Get
        End Property

        Friend ReadOnly Property TaraAcquisita() As String
            Get
                Return ResourceManager.GetString("TaraAcquisita")
            End Get
        End Property

        Friend ReadOnly Property PesoCampioneAcquisito() As String
            Get
                Return ResourceManager.GetString("PesoCampioneAcquisito")
            End Get
        End Property

        Friend ReadOnly Property PesoCampioneImpostato() As String
            Get
                Return ResourceManager.GetString("PesoCampioneImpostato")
            End Get
        End Property

        Friend ReadOnly Property Sfondo_Easy_New2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sfondo_Easy_New2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_conf_trasp_z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_conf_trasp_z"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_file_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_z_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avanti3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("avanti3_trasp_ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property collegamento_Z_new() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("collegamento_Z_new"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deviatore_giu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deviatore_giu"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deviatore_su() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deviatore_su"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_off"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_on() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_on"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property indietro3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("indietro3_trasp_ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_a_Z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("invia_a_Z_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_a_z_multipli_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("invia_a_z_multipli_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property led_acceso() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("led_acceso"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property led_spento() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("led_spento"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modifica_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("modifica_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_conf_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property offline_trasp_Z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("offline_trasp_Z"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prova_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("prova_conf_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca_auto_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca_auto_trasp_ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salva_su_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("salva_su_file_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property torna_menu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("torna_menu"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
