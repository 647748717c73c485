Option Strict On
Option Explicit On

Imports System

Namespace Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Language

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources.Language", GetType(Language).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_pass() As String
            Get
                Return ResourceManager.GetString("confirm_pass", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_pass_warning() As String
            Get
                Return ResourceManager.GetString("confirm_pass_warning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property empty_fields() As String
            Get
                Return ResourceManager.GetString("empty_fields", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property info() As String
            Get
                Return ResourceManager.GetString("info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property invalid_confirm_pass() As String
            Get
                Return ResourceManager.GetString("invalid_confirm_pass", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property invalid_pass() As String
            Get
                Return ResourceManager.GetString("invalid_pass", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property nova_pass() As String
            Get
                Return ResourceManager.GetString("nova_pass", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pass_alterada() As String
            Get
                Return ResourceManager.GetString("pass_alterada", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pass_atual() As String
            Get
                Return ResourceManager.GetString("pass_atual", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property warning() As String
            Get
                Return ResourceManager.GetString("warning", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
