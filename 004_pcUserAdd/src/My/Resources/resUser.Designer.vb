Option Strict On
Option Explicit On

Imports System


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class resUser
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("pcUserAdd.resUser", GetType(resUser).Assembly)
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
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property pcuser08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pcuser08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to <?xml version="1.0" encoding="utf-8" ?>
        '<body>
        '<!--div id="user" style="position:absolute;left:50px;top:45px;width:280px ;height:105px;z-index:20"-->
        '    <div id="user" style="position:absolute;left:50px;top:43px;width:280px ;height:105px;z-index:20">
        '    <table bgcolor="#FFFFFF" width="345" height="113">
        '        <tr>
        '            <td width="88" height="19" align="center"><b>접수번호</b></td>
        '            <td width="136" align="left" id="user01"></td>
        '            <td width="30" rowspan="4" valign="top">
        '            <img src="../img/pcuser.gif" name="userpic" width="91" height="120">
        '            </td>
        '        </tr>
        '        <tr>
        '            <td height="19" align="center"><b>성명</b></td>
        '    [rest of string was truncated]&quot;;.
        '</summary>
        Friend Shared ReadOnly Property user() As String
            Get
                Return ResourceManager.GetString("user", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property userpicback() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("userpicback", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend Shared ReadOnly Property userpicnot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("userpicnot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
