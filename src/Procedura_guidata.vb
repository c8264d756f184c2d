#Region "Imports"

Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Windows.Forms
Imports Controlli


#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Variabili"


    Private mode As Integer
    Private flag_test_configurazione As Boolean ' utilizzato per non accendere il led rosso di tentativo invio cfg 
    'hw durante il test della configurazione il cui reset viene fatto allo scadere del timeout

#End Region


#Region "Carattestiche form"

#End Region
#Region "Variabili per autoricerca"

    ''' <summary>
    ''' Array of strings that stays Nothing until assigned, so any code that indexes it or reads its
    ''' length must run after the assignment.
    ''' </summary>
    Private ricautComs() As String
    Private ricautIndCom As Integer
    ''' <summary>
    ''' Integer fields such as this one start at 0 until assigned, so 0 is both the default and a
    ''' possible real value.
    ''' </summary>
    Private ricautBaud As Integer
    Private ricautParity As Integer
    Private ricautAddr As Integer

#End Region
#Region "Indirizzo delle chiavi configurazione"

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '                  SEZIONI DEL FILE DI INIZIALIZZAZIONE E LORO CONTENUTI


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'tiene traccia dell'aggiornamento dei campi pertinenti all'uscita associata al tab dalle chiamate del metodo Tab_SelectedIndexChanged
#End Region
#Region "Ricerca automatica d'indirizzo"
#End Region
#Region "Variabili per la verifica della nuova versione"


    ''' <summary>
    ''' Starts at 0 like every unassigned Integer field, so 0 cannot be told apart from a value that
    ''' was really set.
    ''' </summary>
    Private fw As Integer

#End Region

    ''' <summary>
    ''' Container field of this designer-generated partial form; it is Nothing until assigned, so
    ''' code using it must check for Nothing or run after it is set.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that handlers in the partial class can bind to it
    ''' with Handles clauses, and Friend lets other code in the same assembly reach it.
    ''' </summary>
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDipConf3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDipConf2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDipConf1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDipConfigurazione3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDipConfigurazione2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDipConfigurazione1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP1 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP2 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can update labels
    ''' and picture boxes directly without Invoke, unlike the timers in the imported
    ''' System.Threading namespace.
    ''' </summary>
    Friend WithEvents TimerPauseTest As System.Windows.Forms.Timer
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents LabelDisclaimerUscite As System.Windows.Forms.Label

End Class
