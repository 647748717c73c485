' Holds the declared state of a Windows Forms window: its controls and non-visual components,
' Win32 flag constants, public string fields, raw OleDb query objects, file-path fields and three
' user32 entry points. Each control field is WithEvents, so any method with a Handles clause on
' one is hooked to whatever object the field currently holds, including after it is reassigned.
' Data access comes in two styles: a typed dataset with table adapters and binding sources for
' bound controls, and a plain OleDb connection, command and reader set for direct queries. No
' field is initialized here, so each holds Nothing, zero or its type's default until assigned.
Imports System.Security.Cryptography.X509Certificates

Imports System.Security.Cryptography
Imports System.Media

Namespace PC_Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing an IContainer disposes each component added to it, so a component placed in this
    ''' container shares the form's lifetime only if it was added and the container is disposed.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents cbum As System.Windows.Forms.ComboBox
    Friend WithEvents btum As System.Windows.Forms.Button
    Friend WithEvents cbxum As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btdois As System.Windows.Forms.Button
    Friend WithEvents gbum As System.Windows.Forms.GroupBox
    Friend WithEvents cbxdois As System.Windows.Forms.CheckBox
    Friend WithEvents rbtres As System.Windows.Forms.RadioButton
    Friend WithEvents rbdois As System.Windows.Forms.RadioButton
    Friend WithEvents rbum As System.Windows.Forms.RadioButton
    Friend WithEvents rbquatro As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FicheiroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizarNaBarraDeTarefasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FerramentasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A NotifyIcon appears in the notification area only while Visible is True and an Icon is set,
    ''' and it stays there until it is hidden or disposed.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so a handler may touch controls directly,
    ''' but a slow handler freezes the window and delays the next tick rather than running beside
    ''' it.
    ''' </summary>
    Friend WithEvents Timerum As System.Windows.Forms.Timer
    Friend WithEvents pbum As System.Windows.Forms.ProgressBar
    Friend WithEvents txtum As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timerdois As System.Windows.Forms.Timer
    Friend WithEvents bttres As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ExecutarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btalarga As System.Windows.Forms.Button
    Friend WithEvents btfecha As System.Windows.Forms.Button
    Friend WithEvents btagendar As System.Windows.Forms.Button
    Friend WithEvents lblista As System.Windows.Forms.Label
    Friend WithEvents bteliminar As System.Windows.Forms.Button
    Friend WithEvents OpçõesAvançadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpçõesBásicasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuporteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactarAutorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgum As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The agenda, conagenda and tempo table adapters below come from this dataset's TableAdapters
    ''' namespace, and a BindingSource set to one of its tables lets the grid, text boxes and
    ''' navigator all follow a single current row.
    ''' </summary>
    Friend WithEvents PccontrolDataSet As PC_Control.pccontrolDataSet
    Friend WithEvents AgendaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AgendaTableAdapter As PC_Control.pccontrolDataSetTableAdapters.agendaTableAdapter
    Friend WithEvents txtdia As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The navigator moves the position of the BindingSource it is given, and its delete button
    ''' removes the current row from the bound table only, so the database keeps the row until the
    ''' adapter's Update runs.
    ''' </summary>
    Friend WithEvents AgendaBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txtstid As System.Windows.Forms.TextBox
    Friend WithEvents txtstdata As System.Windows.Forms.TextBox
    Friend WithEvents txtsthora As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A mask limits which characters are accepted, not the numeric range, so a two-digit mask
    ''' accepts 99 as an hour, and unfilled positions can leave Text incomplete.
    ''' </summary>
    Friend WithEvents txthora As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtminuto As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtstminuto As System.Windows.Forms.TextBox
    Friend WithEvents ConagendaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ConagendaTableAdapter As PC_Control.pccontrolDataSetTableAdapters.conagendaTableAdapter
    Friend WithEvents txtanexo As System.Windows.Forms.TextBox
    Friend WithEvents btanexar As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripMenuVig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PingNetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComprarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlvig As System.Windows.Forms.Panel
    Friend WithEvents btcancelvig As System.Windows.Forms.Button
    Friend WithEvents btokvig As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtvig As System.Windows.Forms.TextBox
    Friend WithEvents TempoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TempoTableAdapter As PC_Control.pccontrolDataSetTableAdapters.tempoTableAdapter
    Friend WithEvents TempidTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TarefaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtsttarefa As System.Windows.Forms.TextBox
    Friend WithEvents ReiniciarAgendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timertres As System.Windows.Forms.Timer
    Friend WithEvents Timerquatro As System.Windows.Forms.Timer
    Friend WithEvents Timerseis As System.Windows.Forms.Timer
    Friend WithEvents AlterarPalavrapasseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Notify_upd_pt As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timercinco As System.Windows.Forms.Timer
    Friend WithEvents Timer_msg As System.Windows.Forms.Timer
    Friend WithEvents MenuComandos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnIniciar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IniciarAutoComPCControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Contextiniciar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnboasvindas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguagemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortuguêsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbdia As System.Windows.Forms.Label
    Friend WithEvents lbhora As System.Windows.Forms.Label
    Friend WithEvents lbminuto As System.Windows.Forms.Label
    Friend WithEvents Notify_upd_eg As System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' 61536 is &amp;HF060, the Win32 SC_CLOSE system-command id, and MfByCommand 0 is
    ''' MF_BYCOMMAND; together they make RemoveMenu read its position argument as that command id,
    ''' which takes the Close item off the window menu. Both values fit in Integer, which the
    ''' declares take.
    ''' </summary>
    Private Const ScClose As Long = 61536L
    Private Const MfByCommand As Long = 0L
    ''' <summary>
    ''' ExitWindowsEx flags combine with Or, and EWX_LOGOFF is 0, so it is the action chosen when no
    ''' other action bit is set. EWX_FORCE adds bit 4 to any action, so EWX_SHUTDOWN Or EWX_FORCE is
    ''' 1 Or 4 = 5, a shutdown that does not wait for applications to close.
    ''' </summary>
    Public Const EWX_SHUTDOWN As Integer = 1
    Public Const EWX_REBOOT As Integer = 2
    Public Const EWX_LOGOFF As Integer = 0
    Public Const EWX_FORCE As Integer = 4

    ''' <summary>
    ''' Any code holding a reference to the form can read or overwrite these public fields. They
    ''' form shared state with no change notification, and each one is Nothing until something
    ''' assigns it.
    ''' </summary>
    Public Força As String
    Public Sql As String
    Public stid As String
    Public stidreg As String
    Public sttarefa As String
    Public stdata As String
    Public sthora As String
    Public stminuto As String
    Public stanexo As String
    Public sttempid As String
    Public sttemp As String
    Public stantigo As String
    Public stdiafile As String
    Public CpsStatus As String
    Public utiliza As String
    Public certif As String
    Public recoga As String
    Public stboasvindas As String
    Public SessionStatus As String
    Public ElementText As String
    Public machine As String

    ''' <summary>
    ''' The connection, commands and readers are separate from the table adapters. A command can run
    ''' only while its connection is open. A reader moves forward only and keeps that connection in
    ''' use until it is closed.
    ''' </summary>
    Private _dbConnection As System.Data.OleDb.OleDbConnection
    Private _command As System.Data.OleDb.OleDbCommand
    Private _secondCommand As System.Data.OleDb.OleDbCommand
    Private _reader As System.Data.OleDb.OleDbDataReader
    Private _secondReader As System.Data.OleDb.OleDbDataReader
    ''' <summary>
    ''' Until assigned, the date holds DateTime.MinValue and the hour and minute hold 0, which look
    ''' like valid values, so a caller cannot tell from the values alone whether they were ever set.
    ''' </summary>
    Private _lastDate As System.DateTime
    Private _currentHour As Integer
    Private _currentMinute As Integer
    Private _baseDirectory As String
    Private _primaryAssemblyName As String
    Private _currentMode As String
    Private _assemblyVersion As String
    Private _fifthText As String
    ''' <summary>
    ''' A Process object holds an OS handle to the process until it is disposed, and HasExited or
    ''' WaitForExit report on the process it refers to.
    ''' </summary>
    Private _runningProcess As System.Diagnostics.Process
    Private _currentState As String
    Private _certificate As System.Security.Cryptography.X509Certificates.X509Certificate2
    Private _backupCertificate As System.Security.Cryptography.X509Certificates.X509Certificate2
    Private _legacyFilePath As String
    Private _installedFlagFile As String
    Private _backupPath As String
    Private _dayFile As String
    Private _commandLine As String
    Private _iconPath As String
    Private _certFile As String
    Private _collectFile As String
    Private _tempFilePath As String
    Private _configFile As String
    Private _backupFilePath As String

    ''' <summary>
    ''' When bRevert is 0, GetSystemMenu returns a handle to the window menu that can be changed.
    ''' When bRevert is nonzero, it restores the default menu and returns zero.
    ''' </summary>
    Private Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
    ''' <summary>
    ''' wFlags decides how nPosition is read: MF_BYCOMMAND (0) means a command id such as ScClose,
    ''' and MF_BYPOSITION means a zero-based index. The function returns nonzero on success and zero
    ''' if the item is not found. Removing SC_CLOSE also disables the title-bar close button.
    ''' </summary>
    Private Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    ''' <summary>
    ''' ExitWindowsEx returns nonzero once the request has started and zero on failure, and it
    ''' returns before the logoff or shutdown completes. Shutdown and reboot need the calling
    ''' process to have the shutdown privilege enabled, while logoff does not. The function is
    ''' Public, so code outside the form can call it.
    ''' </summary>
    Public Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer
End Class
End Namespace
