Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Power_Scheduler.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '<summary>
        '  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property _1000179_00_00_00_00_lg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1000179-00-00-00-00_lg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property black_leaves_md() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black-leaves-md", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property img_thing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img-thing", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property Times_and_Dates() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Times and Dates", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property Times_and_Dates1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Times and Dates1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property Times_and_Dates2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Times and Dates2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
