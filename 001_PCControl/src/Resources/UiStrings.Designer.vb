Namespace Resources
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")> _
Friend Class UiStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '<summary>
    '  Retorna a instância de ResourceManager armazenada em cache usada por essa classe.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringTable.GetString(54998),GetType(UiStrings).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Substitui a propriedade CurrentUICulture do thread atual para todas as
    '  pesquisas de recursos que usam essa classe de recurso fortemente tipado.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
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
            Return ResourceManager.GetString(StringTable.GetString(14459),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ActualizarToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(14602),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AjudaToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(14182),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AjudaToolStripMenuItem1() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(15321),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AlterarPalavrapasseToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(13137),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btagendar() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(16811),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btalarga_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55047),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btanexar_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55088),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btdois() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11092),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property bteliminar() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(16938),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btfecha_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55129),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property bttres() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(15898),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property bttres_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55168),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btum() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(10981),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property CancelarToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11802),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items0() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55205),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items1() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55228),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items10() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55251),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items2() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55276),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items3() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55299),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items4() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55322),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items5() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55345),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items6() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55368),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items7() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55391),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items8() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55414),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbum_Items9() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55437),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbxdois_Text() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55460),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property cbxum_Text() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55485),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ComprarToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(14770),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ContactarAutorToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(14302),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Contextiniciar() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(15233),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property data_HeaderText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55506),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ExecutarToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11688),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property FerramentasToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(12539),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property FicheiroToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11574),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property gbum() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11122),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property hora_HeaderText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55537),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IniciarAutoComPCControlToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(13543),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Label1() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(256),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Label2() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(18314),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Label4() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(15836),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Label5() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(16759),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property lbdia() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(10545),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property lbhora() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(10612),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property lblista() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(16886),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LinguagemToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(13868),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MenuComandos() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(13253),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MenuComandos_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55568),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MinimizarNaBarraDeTarefasToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(12125),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MinimizarNaBarraDeTarefasToolStripMenuItem_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55617),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property mnboasvindas() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(13691),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property mnboasvindas_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55726),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MnIniciar() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(13453),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property NotifyIcon1() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55775),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OpçõesAvançadasToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(12673),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OpçõesBásicasToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(12844),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property rbdois() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11389),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property rbquatro() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11231),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property rbtres() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11312),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property rbum() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11460),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property RegistarToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(14702),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ReiniciarAgendaToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(11930),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SairToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(12406),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SairToolStripMenuItem_ToolTipText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55798),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SuporteToolStripMenuItem() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(14076),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property TarefaDataGridViewTextBoxColumn_HeaderText() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(55865),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ToolStripMenuItem1() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(15157),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ToolStripMenuItem2() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(15486),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ToolStripMenuItem3() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(15688),resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ToolStripMenuVig() As String
        Get
            Return ResourceManager.GetString(StringTable.GetString(13104),resourceCulture)
        End Get
    End Property
End Class
End Namespace
