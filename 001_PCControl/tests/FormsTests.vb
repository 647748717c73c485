Imports System.Windows.Forms
Imports PC_Control

' The windows behind the registration check, each created as the main window's menus create it
' and worked through its own controls, found by the names the designer gives them. The files
' the forms read beside the program (Application.StartupPath: the language files, the databases)
' are put there by the test and taken away after it.
Public Class FormsTests
    Implements IDisposable

    ''' <summary>
    ''' The forms read their files relative to Application.StartupPath, so the test writes them
    ''' there and records each one in _made for removal.
    ''' </summary>
    Private ReadOnly _folder As String = Application.StartupPath
    Private ReadOnly _made As New List(Of String)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, because disposing a form removes it from
        ' Application.OpenForms during the loop.
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        ' The main window the forms reach through My.Forms (never shown, so not among the open
        ' forms): disposed here rather than by its finalizer, which fails under Mono.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        ' My.MyProject.Forms is a Friend shared property, reachable from the test assembly only
        ' through reflection with NonPublic in the flags.
        Dim forms As Object = GetType(frmLog).Assembly.GetType("My.MyProject").GetProperty("Forms", flags Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' m_Formum is the field behind the default instance; reading the field rather than the
        ' Formum property does not create a window when none was made.
        Dim main As Form = forms.GetType().GetField("m_Formum", flags Or Reflection.BindingFlags.Instance).GetValue(forms)
        If main IsNot Nothing Then main.Dispose()
        ' Each recorded file is deleted, and so is its folder once empty, but never StartupPath
        ' itself: Language\idioma.txt takes the Language folder with it when nothing else is left
        ' there.
        For Each made As String In _made
            If File.Exists(made) Then File.Delete(made)
            Dim folder As String = Path.GetDirectoryName(made)
            If folder <> _folder AndAlso Directory.Exists(folder) AndAlso Not Directory.EnumerateFileSystemEntries(folder).Any() Then Directory.Delete(folder)
        Next
    End Sub

    ' A file the program reads, written for the test; a database left by another test goes.
    Private Function Write(ByVal name As String, ByVal text As String) As String
        Dim target As String = Path.Combine(_folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        ' A Nothing text deletes the file so the program starts without it; the path is still
        ' recorded, so whatever the program creates there is removed after the test.
        If text Is Nothing Then
            If File.Exists(target) Then File.Delete(target)
        Else
            File.WriteAllText(target, text)
        End If
        _made.Add(target)
        Return target
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Controls.Find with True also searches nested containers; indexing (0) throws when no
        ' control has that name, so the test fails right there.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Depth-first search through every drop-down; it returns Nothing when no item has the name,
    ''' and the caller's PerformClick then throws.
    ''' </summary>
    Private Shared Function Item(ByVal items As ToolStripItemCollection, ByVal name As String) As ToolStripItem
        For Each candidate As ToolStripItem In items
            If candidate.Name = name Then Return candidate
            Dim menu As ToolStripMenuItem = TryCast(candidate, ToolStripMenuItem)
            Dim found As ToolStripItem = If(menu Is Nothing, Nothing, Item(menu.DropDownItems, name))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Runs the form's message loop until the condition holds (or twenty seconds pass).
    Private Shared Sub Pump(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Date.Now.AddSeconds(20)
        ' DoEvents dispatches queued messages, timer ticks included, so the form's own timers and
        ' the Dialogs timer run while the test waits; the short sleep keeps the loop from
        ' spinning.
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' The handler of a control the form shows only once the key server has answered.
    Private Shared Sub Press(ByVal form As Form, ByVal handler As String)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Invoking by name reaches a private handler even while its control is hidden; the form
        ' itself goes in as the sender.
        form.GetType().GetMethod(handler, flags).Invoke(form, {form, EventArgs.Empty})
    End Sub

    Private Shared Function Query(ByVal database As String, ByVal sql As String) As Object
        ' The program's OleDbConnection: the stand-in compiled into it.
        Dim type As Type = GetType(frmLog).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        Using connection As DbConnection = CType(Activator.CreateInstance(type), DbConnection)
            ' Only Data Source is set, pointing at the database the form uses beside the program.
            connection.ConnectionString = "Data Source=" & Path.Combine(Application.StartupPath, database)
            connection.Open()
            Using command As DbCommand = connection.CreateCommand()
                command.CommandText = sql
                ' ExecuteScalar returns the first column of the first row; a count(*) comes back
                ' as a Long, which is why the assertions compare against 2L and 0L.
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Answers each message box a form shows (Yes to a question) and closes each print preview,
    ' keeping their texts.
    Private Class Dialogs
        Implements IDisposable

        Public ReadOnly Seen As New List(Of String)
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, so Answer runs only while messages are
        ''' pumped, inside a message box's modal loop or during DoEvents.
        ''' </summary>
        Private WithEvents _timer As New Timer With {.Interval = 50}

        Public Sub New()
            _timer.Start()
        End Sub

        Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Message boxes are recognised by the class name MessageBoxForm and read through
                ' its private fields msgbox_text and msgbox_buttons, as the Windows Forms
                ' implementation these tests run on defines them.
                If form.GetType().Name = "MessageBoxForm" Then
                    Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                    Seen.Add(CStr(form.GetType().GetField("msgbox_text", flags).GetValue(form)))
                    Dim buttons As MessageBoxButtons = form.GetType().GetField("msgbox_buttons", flags).GetValue(form)
                    ' Setting DialogResult on a modal form closes it with that result: Yes for a
                    ' YesNo question, OK for everything else.
                    form.DialogResult = If(buttons = MessageBoxButtons.YesNo, DialogResult.Yes, DialogResult.OK)
                ElseIf TypeOf form Is PrintPreviewDialog AndAlso form.Visible Then
                    ' A preview counts only while visible; it is recorded by its document's name
                    ' and then closed.
                    Seen.Add("preview: " & CType(form, PrintPreviewDialog).Document.DocumentName)
                    form.Close()
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing the timer stops all answering once the test's Using block ends.
            _timer.Dispose()
        End Sub
    End Class

    ' frmLog

    Private Function PasswordForm(ByVal current As String, ByVal novo As String, ByVal confirm As String) As frmLog
        Dim form As New frmLog()
        ' Show raises Load, where the form sets its texts; DoEvents lets the queued messages run
        ' before the boxes are filled in.
        form.Show()
        Application.DoEvents()
        Find(Of TextBox)(form, "txtActual").Text = current
        Find(Of TextBox)(form, "txtNova").Text = novo
        Find(Of TextBox)(form, "txtConfirma").Text = confirm
        Return form
    End Function

    <Fact>
    Public Sub PasswordChangeWritesTheNewPasswordAndTellsSo()
        ' "pt" gives the Portuguese label asserted below; with no database the form starts from
        ' its default password, "1".
        Write("pc_control_lang.txt", "pt")
        Write("pc_control.mdb", Nothing)
        Using dialogs As New Dialogs()
            Dim form As frmLog = PasswordForm("1", "abc", "abc")
            Assert.Equal("Password Actual", Find(Of Label)(form, "pass_atual").Text)
            Find(Of Button)(form, "btAlterar").PerformClick()
            ' The new password is stored in the Pass column of Tabela1.
            Assert.Equal("abc", Query("pc_control.mdb", "select Pass from Tabela1"))
            Assert.Contains("A password foi alterada.", dialogs.Seen)
            ' On success the form closes and disposes itself.
            Assert.True(form.IsDisposed)

            ' The password changed once is changed again from what it is now.
            Find(Of Button)(PasswordForm("abc", "xyz", "xyz"), "btAlterar").PerformClick()
            Assert.Equal("xyz", Query("pc_control.mdb", "select Pass from Tabela1"))
        End Using
    End Sub

    <Theory>
    <InlineData("", "abc", "abc", "One or more text fields are empty, all fields should be completed.")>
    <InlineData("2", "abc", "abc", "Password is invalid.")>
    <InlineData("1", "abc", "abd", "Confirm Password and New Password fields don't match.")>
    <InlineData("1", "1", "1", "Confirm Password can't be the same as the New Password.")>
    Public Sub PasswordChangeRefusesEachWrongEntry(ByVal current As String, ByVal novo As String, ByVal confirm As String, ByVal message As String)
        ' "en" gives the English messages listed in the InlineData rows.
        Write("pc_control_lang.txt", "en")
        Write("pc_control.mdb", Nothing)
        Using dialogs As New Dialogs()
            Dim form As frmLog = PasswordForm(current, novo, confirm)
            Find(Of Button)(form, "btAlterar").PerformClick()
            ' Each row breaks exactly one rule, so exactly one message appears and the stored
            ' password stays "1".
            Assert.Equal({message}, dialogs.Seen)
            Assert.Equal("1", Query("pc_control.mdb", "select Pass from Tabela1"))
            ' Cancel disposes the form without writing anything.
            Find(Of Button)(form, "btCancelar").PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    ' frmpingnet

    Private Function NetworkTools(ByVal language As String) As frmpingnet
        ' The network tools read a single letter from Language\idioma.txt; "E" and "I" give the
        ' texts asserted in the tests below.
        Write(Path.Combine("Language", "idioma.txt"), language)
        Dim form As New frmpingnet()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub PingListsTheReplyOfTheHostTyped()
        Using dialogs As New Dialogs()
            Dim form As frmpingnet = NetworkTools("E")
            Assert.Equal(Environment.MachineName, Find(Of TextBox)(form, "txtNome").Text)
            Assert.True(Net.IPAddress.Parse(Find(Of TextBox)(form, "txtIPNeste").Text).AddressFamily = Net.Sockets.AddressFamily.InterNetwork)
            Find(Of TextBox)(form, "txtIP").Text = "127.0.0.1"
            ' Pinging the loopback address fills the list; item 0 names the address and item 4 the
            ' buffer size, 32.
            Find(Of Button)(form, "btExec").PerformClick()
            Dim list As ListBox = Find(Of ListBox)(form, "ListIP")
            Assert.Equal({"Endereço: 127.0.0.1", "tamanho do buffer: 32"}, {list.Items(0), list.Items(4)})
            Assert.Empty(dialogs.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub PingReportsAFailureInItsLanguage()
        Using dialogs As New Dialogs()
            Dim form As frmpingnet = NetworkTools("I")
            ' With "I" the statistics button reads "Estatísticas".
            Assert.Equal("Estatísticas", Find(Of Button)(form, "btEstat").Text)
            ' The .invalid top-level domain is reserved and never resolves, so the ping is certain
            ' to fail.
            Find(Of TextBox)(form, "txtIP").Text = "no-such-host.invalid"
            Find(Of Button)(form, "btRede").PerformClick()
            ' The failure shows one message in the form's language and no exception escapes.
            Assert.Equal({"Falha ao executar o ping - Tente novamente mais tarde."}, dialogs.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub ListButtonsAddStatisticsClearAndCopy()
        Dim form As frmpingnet = NetworkTools("E")
        Dim list As ListBox = Find(Of ListBox)(form, "ListIP")
        Find(Of Button)(form, "btEstat").PerformClick()
        ' Statistics add five lines, starting with a heading.
        Assert.Equal({"Estatísticas do pc local", 5}, {list.Items(0), list.Items.Count})
        Find(Of Button)(form, "btLimpalista").PerformClick()
        Assert.Empty(list.Items)
        ' Button1 copies this machine's address from txtIPNeste into txtIP.
        Find(Of Button)(form, "Button1").PerformClick()
        Assert.Equal(Find(Of TextBox)(form, "txtIPNeste").Text, Find(Of TextBox)(form, "txtIP").Text)
        Find(Of Button)(form, "btEstat").PerformClick()
        Find(Of Button)(form, "btLimpatudo").PerformClick()
        ' btLimpatudo empties both the address box and the list.
        Assert.Equal({"", "0"}, {Find(Of TextBox)(form, "txtIP").Text, list.Items.Count.ToString()})
    End Sub

    ' frmregisto and frmregisto2: the key check stays in force

    <Fact>
    Public Sub RegistrationMenuOpensTheWindowThatClosesWhenTheKeyServerCannotBeReached()
        ' With idioma.ini holding "3" the registration window's button reads "Registar".
        Write("idioma.ini", "3")
        Using dialogs As New Dialogs()
            Dim main As New Formum()
            ' The item is searched for anywhere in the main menu's tree; clicking it opens
            ' frmregisto without the main window ever being shown.
            Item(main.MainMenuStrip.Items, "SixthMenuItem").PerformClick()
            ' Single fails the test if the menu opened no registration window or more than one.
            Dim form As frmregisto = Application.OpenForms.OfType(Of frmregisto)().Single()
            Assert.Equal("Registar", Find(Of Button)(form, "btreg").Text)
            ' The form contacts the key server; when it cannot reach it, it shows the error and
            ' disposes itself, and Pump waits up to twenty seconds for that.
            Pump(Function() form.IsDisposed)
            Assert.True(form.IsDisposed)
            Assert.Equal({"Ocorreu um erro no apoio ao registo,porfavor tente mais tarde"}, dialogs.Seen)
            main.Dispose()
        End Using
    End Sub

    <Theory>
    <InlineData("12345")>
    <InlineData("1234567890")>
    Public Sub RegistrationRefusesEveryKey(ByVal key As String)
        Write("dados.mdb", Nothing)
        Using dialogs As New Dialogs()
            Dim form As New frmregisto()
            Find(Of TextBox)(form, "txtchave").Text = key
            ' Both a five-digit and a ten-digit key get the same refusal, and the form stays open.
            Press(form, "RegisterButton_Click")
            Assert.Equal({"Registration Key is not Valid"}, dialogs.Seen)
            Assert.False(form.IsDisposed)
            ' chave.ini is written empty before Cancel, and Cancel removes it, as the last
            ' assertion checks.
            Write("chave.ini", "")
            Press(form, "CancelButton_Click")
            Assert.True(form.IsDisposed)
            Assert.False(File.Exists(Path.Combine(_folder, "chave.ini")))
        End Using
    End Sub

    <Fact>
    Public Sub SecondRegistrationSwitchesToItsOtherLanguage()
        Write("idioma.txt", "1")
        Dim form As New frmregisto2()
        form.Show()
        ' The form's title keeps its trailing space.
        Assert.Equal({"Registar", "Registo da aplicação", "Register "}, {Find(Of Button)(form, "btreg").Text, Find(Of Label)(form, "lblestado").Text, form.Text})
        form.Dispose()
    End Sub

    <Theory>
    <InlineData("123456789012")>
    <InlineData("1234567890")>
    Public Sub SecondRegistrationRefusesEveryKey(ByVal key As String)
        Write("registos.mdb", Nothing)
        Using dialogs As New Dialogs()
            Dim form As New frmregisto2()
            Find(Of TextBox)(form, "txtchave").Text = key
            Press(form, "RegisterButton_Click")
            ' Either length gets the same message, and the form stays open.
            Assert.Equal({"Wrong number. They are created from 10 numbers. Please enter the activation code."}, dialogs.Seen)
            Assert.False(form.IsDisposed)
        End Using
    End Sub

    ' frmarquivo

    <Fact>
    Public Sub ArchiveSearchesByItsDatesAndDeletesTheSelectedRecord()
        ' The archive form's adapters resolve |DataDirectory|; pointing it at StartupPath puts
        ' pccontrol.mdb where Query reads it.
        AppDomain.CurrentDomain.SetData("DataDirectory", _folder)
        Write("pccontrol.mdb", Nothing)
        Using adapter As New pccontrolDataSetTableAdapters.pesquisaTableAdapter()
            ' Each row is a start date and an end date; the first two start inside the range set
            ' below, while the third starts a month later and falls outside it.
            adapter.Insert(New Date(2010, 4, 19), New Date(2010, 4, 20))
            adapter.Insert(New Date(2010, 4, 21), New Date(2010, 4, 22))
            adapter.Insert(New Date(2010, 5, 2), New Date(2010, 5, 3))
        End Using
        Using dialogs As New Dialogs()
            Dim form As New frmarquivo()
            form.Show()
            Application.DoEvents()
            Dim grid As DataGridView = Find(Of DataGridView)(form, "DataGridView1")
            Dim calendar As DateTimePicker = Find(Of DateTimePicker)(form, "RT2")
            calendar.Value = New Date(2010, 4, 19)
            ' Checking a picker makes its date take part in the search; the two pickers give the
            ' start and the end of the range.
            calendar.Checked = True
            Find(Of DateTimePicker)(form, "DateTimePicker1").Value = New Date(2010, 4, 30)
            Find(Of DateTimePicker)(form, "DateTimePicker1").Checked = True
            Find(Of Button)(form, "Button2").PerformClick()
            ' Two rows match: the third row's start lies past the end picker.
            Assert.Equal(2, grid.Rows.Count)
            ' Selecting the second row, the one starting two days after the first.
            grid.CurrentCell = grid.Rows(1).Cells(0)
            Item(Find(Of MenuStrip)(form, "MenuStrip1").Items, "ExcluirToolStripMenuItem").PerformClick()
            Assert.Equal({"Tem a certeza que quer apagar o registo?"}, dialogs.Seen)
            Assert.Equal(1, grid.Rows.Count)
            Assert.Equal(2L, Query("pccontrol.mdb", "select count(*) from pesquisa"))
            ' Matching the leading year-month-day text shows that the selected row is the one that
            ' went.
            Assert.Equal(0L, Query("pccontrol.mdb", "select count(*) from pesquisa where pesqdatainicial like '2010-04-21%'"))
        End Using
    End Sub

    <Fact>
    Public Sub ArchiveDeleteOnAnEmptyListOnlyWarns()
        Using dialogs As New Dialogs()
            Dim form As New frmarquivo()
            form.Show()
            Application.DoEvents()
            Item(Find(Of MenuStrip)(form, "MenuStrip1").Items, "ExcluirToolStripMenuItem").PerformClick()
            ' With an empty list the delete asks nothing and only warns.
            Assert.Equal({"Não existem sites inseridos"}, dialogs.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub ArchivePrintPreviewNeedsSomethingToPrint()
        Using dialogs As New Dialogs()
            Dim form As New frmarquivo()
            form.Show()
            Application.DoEvents()
            Dim print As ToolStripItem = Item(Find(Of MenuStrip)(form, "MenuStrip1").Items, "ImprimirToolStripMenuItem")
            ' The print item looks at PictureBox16's image: with an image it opens the preview,
            ' without one it warns.
            Find(Of PictureBox)(form, "PictureBox16").Image = New Drawing.Bitmap(1, 1)
            print.PerformClick()
            Find(Of PictureBox)(form, "PictureBox16").Image = Nothing
            print.PerformClick()
            ' Without a printer Mono's preview also says "No printers are installed."
            Assert.Equal("preview: document", dialogs.Seen.First())
            Assert.Equal("Não existem registos para imprimir", dialogs.Seen.Last())
        End Using
    End Sub

    ' AboutBox1

    <Fact>
    Public Sub AboutShowsTheProgramAndItsEdition()
        Dim about As New AboutBox1()
        about.Show()
        Assert.Equal("About PCControl", about.Text)
        ' The version label shows the assembly's version number after "Version ".
        Assert.Equal("Version " & GetType(AboutBox1).Assembly.GetName().Version.ToString(), Find(Of Label)(about, "LabelVersion").Text)
        Assert.Equal("WWW.NORTHFIELD-APPS.EXAMPLE", Find(Of TextBox)(about, "TextBoxDescription").Text)
        Assert.Equal("Brightwater Studio Release", Find(Of Label)(about, "Label1").Text)
        ' OK closes the box, and closing a form shown without a modal loop disposes it.
        Find(Of Button)(about, "OKButton").PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

End Class
