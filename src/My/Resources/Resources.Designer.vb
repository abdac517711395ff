Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SLLOT7.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property ActivityReports() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ActivityReports", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Annotation_New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Annotation_New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property back2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("back2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property backg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("backg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property backg_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("backg_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property bighit1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("bighit1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property bighit2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("bighit2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property d1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property d2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property d3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property d4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property d5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property d6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property d7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property fail1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("fail1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property failcl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("failcl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property failcl_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("failcl_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property failsl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("failsl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property failsl_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("failsl_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property FormRunHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FormRunHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property go2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("go2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property help1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property hit1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hit1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property hit2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hit2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property hit3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hit3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property hit4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hit4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property hit5() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hit5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Music_Note_Single_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Music_Note_Single_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property neko1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neko1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property neko2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neko2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property neko3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neko3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property neko4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neko4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property reach1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("reach1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property slt7() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("slt7", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sltw7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sltw7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sltw71() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sltw71", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sltw748() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sltw748", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property start1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("start1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.IO.UnmanagedMemoryStream 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property stop1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("stop1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property stop2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("stop2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property trans7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trans7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w1_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w1_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w2_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w2_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w3_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w3_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w4_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w4_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w5_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w5_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w6_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w6_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property w7_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w7_en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property wait2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("wait2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 画像() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画像", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 終了() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("終了", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
