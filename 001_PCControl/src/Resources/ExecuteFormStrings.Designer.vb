Option Strict On
Option Explicit On

Imports System

Namespace Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class ExecuteFormStrings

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources.ExecuteFormStrings", GetType(ExecuteFormStrings).Assembly)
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

        Friend Shared ReadOnly Property btestat() As String
            Get
                Return ResourceManager.GetString("btestat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btexec() As String
            Get
                Return ResourceManager.GetString("btexec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btlimpalista() As String
            Get
                Return ResourceManager.GetString("btlimpalista", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btlimpatudo() As String
            Get
                Return ResourceManager.GetString("btlimpatudo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btprovedor() As String
            Get
                Return ResourceManager.GetString("btprovedor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btrede() As String
            Get
                Return ResourceManager.GetString("btrede", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Button1() As String
            Get
                Return ResourceManager.GetString("Button1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Button2() As String
            Get
                Return ResourceManager.GetString("Button2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Button3() As String
            Get
                Return ResourceManager.GetString("Button3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Button4() As String
            Get
                Return ResourceManager.GetString("Button4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Button5() As String
            Get
                Return ResourceManager.GetString("Button5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label1() As String
            Get
                Return ResourceManager.GetString("Label1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label3() As String
            Get
                Return ResourceManager.GetString("Label3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label4() As String
            Get
                Return ResourceManager.GetString("Label4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label6() As String
            Get
                Return ResourceManager.GetString("Label6", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
