Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  컨트롤(버튼)이미지 리소스
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class resControl
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  이 클래스에서 사용 중인 캐시된 ResourceManager 인스턴스를 반환합니다.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("dorteTro.resControl", GetType(resControl).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  이 강력한 형식의 리소스 클래스를 사용하여 모든 리소스 조회에 대한 현재 스레드의 CurrentUICulture
        '''  속성을 재정의합니다.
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
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property agree_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agree_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property agree_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agree_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property agreenot_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agreenot_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property agreenot_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agreenot_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property cancel_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property cancel_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property examview_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("examview_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property examview_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("examview_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property exend_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exend_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property exend_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exend_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property exstart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exstart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property exstart_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exstart_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property exstart_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exstart_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property exstartsp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exstartsp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gnt1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gnt1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gnt2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gnt2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gnt3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gnt3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsa1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsa1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsa2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsa2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsa3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsa3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsh1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsh1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsh2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsh2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsh3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsh3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsh4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsh4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsp2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsp2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gsp3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gsp3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gvi1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gvi1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gvi2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gvi2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gvi3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gvi3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property gvi4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gvi4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property mclose_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mclose_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property mclose_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mclose_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property mok_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mok_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property mok_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mok_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property msave_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("msave_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property msave_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("msave_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property next_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("next_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property next_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("next_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property ok_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property ok_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property programend_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("programend_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property programend_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("programend_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property send_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("send_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property send_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("send_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property start_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("start_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  <System.Drawing.Bitmap> 형식의 지역화된 리소스를 찾습니다.
        '''</summary>
        Friend Shared ReadOnly Property start_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("start_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
