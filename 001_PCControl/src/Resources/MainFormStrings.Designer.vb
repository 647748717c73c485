Option Strict On
Option Explicit On

Imports System

Namespace Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class MainFormStrings

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PC_Control.Resources", GetType(MainFormStrings).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property AcercaDeToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AcercaDeToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ActualizarToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ActualizarToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AjudaToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AjudaToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AjudaToolStripMenuItem1() As String
            Get
                Return ResourceManager.GetString("AjudaToolStripMenuItem1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AlterarPalavrapasseToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AlterarPalavrapasseToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btagendar() As String
            Get
                Return ResourceManager.GetString("btagendar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btanexar_ToolTip() As String
            Get
                Return ResourceManager.GetString("btanexar.ToolTip", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btdois() As String
            Get
                Return ResourceManager.GetString("btdois", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bteliminar() As String
            Get
                Return ResourceManager.GetString("bteliminar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bttres() As String
            Get
                Return ResourceManager.GetString("bttres", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btum() As String
            Get
                Return ResourceManager.GetString("btum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CancelarToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CancelarToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items0() As String
            Get
                Return ResourceManager.GetString("cbum.Items0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items1() As String
            Get
                Return ResourceManager.GetString("cbum.Items1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items10() As String
            Get
                Return ResourceManager.GetString("cbum.Items10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items2() As String
            Get
                Return ResourceManager.GetString("cbum.Items2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items3() As String
            Get
                Return ResourceManager.GetString("cbum.Items3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items4() As String
            Get
                Return ResourceManager.GetString("cbum.Items4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items5() As String
            Get
                Return ResourceManager.GetString("cbum.Items5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items6() As String
            Get
                Return ResourceManager.GetString("cbum.Items6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items7() As String
            Get
                Return ResourceManager.GetString("cbum.Items7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items8() As String
            Get
                Return ResourceManager.GetString("cbum.Items8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbum_Items9() As String
            Get
                Return ResourceManager.GetString("cbum.Items9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbxdois_Text() As String
            Get
                Return ResourceManager.GetString("cbxdois.Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbxum_Text() As String
            Get
                Return ResourceManager.GetString("cbxum.Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ComprarToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ComprarToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ContactarAutorToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ContactarAutorToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Contextiniciar() As String
            Get
                Return ResourceManager.GetString("Contextiniciar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property data_HeaderText() As String
            Get
                Return ResourceManager.GetString("data.HeaderText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExecutarToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ExecutarToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FerramentasToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("FerramentasToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FicheiroToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("FicheiroToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbum() As String
            Get
                Return ResourceManager.GetString("gbum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hora_HeaderText() As String
            Get
                Return ResourceManager.GetString("hora.HeaderText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IniciarAutoComPCControlToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("IniciarAutoComPCControlToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label1() As String
            Get
                Return ResourceManager.GetString("Label1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label2() As String
            Get
                Return ResourceManager.GetString("Label2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label4() As String
            Get
                Return ResourceManager.GetString("Label4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label5() As String
            Get
                Return ResourceManager.GetString("Label5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbdia() As String
            Get
                Return ResourceManager.GetString("lbdia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbhora() As String
            Get
                Return ResourceManager.GetString("lbhora", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblista() As String
            Get
                Return ResourceManager.GetString("lblista", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LinguagemToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("LinguagemToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuComandos() As String
            Get
                Return ResourceManager.GetString("MenuComandos", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuComandos_ToolTipText() As String
            Get
                Return ResourceManager.GetString("MenuComandos.ToolTipText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MinimizarNaBarraDeTarefasToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("MinimizarNaBarraDeTarefasToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MinimizarNaBarraDeTarefasToolStripMenuItem_ToolTipText() As String
            Get
                Return ResourceManager.GetString("MinimizarNaBarraDeTarefasToolStripMenuItem.ToolTipText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnboasvindas() As String
            Get
                Return ResourceManager.GetString("mnboasvindas", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnboasvindas_ToolTipText() As String
            Get
                Return ResourceManager.GetString("mnboasvindas.ToolTipText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MnIniciar() As String
            Get
                Return ResourceManager.GetString("MnIniciar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NotifyIcon1() As String
            Get
                Return ResourceManager.GetString("NotifyIcon1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OpçõesAvançadasToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("OpçõesAvançadasToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OpçõesBásicasToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("OpçõesBásicasToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rbdois() As String
            Get
                Return ResourceManager.GetString("rbdois", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rbquatro() As String
            Get
                Return ResourceManager.GetString("rbquatro", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rbtres() As String
            Get
                Return ResourceManager.GetString("rbtres", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rbum() As String
            Get
                Return ResourceManager.GetString("rbum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RegistarToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("RegistarToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReiniciarAgendaToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ReiniciarAgendaToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SairToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SairToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SairToolStripMenuItem_ToolTipText() As String
            Get
                Return ResourceManager.GetString("SairToolStripMenuItem.ToolTipText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SuporteToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SuporteToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TarefaDataGridViewTextBoxColumn_HeaderText() As String
            Get
                Return ResourceManager.GetString("TarefaDataGridViewTextBoxColumn.HeaderText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToolStripMenuItem1() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToolStripMenuItem2() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToolStripMenuItem3() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToolStripMenuVig() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuVig", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
