' Declares the controls and data components of the Formum form as Friend WithEvents fields: a
' typed dataset, two binding sources, a grid, a record navigator with its tool buttons, entry text
' boxes, a file dialog, a password panel and menu items. Because each field is WithEvents, methods
' in other parts of this partial class can attach to their events with Handles clauses. Every
' field starts as Nothing and must be assigned before its members are used or its events can fire.
Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches Handles-bound handlers from the old
    ''' object and attaches them to the new one, so replacing a control at run time keeps its
    ''' handlers working.
    ''' </summary>
    Friend WithEvents SuggestionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgendaGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AgendaDataSet As PC_Control.pccontrolDataSet
    Friend WithEvents NavigatorBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DatePicker As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' A BindingNavigator moves the position of whichever BindingSource is set on its BindingSource
    ''' property; the tool buttons, separators, label and text box declared below are the kinds of
    ''' ToolStrip items it hosts.
    ''' </summary>
    Friend WithEvents RecordNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents FirstToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ActionToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ThirdToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FourthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FirstToolSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SecondToolSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FifthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SixthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ThirdToolSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeventhToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EighthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NinthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TenthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FourthToolSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EleventhToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TwelfthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ThirteenthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FifthToolSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FourteenthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CurrentIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HourTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A MaskedTextBox rejects keystrokes that do not fit its Mask, unlike the plain TextBox fields
    ''' around it, which accept any text.
    ''' </summary>
    Friend WithEvents HourMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MinuteMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MinuteTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each BindingSource keeps its own current position. Moving this one does not move
    ''' NavigatorBindingSource, and the reverse also holds.
    ''' </summary>
    Friend WithEvents AgendaEntriesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AttachmentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user picks a file, so FileName should be
    ''' read only after that result.
    ''' </summary>
    Friend WithEvents FileOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LoginMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PingNetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpContentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SixthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Setting a Panel's Visible property hides or shows every control placed inside it at once.
    ''' </summary>
    Friend WithEvents PasswordPanel As System.Windows.Forms.Panel
    Friend WithEvents PasswordCancelButton As System.Windows.Forms.Button
    Friend WithEvents LoginButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
End Class
End Namespace
