Option Strict On
Option Explicit On

Imports System


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class resData
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ntEvent.resData", GetType(resData).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '<summary>
        '  Looks up a localized string: the log "응용 프로그램" as CSV lines.
        '</summary>
        Friend Shared ReadOnly Property app() As String
            Get
                Return ResourceManager.GetString("app", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string: the log "Forwarded Events" as CSV lines.
        '</summary>
        Friend Shared ReadOnly Property forward() As String
            Get
                Return ResourceManager.GetString("forward", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string: the log "보안" as CSV lines.
        '</summary>
        Friend Shared ReadOnly Property secure() As String
            Get
                Return ResourceManager.GetString("secure", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string: the log "Setup" as CSV lines.
        '</summary>
        Friend Shared ReadOnly Property setup() As String
            Get
                Return ResourceManager.GetString("setup", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string: the log "시스템" as CSV lines.
        '</summary>
        Friend Shared ReadOnly Property system() As String
            Get
                Return ResourceManager.GetString("system", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
