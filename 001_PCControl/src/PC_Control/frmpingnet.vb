' Provides a network diagnostics window: on load it fills in the computer name, the user name and
' the first IPv4 address, and reads a language flag file. Its buttons ping the host typed in
' IpTextBox, show IPv4 packet statistics, run a route trace or open web pages. Results go to
' ResultList, which the ping handlers clear first and the statistics and adapter listings only
' append to. EstadoFile is set once during Load and chooses which message text the ping and trace
' handlers show. The network button subscribes to address changes, and closing the form
' unsubscribes and shows the main window again.
Imports System.Net.NetworkInformation
Imports System.Net
Imports System.Net.Sockets
Namespace PC_Control
Public Class frmpingnet

    ''' <summary>
    ''' NetworkAddressChanged is a shared static event, so the handler must be detached here.
    ''' Otherwise it would keep this form alive and could fire against a closed window.
    ''' </summary>
    Private Sub frmpingnet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainWindow.Show()
        RemoveHandler NetworkChange.NetworkAddressChanged, AddressOf AddressChangedCallback
    End Sub
    ''' <summary>
    ''' These fields are initialised when the form is constructed, so path always points to
    ''' Language\idioma.txt under the startup folder.
    ''' </summary>
    Dim appFolder As String = Application.StartupPath
    ''' <summary>
    ''' Stays Nothing until Load reads the file. If the read never happens, every Nothing = "I" test
    ''' is False, so the second message of each pair is shown.
    ''' </summary>
    Dim EstadoFile As String
    Dim path As String = appFolder + "\Language\idioma.txt"
    ''' <summary>
    ''' The steps share one Try. If GetIpV4 throws because there is no IPv4 address, the flag file
    ''' is never read and no translation happens.
    ''' </summary>
    Private Sub frmpingnet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            NameBox.Text = My.Computer.Name
            UserNameBox.Text = Environ("USERNAME")
            GetIpV4()
            EstadoFile = My.Computer.FileSystem.ReadAllText(path)

            ' Only file content that is exactly "I", with no trailing newline or spaces, switches
            ' the captions.
            If EstadoFile = "I" Then

                traduzir()
            End If
        Catch ex As Exception
            MsgBox("error: " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the captions with strings from the ExecuteFormStrings resources. If one lookup
    ''' fails, the captions set before it keep their new text and the rest keep their designer text.
    ''' </summary>
    Sub traduzir()
        Try
            StatusButton.Text = Global.Resources.ExecuteFormStrings.btestat
            ExecuteButton.Text = Global.Resources.ExecuteFormStrings.btexec
            NetworkButton.Text = Global.Resources.ExecuteFormStrings.btrede
            ClearListButton.Text = Global.Resources.ExecuteFormStrings.btlimpalista
            ClearAllButton.Text = Global.Resources.ExecuteFormStrings.btlimpatudo
            FourthActionButton.Text = Global.Resources.ExecuteFormStrings.Button2
            ThirdActionButton.Text = Global.Resources.ExecuteFormStrings.Button3
            SecondActionButton.Text = Global.Resources.ExecuteFormStrings.Button4
            FirstActionButton.Text = Global.Resources.ExecuteFormStrings.Button5
            ProviderButton.Text = Global.Resources.ExecuteFormStrings.btprovedor
            HostLabel.Text = Global.Resources.ExecuteFormStrings.Label1
            ComputerNameLabel.Text = Global.Resources.ExecuteFormStrings.Label3
            FifthActionButton.Text = Global.Resources.ExecuteFormStrings.Button1
            DescriptionLabel.Text = Global.Resources.ExecuteFormStrings.Label4
            StatusLabel.Text = Global.Resources.ExecuteFormStrings.Label6
        Catch ex As Exception
            MsgBox("error: " + ex.Message)

        End Try
    End Sub
    Public Function GetIpV4() As String
        Dim ipHostInfo As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        Dim IPv4 As String = ipHostInfo.AddressList(0).ToString()
        Dim strHostName As String

        Dim strDesc As String

        strHostName = System.Net.Dns.GetHostName()

        Dim ipEntry As IPHostEntry = Dns.GetHostEntry(strHostName)

        Dim strIPAddress As String = ""

        Dim ip As IPAddress

        For Each ip In ipEntry.AddressList

            ' Takes the first IPv4 address only, shows it in LocalIpBox and stops. IPv6 entries
            ' are skipped.
            If ip.AddressFamily = AddressFamily.InterNetwork Then

                strDesc = ip.ToString()

                strIPAddress = strDesc

                LocalIpBox.Text = strIPAddress

                Exit For

            End If

        Next

        ' An empty result means no IPv4 address was found. The exception reaches the caller, which
        ' in Load is its Catch block.
        If strIPAddress = "" Then

            Throw New System.Exception("não é possível gerar o endereço IP")

        End If

        Return strIPAddress

    End Function
    ''' <summary>
    ''' NetworkAddressChanged is raised off the UI thread, so the method re-invokes itself on the
    ''' form's thread before touching ResultList. The second call then sees InvokeRequired as False.
    ''' </summary>
    Private Sub AddressChangedCallback(ByVal sender As Object, ByVal e As System.EventArgs)
        If InvokeRequired Then
            Invoke(New EventHandler(AddressOf AddressChangedCallback), sender, e)
            Exit Sub
        End If
        ' Nothing is cleared, so each address change appends a status line and then one "name -
        ' status" line per adapter below earlier output.
        Dim nics As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()

        If Not NetworkInterface.GetIsNetworkAvailable() Then
            ResultList.Items.Add("não há conexão")
        Else
            ResultList.Items.Add("Conectada, adaptadores de rede:")
        End If
        For Each adapter As NetworkInterface In nics
            ResultList.Items.Add(adapter.Name + " - " + adapter.OperationalStatus.ToString())
        Next adapter

    End Sub

    Private Sub ImageLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageLabel.Click
        Try
            System.Diagnostics.Process.Start("iexplore.exe", "about:blank")
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sends one ICMP echo request to the host or address in IpTextBox and lists the reply fields,
    ''' replacing earlier results.
    ''' </summary>
    Private Sub ExecuteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteButton.Click
        ' Any runtime error from here on, such as Send throwing for an empty or unresolvable host,
        ' jumps to com_erro. It is then handled like a non-success reply.
        On Error GoTo com_erro
        ResultList.Items.Clear()
        Dim objPing As New NetworkInformation.Ping

        Dim ds As New PingOptions()
        ds.DontFragment = True

        ' 32 ASCII characters give a 32-byte payload, so a successful echo normally reports a
        ' buffer size of 32.
        Dim cadeia As String = "aaaabbbbccccddddeeeeffffgggghhhh"
        Dim buffer As Byte() = System.Text.Encoding.ASCII.GetBytes(cadeia)

        ' Timeout in milliseconds. A host slower than 120 ms gives a TimedOut status, not Success,
        ' and so shows the failure message.
        Dim timeout As Integer = 120
        Dim objRespostaPing As System.Net.NetworkInformation.PingReply = objPing.Send(IpTextBox.Text, timeout, buffer, ds)

        If objRespostaPing.Status = NetworkInformation.IPStatus.Success Then

            ResultList.Items.Add("Endereço: " + objRespostaPing.Address.ToString())
            ResultList.Items.Add("tempo: " + objRespostaPing.RoundtripTime.ToString())
            ' Options can be Nothing on a reply, so TTL and the fragmentation flag are printed
            ' only when present.
            If objRespostaPing.Options IsNot Nothing Then
                ResultList.Items.Add("ttl: " + objRespostaPing.Options.Ttl.ToString())
                ResultList.Items.Add("fragmentation: " + objRespostaPing.Options.DontFragment.ToString())
            End If
            ResultList.Items.Add("tamanho do buffer: " + objRespostaPing.Buffer.Length.ToString())

        Else
            com_erro:
            ' An empty box gets a prompt and focus. Any other failure gets the retry message in
            ' the language chosen by EstadoFile.
            If IpTextBox.Text = "" Then

                If EstadoFile = "I" Then
                    MsgBox("Por favor, escreva um URL ou endereço IP.", MsgBoxStyle.Exclamation, "PC Control")

                Else

                    MsgBox("Please write a URL or IP address.", MsgBoxStyle.Exclamation, "PC Control")
                End If
                IpTextBox.Focus()

            Else
                If EstadoFile = "I" Then
                    MsgBox("Falha ao executar o ping - Tente novamente mais tarde.", MsgBoxStyle.Critical, "PC Control")
                Else

                    MsgBox("Failed to ping the site - Please try again later.", MsgBoxStyle.Critical, "PC Control")
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends the machine-wide IPv4 receive counters, which count since the system started,
    ''' without clearing earlier output.
    ''' </summary>
    Private Sub StatusButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusButton.Click
        Dim adaptador As NetworkInformation.IPGlobalProperties = NetworkInformation.IPGlobalProperties.GetIPGlobalProperties()
        Dim estatisticas As IPGlobalStatistics = adaptador.GetIPv4GlobalStatistics()

        ResultList.Items.Add("Estatísticas do pc local")
        ResultList.Items.Add("Pacotes recebidos : " + estatisticas.ReceivedPackets.ToString())
        ResultList.Items.Add("Pacotes recebidos redirecionados " + estatisticas.ReceivedPacketsForwarded.ToString())
        ResultList.Items.Add("Pacotes recebidos e entregues " + estatisticas.ReceivedPacketsDelivered.ToString())
        ResultList.Items.Add("Pacotes recebidos e descartados " + estatisticas.ReceivedPacketsDiscarded.ToString())
    End Sub


    Private Sub NetworkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkButton.Click
        ' AddressChangedCallback lists the adapters in ResultList whenever a network address
        ' changes, until the form closes. It is subscribed once, before the On Error line, so it
        ' stays subscribed even when the ping fails.
        RemoveHandler NetworkChange.NetworkAddressChanged, AddressOf AddressChangedCallback
        ' Removing before adding keeps repeated clicks from attaching the callback more than once.
        ' Removing a handler that is not attached has no effect.
        AddHandler NetworkChange.NetworkAddressChanged, AddressOf AddressChangedCallback
        On Error GoTo com_erro
        ResultList.Items.Clear()
        Dim objPing As New NetworkInformation.Ping

        Dim ds As New PingOptions()
        ds.DontFragment = True

        Dim cadeia As String = "aaaabbbbccccddddeeeeffffgggghhhh"
        Dim buffer As Byte() = System.Text.Encoding.ASCII.GetBytes(cadeia)

        Dim timeout As Integer = 120
        Dim objRespostaPing As System.Net.NetworkInformation.PingReply = objPing.Send(IpTextBox.Text, timeout, buffer, ds)

        If objRespostaPing.Status = NetworkInformation.IPStatus.Success Then

            ResultList.Items.Add("Endereço: " + objRespostaPing.Address.ToString())
            ResultList.Items.Add("tempo: " + objRespostaPing.RoundtripTime.ToString())
            If objRespostaPing.Options IsNot Nothing Then
                ResultList.Items.Add("ttl: " + objRespostaPing.Options.Ttl.ToString())
                ResultList.Items.Add("fragmentation: " + objRespostaPing.Options.DontFragment.ToString())
            End If
            ResultList.Items.Add("tamanho do buffer: " + objRespostaPing.Buffer.Length.ToString())
            ' Unlike ExecuteButton, a successful ping here also ends with a confirmation box.
            MsgBox("The most recent action is done ", MsgBoxStyle.Information, "PC Control")
        Else
            com_erro:
            If IpTextBox.Text = "" Then
                If EstadoFile = "I" Then
                    MsgBox("Por favor, escreva um URL ou endereço IP.", MsgBoxStyle.Exclamation, "PC Control")
                Else
                    MsgBox("Please write a URL or IP address.", MsgBoxStyle.Exclamation, "PC Control")
                End If
                IpTextBox.Focus()

            Else
                If EstadoFile = "I" Then
                    MsgBox("Falha ao executar o ping - Tente novamente mais tarde.", MsgBoxStyle.Critical, "PC Control")
                Else
                    MsgBox("Failed to ping the site - Please try again later.", MsgBoxStyle.Critical, "PC Control")
                End If

            End If
        End If
    End Sub

    Private Sub ClearListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearListButton.Click
        ResultList.Items.Clear()

    End Sub

    Private Sub ClearAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllButton.Click
        ' Unlike ClearListButton, this also empties the target box and returns focus to it for a
        ' new entry.
        IpTextBox.Text = ""
        ResultList.Items.Clear()

        IpTextBox.Focus()
    End Sub

    Private Sub FifthActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FifthActionButton.Click
        ' Copies the address found by GetIpV4, so the next ping targets this machine.
        IpTextBox.Text = LocalIpBox.Text
    End Sub

    Private Sub FourthActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FourthActionButton.Click
        Try

            ' The RouterAddress setting is started through the shell, so it opens in whatever
            ' handles that kind of address. Failures are ignored.
            System.Diagnostics.Process.Start(Global.Resources.Settings.RouterAddress)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' These link buttons open fixed web pages in the default handler and silently ignore any error
    ''' from Process.Start.
    ''' </summary>
    Private Sub ThirdActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdActionButton.Click
        Try

            Process.Start("http://www.microsoft.com/pt-br/support")
        Catch
        End Try


    End Sub

    Private Sub SecondActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondActionButton.Click
        Try

            Process.Start("http://h17007.www1.hp.com/us/en/index.aspx?jumpid=m_hphome&dnr=1")
        Catch
        End Try


    End Sub

    Private Sub FirstActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstActionButton.Click
        Try

            Process.Start("http://google.com.br")
        Catch
        End Try

    End Sub

    Private Sub ProviderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProviderButton.Click
        If IpTextBox.Text = "" Then
            If EstadoFile = "I" Then
                MsgBox("Por favor, escreva um URL ou endereço IP.", MsgBoxStyle.Exclamation, "PC Control")
            Else
                MsgBox("Please write a URL or IP address.", MsgBoxStyle.Exclamation, "PC Control")
            End If
            IpTextBox.Focus()
        Else

            Try
                ' The -d switch makes the trace skip name lookups for each hop. The trace runs as
                ' a separate process with the typed host as its target.
                Dim proc As Process = Process.Start("TRACERT.exe", "-d " + IpTextBox.Text)
                ' Blocks the form for up to 15 seconds or until the trace exits, whichever comes
                ' first. A longer trace keeps running after the wait ends.
                proc.WaitForExit(15000)


            Catch err As Exception
                MsgBox("error: " + err.Message, MsgBoxStyle.Critical, "PC Control")

            End Try
        End If
    End Sub
End Class
End Namespace
