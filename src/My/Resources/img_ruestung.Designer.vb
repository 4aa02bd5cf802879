Namespace My.Resources
''' <summary>
'''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class img_ruestung
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WELRIVIA.NET.img_ruestung", GetType(img_ruestung).Assembly)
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
    
    Friend Shared ReadOnly Property btn_bauwerk_wasserzugang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_bauwerk_wasserzugang", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_bauwerk_wasserzugang_aus() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_bauwerk_wasserzugang_aus", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_belagert_1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_belagert_1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_belagert_2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_belagert_2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_belagert_3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_belagert_3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_belagert_4() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_belagert_4", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_belagert_5() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_belagert_5", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_belagert_6() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_belagert_6", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property btn_belagert_aus() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("btn_belagert_aus", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property hauptstadt_beschaedigt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("hauptstadt_beschaedigt", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Class
End Namespace
