Namespace My.Resources
''' <summary>
'''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class img_gebiete
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WELRIVIA.NET.img_gebiete", GetType(img_gebiete).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
    '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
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
    
    Friend Shared ReadOnly Property Feldmarke() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Feldmarke", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_blau() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_blau", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_braun() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_braun", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_gelb() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_gelb", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_gruen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_gruen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_hellblau() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_hellblau", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_hellgruen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_hellgruen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_lila() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_lila", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_orange() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_orange", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_rot() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_rot", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_schwarz() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_schwarz", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_spielleitung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_spielleitung", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_test() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_test", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Reich_weiss() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Reich_weiss", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Class
End Namespace
