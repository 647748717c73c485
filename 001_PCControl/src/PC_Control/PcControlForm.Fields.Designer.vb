Namespace PC_Control
Partial Class PcControlForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents AgendaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ImagesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AgendaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SourceFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents HelpLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolsMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgendaAdapter As PC_Control.pccontrolDataSetTableAdapters.agendaTableAdapter
    Friend WithEvents ConfigBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AgendaCheckedBox As System.Windows.Forms.CheckBox
    Friend WithEvents ImagesCheckedBox As System.Windows.Forms.CheckBox
    Friend WithEvents SourceFolderButton As System.Windows.Forms.Button
    Friend WithEvents DestinationFolderButton As System.Windows.Forms.Button
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FileMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImagesOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ImagesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ImagesAdapter As PC_Control.pccontrolDataSetTableAdapters.imagensTableAdapter
    Friend WithEvents PathTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DaysComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DaysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Delete30Adapter As PC_Control.pccontrolDataSetTableAdapters.condelete30TableAdapter
    Friend WithEvents Delete30TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Delete30BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Delete60Adapter As PC_Control.pccontrolDataSetTableAdapters.condelete60TableAdapter
    Friend WithEvents Delete60TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Delete60BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Delete90Adapter As PC_Control.pccontrolDataSetTableAdapters.condelete90TableAdapter
    Friend WithEvents Delete90TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Delete90BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataDeleteAdapter As PC_Control.pccontrolDataSetTableAdapters.datadelTableAdapter
    Friend WithEvents DataDeleteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReportMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
