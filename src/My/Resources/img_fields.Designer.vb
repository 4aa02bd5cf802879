Namespace My.Resources
''' <summary>
'''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class img_fields
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WELRIVIA.NET.img_fields", GetType(img_fields).Assembly)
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
    
    Friend Shared ReadOnly Property _default() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_default", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property auftauchpunkt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("auftauchpunkt", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property bergland() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("bergland", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property fluss_no() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("fluss_no", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property fluss_nw() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("fluss_nw", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property fluss_o() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("fluss_o", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property fluss_so() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("fluss_so", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property fluss_sw() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("fluss_sw", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property fluss_w() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("fluss_w", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property gebirge() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("gebirge", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property gepluendert() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("gepluendert", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property hochland() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("hochland", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property sumpf() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("sumpf", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property tiefland() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("tiefland", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property tiefsee() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("tiefsee", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property tiefseeeinbahnpunkt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("tiefseeeinbahnpunkt", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property wald() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("wald", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property wasser() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("wasser", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property wueste() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("wueste", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property zugmarke() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("zugmarke", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Zugmaske() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Zugmaske", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Class
End Namespace
