Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' The address the network tools' router button opens; it points at this machine unless
        ''' the .config sets another.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/")>  _
        Public ReadOnly Property RouterAddress() As String
            Get
                Return CType(Me("RouterAddress"),String)
            End Get
        End Property
    End Class
End Namespace
