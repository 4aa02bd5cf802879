' Holds the state of one six-direction map tile (terrain type, owning realm, per-direction street,
' bridge, river, wall and quay values, unit counts by side and faction, magic walls and markers)
' and renders it to a Bitmap. GetPicture is the central path: it copies a cached base image of
' terrain plus realm tint, shared by all tiles through m_pictureCache, then stacks features,
' units, objects and the optional movement, status and text layers on top. The layer bitmaps are
' built lazily by their Get methods and dropped by the Reset methods. GetTextLayerPicture sizes
' itself from dimensions that only GetPicture records, so GetPicture has to run first.
' Direction-indexed arrays accept either a Direction value or a string key that is translated
' through dirMap.
Imports System.Math

<Serializable()> _
Public Class Mapitem

    ''' <summary>
    ''' Translates the six direction strings to array slots for the string overloads of Strasse,
    ''' Bruecke, Fluss, Wall and Kai; e.g. "SW" gives slot 4. The Dictionary uses the default
    ''' case-sensitive comparer, so "sw" or any key not listed here throws KeyNotFoundException.
    ''' </summary>
    Private Shared ReadOnly dirMap As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer) From {{"W", 5}, {"NW", 0}, {"SW", 4}, {"SO", 3}, {"O", 2}, {"NO", 1}}

    ''' <summary>
    ''' Tile image size recorded by the most recent GetPicture call and shared by all instances;
    ''' GetTextLayerPicture builds its bitmap from it, and while it is still 0 the Bitmap
    ''' constructor there rejects the size.
    ''' </summary>
    Private Shared m_bitMapWidth As Integer = 0
    Private Shared m_bitMapHeight As Integer = 0

    ''' <summary>
    ''' Terrain index; it selects an entry from the 12-element base picture arrays, so only 0 to 11
    ''' are valid, and it is part of the cache key in GetPicture.
    ''' </summary>
    Private m_GelaendeTyp As Integer
    ''' <summary>
    ''' Alternative base images, used by GetPicture instead of m_basePictures when the main
    ''' instance's AdvImages flag is set; the order must match m_basePictures because both arrays
    ''' are indexed by the same terrain value.
    ''' </summary>
    Private Shared m_basePictures_adv() As Bitmap = { _
                  My.Resources.img_adv._default, My.Resources.img_adv.wasser, My.Resources.img_adv.hochland, My.Resources.img_adv.wald, _
                  My.Resources.img_adv.wueste, My.Resources.img_adv.sumpf, My.Resources.img_adv.bergland, My.Resources.img_adv.gebirge, My.Resources.img_adv.tiefsee, My.Resources.img_adv.tiefland, My.Resources.img_adv.auftauchpunkt, My.Resources.img_adv.tiefseeeinbahnpunkt}
    ''' <summary>
    ''' Base images indexed by terrain type; GetPicture uses them when AdvImages is off, and
    ''' GetStatusMovementPicture always uses them as the stencil for its stripe pattern.
    ''' </summary>
    Private Shared m_basePictures() As Bitmap = { _
        My.Resources.img_fields._default, My.Resources.img_fields.wasser, My.Resources.img_fields.hochland, My.Resources.img_fields.wald, _
        My.Resources.img_fields.wueste, My.Resources.img_fields.sumpf, My.Resources.img_fields.bergland, My.Resources.img_fields.gebirge, My.Resources.img_fields.tiefsee, My.Resources.img_fields.tiefland, My.Resources.img_fields.auftauchpunkt, My.Resources.img_fields.tiefseeeinbahnpunkt}
    ''' <summary>
    ''' Process-wide cache of terrain-plus-realm images keyed by GelaendeTyp * 100 + Reich; entries
    ''' hold only those two layers and are never removed, and as a shared field it is not part of a
    ''' serialized tile.
    ''' </summary>
    Private Shared m_pictureCache As New Dictionary(Of Integer, Bitmap)

    ''' <summary>
    ''' kf and gf drive the label in DrawGFBeschriftung, m_x and m_y back X, Y and XY, m_ruestort
    ''' and m_bp choose the settlement image in drawRuestort, and m_reich picks the realm tint and
    ''' feeds the cache key.
    ''' </summary>
    Private m_kf, m_gf, m_fx, m_fy, m_x, m_y, m_ruestort, m_bp, m_reich As Integer

    ''' <summary>
    ''' Six slots per feature, one per direction, indexed either by a Direction value or via dirMap;
    ''' a slot counts as present when its value is above 0, both for the has checks and for the Draw
    ''' methods.
    ''' </summary>
    Private m_streets() As Integer = New Integer(5) {}
    Private m_bridges() As Integer = New Integer(5) {}
    Private m_river() As Integer = New Integer(5) {}
    Private m_wall() As Integer = New Integer(5) {}
    Private m_kai() As Integer = New Integer(5) {}

    Private m_hoehenstufe As Integer
    Private m_bauwerknamen As String

    ''' <summary>
    ''' Unit counts per side; for own units the drawing code only distinguishes 0, 1 and more than 1
    ''' (single or multi icon), while for friend, enemy and SL units any positive count draws one
    ''' icon.
    ''' </summary>
    Private m_krieger_eigen As Integer = 0
    Private m_krieger_freund As Integer = 0
    Private m_Krieger_feind As Integer = 0
    Private m_krieger_SL As Integer = 0

    Private m_reiter_eigen As Integer = 0
    Private m_reiter_freund As Integer = 0
    Private m_reiter_feind As Integer = 0
    Private m_reiter_SL As Integer = 0

    ''' <summary>
    ''' Own ships before and after moving are counted separately; both are drawn at the same offset,
    ''' and the moved icon is drawn second, so it covers the other when both counts are positive.
    ''' </summary>
    Private m_schiffe_eigen As Integer = 0
    Private m_schiffe_eigen_bewegt As Integer = 0

    ''' <summary>
    ''' Each of these three counts adds its own marker image over the ship icon at (-6, -10) when
    ''' positive.
    ''' </summary>
    Private m_schiffe_eigenmK As Integer = 0
    Private m_schiffe_eigenmR As Integer = 0
    Private m_schiffe_eigenmKuR As Integer = 0

    Private m_schiffe_freund As Integer = 0
    Private m_schiffe_feind As Integer = 0
    Private m_schiffe_SL As Integer = 0


    ''' <summary>
    ''' Per-faction ship counts; DrawSchiffe stacks one image per faction with a positive count, all
    ''' at (0, 0), in the order listed here.
    ''' </summary>
    Private m_schiffe_Ohar As Integer = 0
    Private m_schiffe_Northeim As Integer = 0
    Private m_schiffe_Avallon As Integer = 0
    Private m_schiffe_VirVachhal As Integer = 0
    Private m_schiffe_Variedat As Integer = 0
    Private m_schiffe_Yaromo As Integer = 0
    Private m_schiffe_Theostelos As Integer = 0
    Private m_schiffe_Eoganachta As Integer = 0
    Private m_schiffe_Helborn As Integer = 0
    Private m_schiffe_pirat As Integer = 0

    Private m_Kreatur_eigen As Integer = 0
    Private m_Kreatur_freund As Integer = 0
    Private m_Kreatur_feind As Integer = 0
    Private m_Kreatur_SL As Integer = 0

    Private m_zauberer_eigen As Integer = 0
    Private m_zauberer_eigen_bewegt As Integer = 0
    Private m_zauberer_freund As Integer = 0
    Private m_zauberer_feind As Integer = 0
    Private m_zauberer_SL As Integer = 0

    Private m_char_eigen As Integer = 0
    Private m_char_eigen_bewegt As Integer = 0
    Private m_char_freund As Integer = 0
    Private m_char_feind As Integer = 0
    Private m_char_SL As Integer = 0

    ''' <summary>
    ''' Both default to Direction.NW until set.
    ''' </summary>
    Private m_himmelsrichtung As Direction = Direction.NW
    Private m_himmelsrichtungrev As Direction = Direction.NW

    ''' <summary>
    ''' Only the exact value 1 triggers the plunder overlay in GetPicture.
    ''' </summary>
    Private m_gepluendert As Integer = 0

    Private m_statusPicture As Bitmap = Nothing 'Used for Status information (Besiedelungs- und ökogrenzen)
    ''' <summary>
    ''' Lazily built layers: each stays Nothing until its Get method builds it, and GetPicture
    ''' composites only the ones that exist.
    ''' </summary>
    Private m_StatusMovementPicture As Bitmap = Nothing
    Private m_TextlayerPicture As Bitmap = Nothing

    ''' <summary>
    ''' Flags for attempted conquest or plunder; drawObjects shows a marker for each one that is
    ''' True.
    ''' </summary>
    Private m_Versuchterobern As Boolean = False
    Private m_Versuchtpluendern As Boolean = False

    ''' <summary>
    ''' Three sets of six per-direction magic wall values (plain, F and z prefixes); drawObjects
    ''' draws a wall segment only when a value is exactly 1, so 2 or -1 draws nothing.
    ''' </summary>
    Private m_magWand_o As Integer = 0
    Private m_magWand_so As Integer = 0
    Private m_magWand_sw As Integer = 0
    Private m_magWand_w As Integer = 0
    Private m_magWand_nw As Integer = 0
    Private m_magWand_no As Integer = 0


    Private m_fmagWand_o As Integer = 0
    Private m_fmagWand_so As Integer = 0
    Private m_fmagWand_sw As Integer = 0
    Private m_fmagWand_w As Integer = 0
    Private m_fmagWand_nw As Integer = 0
    Private m_fmagWand_no As Integer = 0

    Private m_zmagWand_o As Integer = 0
    Private m_zmagWand_so As Integer = 0
    Private m_zmagWand_sw As Integer = 0
    Private m_zmagWand_w As Integer = 0
    Private m_zmagWand_nw As Integer = 0
    Private m_zmagWand_no As Integer = 0

    ''' <summary>
    ''' Both flags are drawn by drawObjects as full-tile overlays when True.
    ''' </summary>
    Private m_isgebannt As Boolean
    Private m_isZD As Boolean

    ''' <summary>
    ''' Any nonzero value, including a negative one, draws the snail plague marker.
    ''' </summary>
    Private m_schneckenplage As Integer = 0
    Private m_IsFernkampf As Boolean = False
    ''' <summary>
    ''' Empty constructor; all state comes from the field initializers and later property sets.
    ''' </summary>
    Public Sub New()

    End Sub
#Region "Properties"
    ''' <summary>
    ''' Builds a new MapCoord from the current X and Y on each read, so changing the returned object
    ''' does not move the tile.
    ''' </summary>
    ReadOnly Property XY() As WELRIVIA.NET.MapCoord
        Get
            Return New MapCoord(m_x, m_y)
        End Get
    End Property
    Public Property IsFernkampf() As Boolean
        Get
            Return m_IsFernkampf
        End Get
        Set(ByVal value As Boolean)
            m_IsFernkampf = value
        End Set
    End Property
    Public Property Isgebannt() As Boolean
        Get
            Return m_isgebannt
        End Get
        Set(ByVal value As Boolean)
            m_isgebannt = value
        End Set
    End Property
    Public Property IsZD() As Boolean
        Get
            Return m_isZD
        End Get
        Set(ByVal value As Boolean)
            m_isZD = value
        End Set
    End Property
    ''' <summary>
    ''' z-prefixed magic wall per direction; drawObjects renders this set last of the three, so it
    ''' sits above plain and F walls on the same side.
    ''' </summary>
    Public Property zMagWand_O() As Integer
        Get
            Return m_zmagWand_o
        End Get
        Set(ByVal value As Integer)
            m_zmagWand_o = value
        End Set
    End Property
    Public Property zMagWand_SO() As Integer
        Get
            Return m_zmagWand_so
        End Get
        Set(ByVal value As Integer)
            m_zmagWand_so = value
        End Set
    End Property
    Public Property zMagWand_NO() As Integer
        Get
            Return m_zmagWand_no
        End Get
        Set(ByVal value As Integer)
            m_zmagWand_no = value
        End Set
    End Property

    Public Property zMagWand_NW() As Integer
        Get
            Return m_zmagWand_nw
        End Get
        Set(ByVal value As Integer)
            m_zmagWand_nw = value
        End Set
    End Property
    Public Property zMagWand_W() As Integer
        Get
            Return m_zmagWand_w
        End Get
        Set(ByVal value As Integer)
            m_zmagWand_w = value
        End Set
    End Property
    Public Property zMagWand_SW() As Integer
        Get
            Return m_zmagWand_sw
        End Get
        Set(ByVal value As Integer)
            m_zmagWand_sw = value
        End Set
    End Property
    ''' <summary>
    ''' Setting either flag only shows once GetPicture runs again, since nothing here re-renders on
    ''' set.
    ''' </summary>
    Public Property VersuchtErobern() As Boolean
        Get
            Return m_Versuchterobern
        End Get
        Set(ByVal value As Boolean)
            m_Versuchterobern = value
        End Set
    End Property
    Public Property VeruschtPluendern() As Boolean
        Get
            Return m_Versuchtpluendern
        End Get
        Set(ByVal value As Boolean)
            m_Versuchtpluendern = value
        End Set
    End Property
    Public Property Schneckenplage() As Integer
        Get
            Return m_schneckenplage
        End Get
        Set(ByVal value As Integer)
            m_schneckenplage = value
        End Set
    End Property
    ''' <summary>
    ''' Plain magic wall per direction; drawn after the F walls and before the z walls.
    ''' </summary>
    Public Property MagWand_O() As Integer
        Get
            Return m_magWand_o
        End Get
        Set(ByVal value As Integer)
            m_magWand_o = value
        End Set
    End Property
    Public Property MagWand_SO() As Integer
        Get
            Return m_magWand_so
        End Get
        Set(ByVal value As Integer)
            m_magWand_so = value
        End Set
    End Property
    Public Property MagWand_NO() As Integer
        Get
            Return m_magWand_no
        End Get
        Set(ByVal value As Integer)
            m_magWand_no = value
        End Set
    End Property
    Public Property MagWand_NW() As Integer
        Get
            Return m_magWand_nw
        End Get
        Set(ByVal value As Integer)
            m_magWand_nw = value
        End Set
    End Property
    Public Property MagWand_W() As Integer
        Get
            Return m_magWand_w
        End Get
        Set(ByVal value As Integer)
            m_magWand_w = value
        End Set
    End Property
    Public Property MagWand_SW() As Integer
        Get
            Return m_magWand_sw
        End Get
        Set(ByVal value As Integer)
            m_magWand_sw = value
        End Set
    End Property
    ''' <summary>
    ''' F-prefixed magic wall per direction; drawn first of the three wall sets, so the others cover
    ''' it where they overlap.
    ''' </summary>
    Public Property FMagWand_O() As Integer
        Get
            Return m_fmagWand_o
        End Get
        Set(ByVal value As Integer)
            m_fmagWand_o = value
        End Set
    End Property
    Public Property FMagWand_SO() As Integer
        Get
            Return m_fmagWand_so
        End Get
        Set(ByVal value As Integer)
            m_fmagWand_so = value
        End Set
    End Property

    Public Property FMagWand_NO() As Integer
        Get
            Return m_fmagWand_no
        End Get
        Set(ByVal value As Integer)
            m_fmagWand_no = value
        End Set
    End Property
    Public Property FMagWand_NW() As Integer
        Get
            Return m_fmagWand_nw
        End Get
        Set(ByVal value As Integer)
            m_fmagWand_nw = value
        End Set
    End Property
    Public Property FMagWand_W() As Integer
        Get
            Return m_fmagWand_w
        End Get
        Set(ByVal value As Integer)
            m_fmagWand_w = value
        End Set
    End Property
    Public Property FMagWand_SW() As Integer
        Get
            Return m_fmagWand_sw
        End Get
        Set(ByVal value As Integer)
            m_fmagWand_sw = value
        End Set
    End Property
    ''' <summary>
    ''' Faction ship counts; only whether the value is above 0 matters for drawing.
    ''' </summary>
    Public Property Schiffe_Ohar() As Integer
        Get
            Return m_schiffe_Ohar
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Ohar = value
        End Set
    End Property
    Public Property Schiffe_Northeim() As Integer
        Get
            Return m_schiffe_Northeim
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Northeim = value
        End Set
    End Property
    Public Property Schiffe_Avallon() As Integer
        Get
            Return m_schiffe_Avallon
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Avallon = value
        End Set
    End Property
    Public Property Schiffe_VirVachhal() As Integer
        Get
            Return m_schiffe_VirVachhal
        End Get
        Set(ByVal value As Integer)
            m_schiffe_VirVachhal = value
        End Set
    End Property
    Public Property Schiffe_Variedat() As Integer
        Get
            Return m_schiffe_Variedat
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Variedat = value
        End Set
    End Property
    Public Property Schiffe_Yaromo() As Integer
        Get
            Return m_schiffe_Yaromo
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Yaromo = value
        End Set
    End Property
    Public Property Schiffe_Theostelos() As Integer
        Get
            Return m_schiffe_Theostelos
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Theostelos = value
        End Set
    End Property
    Public Property Schiffe_Eoganachta() As Integer
        Get
            Return m_schiffe_Eoganachta
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Eoganachta = value
        End Set
    End Property
    Public Property Schiffe_helborn() As Integer
        Get
            Return m_schiffe_Helborn
        End Get
        Set(ByVal value As Integer)
            m_schiffe_Helborn = value
        End Set
    End Property
    Public Property Schiffe_pirat() As Integer
        Get
            Return m_schiffe_pirat
        End Get
        Set(ByVal value As Integer)
            m_schiffe_pirat = value
        End Set
    End Property
    ''' <summary>
    ''' GetPicture draws the img_fields plunder overlay when this equals 1, right after the movement
    ''' layer and before terrain features; VeruschtPluendern separately draws the img_objects
    ''' plunder image among the objects.
    ''' </summary>
    Public Property gepluendert() As Integer
        Get
            Return m_gepluendert
        End Get
        Set(ByVal value As Integer)
            m_gepluendert = value
        End Set
    End Property
    ''' <summary>
    ''' Drawn at (-6, -10) whenever positive, independent of the mR and mKuR markers, so all three
    ''' can appear together.
    ''' </summary>
    Public Property Schiffe_eigenmK() As Integer
        Get
            Return m_schiffe_eigenmK
        End Get
        Set(ByVal value As Integer)
            m_schiffe_eigenmK = value
        End Set
    End Property

    Public Property Schiffe_eigenmR() As Integer
        Get
            Return m_schiffe_eigenmR
        End Get
        Set(ByVal value As Integer)
            m_schiffe_eigenmR = value
        End Set
    End Property

    Public Property Schiffe_eigenmKuR() As Integer
        Get
            Return m_schiffe_eigenmKuR
        End Get
        Set(ByVal value As Integer)
            m_schiffe_eigenmKuR = value
        End Set
    End Property

    ''' <summary>
    ''' SL counts; DrawSLunits draws each category at (0, 0) after own, enemy and friend units, so
    ''' SL icons sit on top of them.
    ''' </summary>
    Public Property Schiffe_SL() As Integer
        Get
            Return m_schiffe_SL
        End Get
        Set(ByVal value As Integer)
            m_schiffe_SL = value
        End Set
    End Property

    Public Property Krieger_SL() As Integer
        Get
            Return m_krieger_SL
        End Get
        Set(ByVal value As Integer)
            m_krieger_SL = value
        End Set
    End Property

    Public Property Reiter_SL() As Integer
        Get
            Return m_reiter_SL
        End Get
        Set(ByVal value As Integer)
            m_reiter_SL = value
        End Set
    End Property

    Public Property Kreatur_sl() As Integer
        Get
            Return m_Kreatur_SL
        End Get
        Set(ByVal value As Integer)
            m_Kreatur_SL = value
        End Set
    End Property
    Public Property Char_SL() As Integer
        Get
            Return m_char_SL
        End Get
        Set(ByVal value As Integer)
            m_char_SL = value
        End Set
    End Property
    Public Property Zauberer_Sl() As Integer
        Get
            Return m_zauberer_SL
        End Get
        Set(ByVal value As Integer)
            m_zauberer_SL = value
        End Set
    End Property
    Public Property Himmelsrichtung() As Direction
        Get
            Return m_himmelsrichtung
        End Get
        Set(ByVal value As Direction)
            m_himmelsrichtung = value
        End Set
    End Property

    Public Property HimmelsrichtungRev() As Direction
        Get
            Return m_himmelsrichtungrev
        End Get
        Set(ByVal value As Direction)
            m_himmelsrichtungrev = value
        End Set
    End Property
    ''' <summary>
    ''' Own warriors: 1 draws the single icon, more than 1 the multi icon, both at (2, 4).
    ''' </summary>
    Public Property Krieger_eigen() As Integer
        Get
            Return m_krieger_eigen
        End Get
        Set(ByVal value As Integer)
            m_krieger_eigen = value
        End Set
    End Property

    Public Property Krieger_feind() As Integer
        Get
            Return m_Krieger_feind
        End Get
        Set(ByVal value As Integer)
            m_Krieger_feind = value
        End Set
    End Property
    Public Property Krieger_freund() As Integer
        Get
            Return m_krieger_freund
        End Get
        Set(ByVal value As Integer)
            m_krieger_freund = value
        End Set
    End Property

    ''' <summary>
    ''' Own riders draw at (-13, 0); GDI+ clips the part of the icon that falls left of the tile.
    ''' </summary>
    Public Property reiter_eigen() As Integer
        Get
            Return m_reiter_eigen
        End Get
        Set(ByVal value As Integer)
            m_reiter_eigen = value
        End Set
    End Property
  
    Public Property reiter_feind() As Integer
        Get
            Return m_reiter_feind
        End Get
        Set(ByVal value As Integer)
            m_reiter_feind = value
        End Set
    End Property
    Public Property reiter_freund() As Integer
        Get
            Return m_reiter_freund
        End Get
        Set(ByVal value As Integer)
            m_reiter_freund = value
        End Set
    End Property


    ''' <summary>
    ''' Own ships draw at (-6, -13), with the multi icon once the count exceeds 1.
    ''' </summary>
    Public Property schiffe_eigen() As Integer
        Get
            Return m_schiffe_eigen
        End Get
        Set(ByVal value As Integer)
            m_schiffe_eigen = value
        End Set
    End Property

    Public Property schiffe_eigen_bewegt() As Integer
        Get
            Return m_schiffe_eigen_bewegt
        End Get
        Set(ByVal value As Integer)
            m_schiffe_eigen_bewegt = value
        End Set
    End Property

    Public Property schiffe_feind() As Integer
        Get
            Return m_schiffe_feind
        End Get
        Set(ByVal value As Integer)
            m_schiffe_feind = value
        End Set
    End Property
    Public Property schiffe_freund() As Integer
        Get
            Return m_schiffe_freund
        End Get
        Set(ByVal value As Integer)
            m_schiffe_freund = value
        End Set
    End Property
    ''' <summary>
    ''' All three creature counts draw the same kreatur image at (18, 10), so the icon alone does
    ''' not show which side the creature belongs to.
    ''' </summary>
    Public Property Kreatur_eigen() As Integer
        Get
            Return m_Kreatur_eigen
        End Get
        Set(ByVal value As Integer)
            m_Kreatur_eigen = value
        End Set
    End Property
    Public Property Kreatur_feind() As Integer
        Get
            Return m_Kreatur_feind
        End Get
        Set(ByVal value As Integer)
            m_Kreatur_feind = value
        End Set
    End Property
    Public Property Kreatur_freund() As Integer
        Get
            Return m_Kreatur_freund
        End Get
        Set(ByVal value As Integer)
            m_Kreatur_freund = value
        End Set
    End Property
    ''' <summary>
    ''' Own wizards draw at (-13, -16); the moved variant uses the same spot and is drawn after the
    ''' unmoved one.
    ''' </summary>
    Public Property zauberer_eigen() As Integer
        Get
            Return m_zauberer_eigen
        End Get
        Set(ByVal value As Integer)
            m_zauberer_eigen = value
        End Set
    End Property
    Public Property zauberer_eigen_bewegt() As Integer
        Get
            Return m_zauberer_eigen_bewegt
        End Get
        Set(ByVal value As Integer)
            m_zauberer_eigen_bewegt = value
        End Set
    End Property
 
    Public Property zauberer_feind() As Integer
        Get
            Return m_zauberer_feind
        End Get
        Set(ByVal value As Integer)
            m_zauberer_feind = value
        End Set
    End Property

    Public Property zauberer_freund() As Integer
        Get
            Return m_zauberer_freund
        End Get
        Set(ByVal value As Integer)
            m_zauberer_freund = value
        End Set
    End Property
    ''' <summary>
    ''' Own characters draw at (-2, -12), again with single and multi variants for unmoved and moved
    ''' counts.
    ''' </summary>
    Public Property char_eigen() As Integer
        Get
            Return m_char_eigen
        End Get
        Set(ByVal value As Integer)
            m_char_eigen = value
        End Set
    End Property

    Public Property char_eigen_bewegt() As Integer
        Get
            Return m_char_eigen_bewegt
        End Get
        Set(ByVal value As Integer)
            m_char_eigen_bewegt = value
        End Set
    End Property

    Public Property char_feind() As Integer
        Get
            Return m_char_feind
        End Get
        Set(ByVal value As Integer)
            m_char_feind = value
        End Set
    End Property

    Public Property char_freund() As Integer
        Get
            Return m_char_freund
        End Get
        Set(ByVal value As Integer)
            m_char_freund = value
        End Set
    End Property
    Public Property Bauwerknamen() As String
        Get
            Return m_bauwerknamen
        End Get
        Set(ByVal value As String)
            m_bauwerknamen = value
        End Set
    End Property
    ''' <summary>
    ''' Selects the base image and is part of the cache key; changing it does not rebuild an
    ''' existing movement layer, which keeps the old terrain's shape until
    ''' ResetStatusMovementPicture.
    ''' </summary>
    Public Property GelaendeTyp() As Integer
        Get
            Return m_GelaendeTyp
        End Get
        Set(ByVal value As Integer)
            m_GelaendeTyp = Value
        End Set
    End Property
    ''' <summary>
    ''' True as soon as any of the six street slots is above 0; an all-zero or all-negative array
    ''' gives False.
    ''' </summary>
    Public ReadOnly Property HasStrasse() As Boolean
        Get
            For i As Integer = 0 To m_streets.Length - 1
                If m_streets(i) > 0 Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property
    Public ReadOnly Property hasBruecke() As Boolean
        Get
            For i As Integer = 0 To m_bridges.Length - 1
                If m_bridges(i) > 0 Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property
   
    ''' <summary>
    ''' Same scan as HasStrasse over the river slots; the first positive slot ends the loop.
    ''' </summary>
    Public ReadOnly Property hasFluss() As Boolean
        Get
            For i As Integer = 0 To m_river.Length - 1
                If m_river(i) > 0 Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property
    Public ReadOnly Property hasWall() As Boolean
        Get
            For i As Integer = 0 To m_wall.Length - 1
                If m_wall(i) > 0 Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    Public ReadOnly Property hasKai() As Boolean
        Get
            For i As Integer = 0 To m_kai.Length - 1
                If m_kai(i) > 0 Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the live array rather than a copy, so writing into it changes the tile directly,
    ''' bypassing the indexed setters.
    ''' </summary>
    Public ReadOnly Property Kai() As Integer()
        Get
            Return m_kai
        End Get
    End Property
    Public ReadOnly Property Strasse() As Integer()
        Get
            Return m_streets
        End Get
    End Property
    Public ReadOnly Property Wall() As Integer()
        Get
            Return m_wall
        End Get
    End Property
    Public ReadOnly Property Fluss() As Integer()
        Get
            Return m_river
        End Get
    End Property
    Public ReadOnly Property Bruecke() As Integer()
        Get
            Return m_bridges
        End Get
    End Property

    ''' <summary>
    ''' Indexes the street array by the Direction's underlying integer value; a value outside 0 to 5
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Public Property Strasse(ByVal dir As Direction) As Integer
        Get
            Return m_streets(dir)
        End Get
        Set(ByVal Value As Integer)
            m_streets(dir) = Value
        End Set
    End Property
    ''' <summary>
    ''' Der Standardindexer liefert die Straßenwerte einer Himmelsrichtung, wie Strasse(dir).
    ''' </summary>
    Default Public Property Anzahl_Wege_Himmelsrichtungen(ByVal dir As Direction) As Integer
        Get
            ' Forwards to the Direction overload of Strasse, so tile(dir) and tile.Strasse(dir)
            ' read and write the same slot.
            Return Strasse(dir)
        End Get
        Set(ByVal Value As Integer)
            Strasse(dir) = Value
        End Set
    End Property
    ''' <summary>
    ''' String form of the default indexer; it resolves to the string overload of Strasse and so
    ''' goes through dirMap, e.g. tile("O") addresses slot 2.
    ''' </summary>
    Default Public Property Anzahl_Wege_Himmelsrichtungen(ByVal dir As String) As Integer
        Get
            Return Strasse(dir)
        End Get
        Set(ByVal Value As Integer)
            Strasse(dir) = Value
        End Set
    End Property
    ''' <summary>
    ''' Bruecke, Fluss, Wall and Kai use the same Direction indexing as Strasse, each on its own
    ''' array.
    ''' </summary>
    Public Property Bruecke(ByVal dir As Direction) As Integer
        Get
            Return m_bridges(dir)
        End Get
        Set(ByVal Value As Integer)
            m_bridges(dir) = Value
        End Set
    End Property
    Public Property Fluss(ByVal dir As Direction) As Integer
        Get
            Return m_river(dir)
        End Get
        Set(ByVal Value As Integer)
            m_river(dir) = Value
        End Set
    End Property
    Public Property Wall(ByVal dir As Direction) As Integer
        Get
            Return m_wall(dir)
        End Get
        Set(ByVal Value As Integer)
            m_wall(dir) = Value
        End Set
    End Property

    Public Property Kai(ByVal dir As Direction) As Integer
        Get
            Return m_kai(dir)
        End Get
        Set(ByVal Value As Integer)
            m_kai(dir) = Value
        End Set
    End Property

    ''' <summary>
    ''' Looks the slot up in dirMap first; e.g. "NO" maps to 1, so this reads m_streets(1). An
    ''' unknown or differently cased key throws before the array is touched.
    ''' </summary>
    Public Property Strasse(ByVal dir As String) As Integer
        Get
            Return m_streets(dirMap(dir))
        End Get
        Set(ByVal Value As Integer)
            m_streets(dirMap(dir)) = Value
        End Set
    End Property
    Public Property Bruecke(ByVal dir As String) As Integer
        Get
            Return m_bridges(dirMap(dir))
        End Get
        Set(ByVal Value As Integer)
            m_bridges(dirMap(dir)) = Value
        End Set
    End Property
    Public Property Fluss(ByVal dir As String) As Integer
        Get
            Return m_river(dirMap(dir))
        End Get
        Set(ByVal Value As Integer)
            m_river(dirMap(dir)) = Value
        End Set
    End Property
    Public Property Wall(ByVal dir As String) As Integer
        Get
            Return m_wall(dirMap(dir))
        End Get
        Set(ByVal Value As Integer)
            m_wall(dirMap(dir)) = Value
        End Set
    End Property
    Public Property Kai(ByVal dir As String) As Integer
        Get
            Return m_kai(dirMap(dir))
        End Get
        Set(ByVal Value As Integer)
            m_kai(dirMap(dir)) = Value
        End Set
    End Property
    ''' <summary>
    ''' When kf equals 1, DrawGFBeschriftung prints gf as text on the tile; any other kf value hides
    ''' the label.
    ''' </summary>
    Public Property kf() As Integer
        Get
            Return m_kf
        End Get
        Set(ByVal value As Integer)
            m_kf = value
        End Set
    End Property
    Public Property gf() As Integer
        Get
            Return m_gf
        End Get
        Set(ByVal value As Integer)
            m_gf = value
        End Set
    End Property
    Public Property fx() As Integer
        Get
            Return m_fx
        End Get
        Set(ByVal value As Integer)
            m_fx = value
        End Set
    End Property
    Public Property fy() As Integer
        Get
            Return m_fy
        End Get
        Set(ByVal value As Integer)
            m_fy = value
        End Set
    End Property
    Public Property X() As Integer
        Get
            Return m_x
        End Get
        Set(ByVal value As Integer)
            m_x = value
        End Set
    End Property
    Public Property Y() As Integer
        Get
            Return m_y
        End Get
        Set(ByVal value As Integer)
            m_y = value
        End Set
    End Property
    ''' <summary>
    ''' Settlement type; drawRuestort maps 1 to 16 to images and draws nothing for any other value.
    ''' </summary>
    Public Property Ruestort() As Integer
        Get
            Return m_ruestort
        End Get
        Set(ByVal value As Integer)
            m_ruestort = value
        End Set
    End Property
    ''' <summary>
    ''' Compared against per-type thresholds in drawRuestort for settlement types 1 to 5 only, to
    ''' choose between the damaged and intact image.
    ''' </summary>
    Public Property Baupunkte() As Integer
        Get
            Return m_bp
        End Get
        Set(ByVal value As Integer)
            m_bp = value
        End Set
    End Property
    ''' <summary>
    ''' Realm number; 1 to 11 select a tint in drawReich, and since it is part of the cache key each
    ''' terrain and realm pair is rendered once and then copied.
    ''' </summary>
    Public Property Reich() As Integer
        Get
            Return m_reich
        End Get
        Set(ByVal value As Integer)
            m_reich = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Drops the status layer without disposing it; the next GetStatusPicture builds a fresh
    ''' transparent one, and until then GetPicture skips that layer.
    ''' </summary>
    Public Sub ResetStatusPicture()
        m_statusPicture = Nothing
    End Sub

    ''' <summary>
    ''' Lazily creates the status layer, a fully transparent bitmap the size of the composed tile
    ''' that callers draw onto and that GetPicture overlays just below the text layer; the same
    ''' instance is returned until ResetStatusPicture.
    ''' </summary>
    Public Function GetStatusPicture() As Bitmap
        If m_statusPicture Is Nothing Then
            ' GetPicture runs here only to learn the tile size, and as a side effect records the
            ' shared width and height; since m_statusPicture is still Nothing, the composed image
            ' does not include a status layer.
            Dim tmp_pic As Bitmap = GetPicture()
            m_statusPicture = New Bitmap(tmp_pic.Width, tmp_pic.Height)
            ' Sets every pixel explicitly to alpha 0 so the layer starts fully transparent; a tile
            ' of 40 by 40 pixels would take 1600 SetPixel calls.
            For i As Integer = 0 To m_statusPicture.Width - 1
                For j As Integer = 0 To m_statusPicture.Height - 1
                    m_statusPicture.SetPixel(i, j, Color.FromArgb(0, 0, 0, 0))
                Next
            Next
            ' The temporary composition is owned here and released right away, because only its
            ' size was needed.
            tmp_pic.Dispose()
            tmp_pic = Nothing
        End If
        Return m_statusPicture
    End Function

    ''' <summary>
    ''' Drops the movement layer; it is rebuilt from the current GelaendeTyp on the next
    ''' GetStatusMovementPicture call.
    ''' </summary>
    Public Sub ResetStatusMovementPicture()
        m_StatusMovementPicture = Nothing
    End Sub

    ''' <summary>
    ''' Drops the text layer together with anything drawn on it; GetTextLayerPicture then hands out
    ''' a new blank one.
    ''' </summary>
    Public Sub ResetTextLayerPicture()
        m_TextlayerPicture = Nothing
    End Sub

    ''' <summary>
    ''' Builds a diagonal stripe mask in the shape of the terrain base image: opaque base pixels
    ''' become alternating stripes of dark, partly transparent colour and clear pixels, while
    ''' transparent pixels stay clear. It always uses m_basePictures, even with AdvImages on, and is
    ''' cached until ResetStatusMovementPicture.
    ''' </summary>
    Public Function GetStatusMovementPicture() As Bitmap
        If m_StatusMovementPicture Is Nothing Then
            ' Copying the base image gives a bitmap of the right size whose alpha channel marks
            ' the tile shape.
            m_StatusMovementPicture = New Bitmap(m_basePictures(Me.GelaendeTyp))
            Dim stripeWidth As Integer = 6
            Dim stripeHeight As Integer = 6

           
            For i As Integer = 0 To m_StatusMovementPicture.Width - 1
                For j As Integer = 0 To m_StatusMovementPicture.Height - 1
                    If m_StatusMovementPicture.GetPixel(i, j).A > 0 Then 'Is colored
                        ' (i + j) Mod 12 groups pixels into diagonals, where 0 to 5 paint and 6 to
                        ' 11 clear; e.g. (4, 1) gives 5 and is painted, (7, 0) gives 7 and is
                        ' cleared, so the pattern repeats every 12 diagonals.
                        Dim tmp As Integer = (i + j) Mod (stripeWidth + stripeHeight)
                        If tmp < stripeWidth Then
                            ' Alpha 200 lets the terrain below show through slightly when
                            ' GetPicture draws this layer over the base.
                            m_StatusMovementPicture.SetPixel(i, j, Color.FromArgb(200, 0, 0, 50))
                        Else
                            m_StatusMovementPicture.SetPixel(i, j, Color.FromArgb(0, 0, 0, 0))
                        End If
                    Else
                        ' Pixels outside the tile shape stay transparent, so drawing the layer
                        ' leaves the transparent corners of the tile untouched.
                        m_StatusMovementPicture.SetPixel(i, j, Color.FromArgb(0, 0, 0, 0))
                    End If
                Next
            Next
        End If
        Return m_StatusMovementPicture
    End Function

    ''' <summary>
    ''' Lazily creates a transparent text layer sized from the dimensions the last GetPicture
    ''' recorded; GetPicture must have run at least once before, otherwise the size is 0 and the
    ''' Bitmap constructor throws.
    ''' </summary>
    Public Function GetTextLayerPicture() As Bitmap
        If Me.m_TextlayerPicture Is Nothing Then
            m_TextlayerPicture = New Bitmap(m_bitMapWidth, m_bitMapHeight)
            For i As Integer = 0 To m_TextlayerPicture.Width - 1
                For j As Integer = 0 To m_TextlayerPicture.Height - 1
                    m_TextlayerPicture.SetPixel(i, j, Color.FromArgb(0, 0, 0, 0))
                Next
            Next
        End If
        Return m_TextlayerPicture
    End Function

    ''' <summary>
    ''' Composes the full tile image and returns a new Bitmap owned by the caller. The
    ''' terrain-plus-realm base comes from the shared cache, built on first use, while every other
    ''' layer is redrawn on each call in a fixed order, with later layers covering earlier ones.
    ''' </summary>
    Public Function GetPicture() As Bitmap
        ' E.g. terrain 3 in realm 7 gives key 307; the keys stay distinct only while Reich stays
        ' within 0 to 99.
        Dim key As Integer = Me.GelaendeTyp * 100 + Me.Reich
        Dim pic As Bitmap = Nothing
        If Not m_pictureCache.ContainsKey(key) Then
            ' The flag on the main instance chooses the image set; copying into a new Bitmap keeps
            ' the shared array entry itself unmodified.
            pic = New Bitmap(If(WELRIVIA.NET.WELRIVIA_MAIN.GetInstance.AdvImages, m_basePictures_adv, m_basePictures)(Me.GelaendeTyp))
            Dim g As Graphics = Graphics.FromImage(pic)
            ' Terrain 0 gets no realm tint.
            If Me.GelaendeTyp > 0 Then
                drawReich(g)
            End If
            g.Dispose()
            ' The cache stores its own copy, so the overlays drawn onto pic below never reach the
            ' cached entry.
            m_pictureCache(key) = New Bitmap(pic)
        Else
            Dim tmp As Bitmap = m_pictureCache(key)
            ' A fresh copy again for the same reason: each caller may draw on its result and
            ' dispose it.
            pic = New Bitmap(tmp)
        End If
        ' Records the tile size for GetTextLayerPicture; every instance shares these values.
        m_bitMapWidth = pic.Width
        m_bitMapHeight = pic.Height
        Dim ga As Graphics = Graphics.FromImage(pic)

        ' The movement stripes go first, under terrain features and units, so those stay visible
        ' above them.
        If Not m_StatusMovementPicture Is Nothing Then
            'Draw Status Movement over original Picture
            ga.DrawImage(m_StatusMovementPicture, 0, 0)
        End If
        If Me.gepluendert = 1 Then
            ga.DrawImage(My.Resources.img_fields.gepluendert, 0, 0)
        End If
        ' Terrain 0 stops here and shows only the base image plus the movement, plunder, status
        ' and text layers.
        If Me.GelaendeTyp > 0 Then
            ' Rivers, streets, walls, bridges, quays and settlements are drawn only for terrain 2
            ' to 7; terrain 1 or 8 still gets units and objects but no features. Bridges come
            ' after streets and walls, so they sit on top.
            If m_GelaendeTyp > 1 And Me.GelaendeTyp < 8 Then
                DrawFluesse(ga)
                DrawStrassen(ga)
                drawWaelle(ga)
                drawBruecken(ga)
                drawKai(ga)
                drawRuestort(ga)
            End If

            ' Units go in this order: faction ships, own, enemy, friend, SL; each later group
            ' covers the earlier ones where icons overlap, so the full-tile SL icons at (0, 0) lie
            ' over everything drawn before them.
            DrawSchiffe(ga)
            DrawEigeneUnits(ga)
            DrawFeindUnits(ga)
            DrawFreundUnits(ga)
            DrawSLunits(ga)
            DrawGFBeschriftung(ga)

            ' Objects such as the plague marker, conquest and plunder attempts, magic walls and
            ' the flag markers are drawn above all units.
            drawObjects(ga)
        End If
        ' The status and text layers go last so their marks stay visible over everything, with the
        ' text layer topmost.
        If Not Me.m_statusPicture Is Nothing Then
            'Draw Status over original Picture
            ga.DrawImage(Me.m_statusPicture, 0, 0)
        End If
        If Not Me.m_TextlayerPicture Is Nothing Then
            'Draw Text layer over original Picture
            ga.DrawImage(Me.m_TextlayerPicture, 0, 0)
        End If
        ' Only the Graphics is disposed here; pic itself is handed to the caller, who is
        ' responsible for it.
        ga.Dispose()
        Return pic
    End Function

    ''' <summary>
    ''' Prints gf in black at (0, 12) when kf equals 1; the font is created and disposed on each
    ''' call.
    ''' </summary>
    Private Sub DrawGFBeschriftung(ByRef pic As Graphics)
        If Me.kf = 1 Then
            Dim fnt As Font = New System.Drawing.Font("Arial Teal", 8)
            pic.DrawString(Me.gf.ToString, fnt, Brushes.Black, 0, 12)
            fnt.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Draws own units, each type switching to its multi icon when its count exceeds 1. Moved
    ''' ships, wizards and characters are drawn right after their unmoved counterparts at the same
    ''' offset, so a moved icon covers an unmoved one, and negative offsets push icons partly
    ''' outside the tile, where they are clipped.
    ''' </summary>
    Private Sub DrawEigeneUnits(ByRef pic As Graphics)
        If Me.Kreatur_eigen > 0 Then
            pic.DrawImage(My.Resources.img_units.kreatur, 18, 10)
        End If
        If Me.Krieger_eigen > 0 Then
            If Me.Krieger_eigen > 1 Then
                pic.DrawImage(My.Resources.img_units.krieger_eigen_multi, 2, 4)
            Else
                pic.DrawImage(My.Resources.img_units.krieger_eigen, 2, 4)
            End If

        End If

        If Me.reiter_eigen > 0 Then
            If (reiter_eigen > 1) Then
                pic.DrawImage(My.Resources.img_units.reiter_eigene_multi, -13, 0)
            Else
                pic.DrawImage(My.Resources.img_units.reiter_eigene, -13, 0)
            End If
        End If
        If Me.schiffe_eigen > 0 Then
            If (schiffe_eigen > 1) Then
                pic.DrawImage(My.Resources.img_units.schiff_eigen_multi, -6, -13)
            Else
                pic.DrawImage(My.Resources.img_units.schiff_eigen, -6, -13)
            End If
        End If
        If Me.schiffe_eigen_bewegt > 0 Then
            If (schiffe_eigen_bewegt > 1) Then
                pic.DrawImage(My.Resources.img_units.schiff_eigen_multi_bewegt, -6, -13)
            Else
                pic.DrawImage(My.Resources.img_units.schiff_eigen_bewegt, -6, -13)
            End If
        End If

        ' Each marker depends only on its own count, so a tile can show all three together over
        ' the ship icon.
        If Me.Schiffe_eigenmK > 0 Then
            pic.DrawImage(My.Resources.img_units.Schiff_mK, -6, -10)
        End If

        If Me.Schiffe_eigenmR > 0 Then
            pic.DrawImage(My.Resources.img_units.Schiff_mR, -6, -10)
        End If

        If Me.Schiffe_eigenmKuR > 0 Then
            pic.DrawImage(My.Resources.img_units.Schiff_mKuR, -6, -10)
        End If

        If Me.zauberer_eigen > 0 Then
            If Me.zauberer_eigen > 1 Then
                pic.DrawImage(My.Resources.img_units.zauberer_eigen_multi, -13, -16)
            Else
                pic.DrawImage(My.Resources.img_units.zauberer_eigen, -13, -16)
            End If
        End If
        If Me.zauberer_eigen_bewegt > 0 Then
            If Me.zauberer_eigen_bewegt > 1 Then
                pic.DrawImage(My.Resources.img_units.zauberer_eigen_multi_bewegt, -13, -16)
            Else
                pic.DrawImage(My.Resources.img_units.zauberer_eigen_bewegt, -13, -16)
            End If
        End If


        If Me.char_eigen > 0 Then
            If Me.char_eigen > 1 Then
                pic.DrawImage(My.Resources.img_units.charakter_eigen_multi, -2, -12)
            Else
                pic.DrawImage(My.Resources.img_units.charakter_eigen, -2, -12)
            End If
        End If
        If Me.char_eigen_bewegt > 0 Then
            If Me.char_eigen_bewegt > 1 Then
                pic.DrawImage(My.Resources.img_units.charakter_eigen_multi_bewegt, -2, -12)
            Else
                pic.DrawImage(My.Resources.img_units.charakter_eigen_bewegt, -2, -12)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Friendly units get one icon per type regardless of count; there is no multi variant here.
    ''' </summary>
    Private Sub DrawFreundUnits(ByRef pic As Graphics)
        If Me.Kreatur_freund > 0 Then
            pic.DrawImage(My.Resources.img_units.kreatur, 18, 10)
        End If
        If Me.Krieger_freund > 0 Then
            pic.DrawImage(My.Resources.img_units.krieger_freund, 3, 0)
        End If
        If Me.reiter_freund > 0 Then
            pic.DrawImage(My.Resources.img_units.reiter_freund, 20, 2)
        End If

        If Me.zauberer_freund > 0 Then
            pic.DrawImage(My.Resources.img_units.zauberer_freund, 18, 20)
        End If

        If Me.char_freund > 0 Then
            pic.DrawImage(My.Resources.img_units.charakter_freund, 0, 20)
        End If
    End Sub

    ''' <summary>
    ''' Enemy icons use their own offsets, shifted from the friendly ones (riders at (22, 2) against
    ''' (20, 2), warriors at (3, 1) against (3, 0)).
    ''' </summary>
    Private Sub DrawFeindUnits(ByRef pic As Graphics)
        If Me.Kreatur_feind > 0 Then
            pic.DrawImage(My.Resources.img_units.kreatur, 18, 10)
        End If

        If Me.Krieger_feind > 0 Then
            pic.DrawImage(My.Resources.img_units.krieger_feind, 3, 1)

        End If
        If Me.reiter_feind > 0 Then
            pic.DrawImage(My.Resources.img_units.reiter_feind, 22, 2)
        End If

        If Me.zauberer_feind > 0 Then
            pic.DrawImage(My.Resources.img_units.zauberer_feind, 33, 28)
        End If

        If Me.char_feind > 0 Then
            pic.DrawImage(My.Resources.img_units.charakter_feind, 3, 24)
        End If
    End Sub

    ''' <summary>
    ''' One image per faction with any ships, all at (0, 0), so the last one drawn, the pirate
    ''' image, is on top where images overlap.
    ''' </summary>
    Private Sub DrawSchiffe(ByRef pic As Graphics)
        If Me.Schiffe_Ohar > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_oHar, 0, 0)
        End If
        If Me.Schiffe_Northeim > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_northeim, 0, 0)
        End If
        If Me.Schiffe_Avallon > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_Avallon, 0, 0)
        End If
        If Me.Schiffe_VirVachhal > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_virvachhal, 0, 0)
        End If
        If Me.Schiffe_Variedat > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_variedat, 0, 0)
        End If
        If Me.Schiffe_Yaromo > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_yaromo, 0, 0)
        End If
        If Me.Schiffe_Theostelos > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_theostelos, 0, 0)
        End If
        If Me.Schiffe_Eoganachta > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_eoganachta, 0, 0)
        End If
        If Me.Schiffe_helborn > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_Helborn, 0, 0)
        End If
        If Me.Schiffe_pirat > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_pirat, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' SL unit icons, each drawn full-tile at (0, 0) when its count is positive.
    ''' </summary>
    Private Sub DrawSLunits(ByRef pic As Graphics)

        If Me.Krieger_SL > 0 Then
            pic.DrawImage(My.Resources.img_units.krieger_SL, 0, 0)
        End If
        If Me.Reiter_SL > 0 Then
            pic.DrawImage(My.Resources.img_units.reiter_SL, 0, 0)
        End If

        If Me.Schiffe_SL > 0 Then
            pic.DrawImage(My.Resources.img_units.schiff_sl, 0, 0)
        End If
        If Me.Kreatur_sl > 0 Then
            pic.DrawImage(My.Resources.img_units.kreatur_SL, 0, 0)
        End If
        If Me.Char_SL > 0 Then
            pic.DrawImage(My.Resources.img_units.charaktaere_SL, 0, 0)
        End If
        If Me.Zauberer_Sl > 0 Then
            pic.DrawImage(My.Resources.img_units.zauberer_SL, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Each direction with a positive river value adds its segment image; all segment images are
    ''' drawn full-tile at (0, 0).
    ''' </summary>
    Private Sub DrawFluesse(ByRef pic As Graphics)
        If Me.Fluss(Direction.W) > 0 Then
            pic.DrawImage(My.Resources.img_fields.fluss_w, 0, 0)
        End If
        If Me.Fluss(Direction.NO) > 0 Then
            pic.DrawImage(My.Resources.img_fields.fluss_no, 0, 0)
        End If
        If Me.Fluss(Direction.NW) > 0 Then
            pic.DrawImage(My.Resources.img_fields.fluss_nw, 0, 0)
        End If
        If Me.Fluss(Direction.SW) > 0 Then
            pic.DrawImage(My.Resources.img_fields.fluss_sw, 0, 0)
        End If
        If Me.Fluss(Direction.O) > 0 Then
            pic.DrawImage(My.Resources.img_fields.fluss_o, 0, 0)
        End If
        If Me.Fluss(Direction.SO) > 0 Then
            pic.DrawImage(My.Resources.img_fields.fluss_so, 0, 0)
        End If

    End Sub

    ''' <summary>
    ''' Street images come from img_bw and are drawn after rivers, so streets cross over them.
    ''' </summary>
    Private Sub DrawStrassen(ByRef pic As Graphics)
        If Me.Strasse(Direction.W) > 0 Then
            pic.DrawImage(My.Resources.img_bw.strasse_w, 0, 0)
        End If
        If Me.Strasse(Direction.NO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.strasse_no, 0, 0)
        End If
        If Me.Strasse(Direction.NW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.strasse_nw, 0, 0)
        End If
        If Me.Strasse(Direction.SW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.strasse_sw, 0, 0)
        End If
        If Me.Strasse(Direction.O) > 0 Then
            pic.DrawImage(My.Resources.img_bw.strasse_o, 0, 0)
        End If
        If Me.Strasse(Direction.SO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.strasse_so, 0, 0)
        End If

    End Sub

    ''' <summary>
    ''' Drawn after streets and walls in GetPicture, so a bridge segment covers both on the same
    ''' side.
    ''' </summary>
    Private Sub drawBruecken(ByRef pic As Graphics)
        If Me.Bruecke(Direction.W) > 0 Then
            pic.DrawImage(My.Resources.img_bw.bruecke_w, 0, 0)
        End If
        If Me.Bruecke(Direction.NO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.bruecke_no, 0, 0)
        End If
        If Me.Bruecke(Direction.NW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.bruecke_nw, 0, 0)
        End If
        If Me.Bruecke(Direction.SW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.bruecke_sw, 0, 0)
        End If
        If Me.Bruecke(Direction.O) > 0 Then
            pic.DrawImage(My.Resources.img_bw.bruecke_o, 0, 0)
        End If
        If Me.Bruecke(Direction.SO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.bruecke_so, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Wall segments per direction, drawn between streets and bridges.
    ''' </summary>
    Public Sub drawWaelle(ByRef pic As Graphics)
        If Me.Wall(Direction.W) > 0 Then
            pic.DrawImage(My.Resources.img_bw.wall_w, 0, 0)
        End If
        If Me.Wall(Direction.NO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.wall_no, 0, 0)
        End If
        If Me.Wall(Direction.NW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.wall_nw, 0, 0)
        End If
        If Me.Wall(Direction.SW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.wall_sw, 0, 0)
        End If
        If Me.Wall(Direction.O) > 0 Then
            pic.DrawImage(My.Resources.img_bw.wall_o, 0, 0)
        End If
        If Me.Wall(Direction.SO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.wall_so, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Quay segments per direction, the last direction-based feature before the settlement image.
    ''' </summary>
    Public Sub drawKai(ByRef pic As Graphics)
        If Me.Kai(Direction.W) > 0 Then
            pic.DrawImage(My.Resources.img_bw.kaianlage_w, 0, 0)
        End If
        If Me.Kai(Direction.NO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.kaianlage_no, 0, 0)
        End If
        If Me.Kai(Direction.NW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.kaianlage_nw, 0, 0)
        End If
        If Me.Kai(Direction.SW) > 0 Then
            pic.DrawImage(My.Resources.img_bw.kaianlage_sw, 0, 0)
        End If
        If Me.Kai(Direction.O) > 0 Then
            pic.DrawImage(My.Resources.img_bw.kaianlage_o, 0, 0)
        End If
        If Me.Kai(Direction.SO) > 0 Then
            pic.DrawImage(My.Resources.img_bw.kaianlage_so, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Draws markers and magic walls: walls need a value of exactly 1, the snail plague any nonzero
    ''' value, and the rest are Boolean flags. The order is plague, conquest, plunder, F walls,
    ''' plain walls, z walls, ban, ZD, then the ranged combat marker.
    ''' </summary>
    Public Sub drawObjects(ByRef pic As Graphics)
        If Me.Schneckenplage <> 0 Then
            pic.DrawImage(My.Resources.img_objects.schneckenplage, 0, 0)
        End If
        If Me.VersuchtErobern Then
            pic.DrawImage(My.Resources.img_objects.erobert, 0, 0)
        End If
        If Me.VeruschtPluendern Then
            pic.DrawImage(My.Resources.img_objects.gepluendert, 0, 0)
        End If

        If Me.FMagWand_NO = 1 Then
            pic.DrawImage(My.Resources.img_objects.fwand_NO, 0, 0)
        End If
        If Me.FMagWand_NW = 1 Then
            pic.DrawImage(My.Resources.img_objects.fwand_NW, 0, 0)
        End If
        If Me.FMagWand_W = 1 Then
            pic.DrawImage(My.Resources.img_objects.fwand_w, 0, 0)
        End If
        If Me.FMagWand_SO = 1 Then
            pic.DrawImage(My.Resources.img_objects.fwand_SO, 0, 0)
        End If
        If Me.FMagWand_SW = 1 Then
            pic.DrawImage(My.Resources.img_objects.fwand_SW, 0, 0)
        End If
        If Me.FMagWand_O = 1 Then
            pic.DrawImage(My.Resources.img_objects.fwand_O, 0, 0)
        End If

        If Me.MagWand_NO = 1 Then
            pic.DrawImage(My.Resources.img_objects.wand_NO, 0, 0)
        End If
        If Me.MagWand_NW = 1 Then
            pic.DrawImage(My.Resources.img_objects.wand_NW, 0, 0)
        End If
        If Me.MagWand_W = 1 Then
            pic.DrawImage(My.Resources.img_objects.wand_w, 0, 0)
        End If
        If Me.MagWand_SO = 1 Then
            pic.DrawImage(My.Resources.img_objects.wand_SO, 0, 0)
        End If
        If Me.MagWand_SW = 1 Then
            pic.DrawImage(My.Resources.img_objects.wand_SW, 0, 0)
        End If
        If Me.MagWand_O = 1 Then
            pic.DrawImage(My.Resources.img_objects.wand_O, 0, 0)
        End If

        If Me.zMagWand_NO = 1 Then
            pic.DrawImage(My.Resources.img_objects.z_wand_NO, 0, 0)
        End If
        If Me.zMagWand_NW = 1 Then
            pic.DrawImage(My.Resources.img_objects.z_wand_NW, 0, 0)
        End If
        If Me.zMagWand_W = 1 Then
            pic.DrawImage(My.Resources.img_objects.z_wand_w, 0, 0)
        End If
        If Me.zMagWand_SO = 1 Then
            pic.DrawImage(My.Resources.img_objects.z_wand_SO, 0, 0)
        End If
        If Me.zMagWand_SW = 1 Then
            pic.DrawImage(My.Resources.img_objects.z_wand_SW, 0, 0)
        End If
        If Me.zMagWand_O = 1 Then
            pic.DrawImage(My.Resources.img_objects.z_wand_O, 0, 0)
        End If
        If Me.Isgebannt Then
            pic.DrawImage(My.Resources.img_objects.gebannt, 0, 0)
        End If
        If Me.IsZD Then
            pic.DrawImage(My.Resources.img_objects.ZD, 0, 0)
        End If
        ' Reads the field directly rather than the IsFernkampf property; both give the same value.
        If Me.m_IsFernkampf Then
            pic.DrawImage(My.Resources.img_objects.fernkampf, 0, 0)
        End If
        
    End Sub
    ''' <summary>
    ''' Chooses the settlement image from Ruestort: types 1 to 5 switch to a damaged image when
    ''' Baupunkte is below a per-type threshold (6000, 5000, 3000, 2000, 1000), types 6 to 16 draw a
    ''' fixed image, and any other value draws nothing.
    ''' </summary>
    Public Sub drawRuestort(ByRef pic As Graphics)
        Dim rs, bp As Integer
        rs = Me.Ruestort
        bp = Me.Baupunkte
        
        If rs > 0 Then
            Select Case rs
                Case 1 'Festungs- Hauptstadt
                    ' E.g. bp 5999 draws the damaged image and bp 6000 the intact one; a negative
                    ' bp also counts as damaged.
                    If bp < 6000 Then
                        pic.DrawImage(My.Resources.img_bw.festungshauptstadt_beschaedigt, 0, 0)
                    Else
                        pic.DrawImage(My.Resources.img_bw.festungshauptstadt, 0, 0)
                    End If
                Case 2 'Hauptstadt
                    If bp < 5000 Then
                        pic.DrawImage(My.Resources.img_bw.hauptstadt_beschaedigt, 0, 0)
                    Else
                        pic.DrawImage(My.Resources.img_bw.hauptstadt, 0, 0)
                    End If
                Case 3 'Festung
                    If bp < 3000 Then
                        pic.DrawImage(My.Resources.img_bw.festung_beschaedigt, 0, 0)
                    Else
                        pic.DrawImage(My.Resources.img_bw.festung, 0, 0)
                    End If
                Case 4 'Stadt
                    If bp < 2000 Then
                        pic.DrawImage(My.Resources.img_bw.stadt_beschaedigt, 0, 0)
                    Else
                        pic.DrawImage(My.Resources.img_bw.stadt, 0, 0)
                    End If
                Case 5 'Burg
                    ' The intact castle is drawn at (-5, -10) while the damaged one uses (0, 0),
                    ' so the two images are placed differently.
                    If bp < 1000 Then
                        pic.DrawImage(My.Resources.img_bw.burg_beschaedigt, 0, 0)
                    Else
                        pic.DrawImage(My.Resources.img_bw.burg, -5, -10)
                    End If

                ' Ignores Baupunkte and always draws the intact fortress-capital image, the same
                ' image as case 1 at 6000 or more.
                Case 6 'Festungs- Hauptstadt Ungebaut
                    pic.DrawImage(My.Resources.img_bw.festungshauptstadt, 0, 0)

                ' Cases 7 to 16 are staged village, castle and town images chosen by Ruestort
                ' alone.
                Case 7
                    pic.DrawImage(My.Resources.img_bw.dorf, 0, 0)
                Case 8
                    pic.DrawImage(My.Resources.img_bw.dorf_stufe1, 0, 0)
                Case 9
                    pic.DrawImage(My.Resources.img_bw.dorf_stufe2, 0, 0)
                Case 10
                    pic.DrawImage(My.Resources.img_bw.dorf_stufe3, 0, 0)
                Case 11
                    pic.DrawImage(My.Resources.img_bw.burg_stufe1, 0, 0)
                Case 12
                    pic.DrawImage(My.Resources.img_bw.burg_stufe2, 0, 0)
                Case 13
                    pic.DrawImage(My.Resources.img_bw.burg_stufe3, 0, 0)
                Case 14
                    pic.DrawImage(My.Resources.img_bw.stadt_stufe1, 0, 0)
                Case 15
                    pic.DrawImage(My.Resources.img_bw.stadt_stufe2, 0, 0)
                Case 16
                    pic.DrawImage(My.Resources.img_bw.stadt_stufe3, 0, 0)

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Draws the realm tint for Reich 1 to 11; other values, including 0, leave the base image
    ''' untinted. It runs only when GetPicture fills a cache entry, so the tint for a given terrain
    ''' and realm is drawn once and then reused.
    ''' </summary>
    Public Sub drawReich(ByRef pic As Graphics)
        'Drawing Reich Background
        Select Case Me.Reich
            Case 1
                pic.DrawImage(My.Resources.img_gebiete.Reich_hellblau, 0, 0)
            Case 2
                pic.DrawImage(My.Resources.img_gebiete.Reich_gelb, 0, 0)
            Case 3
                pic.DrawImage(My.Resources.img_gebiete.Reich_orange, 0, 0)
            Case 4
                pic.DrawImage(My.Resources.img_gebiete.Reich_hellgruen, 0, 0)
            Case 5
                pic.DrawImage(My.Resources.img_gebiete.Reich_gruen, 0, 0)
            Case 6
                pic.DrawImage(My.Resources.img_gebiete.Reich_weiss, 0, 0)
            Case 7
                pic.DrawImage(My.Resources.img_gebiete.Reich_schwarz, 0, 0)
            Case 8
                pic.DrawImage(My.Resources.img_gebiete.Reich_lila, 0, 0)
            Case 9
                pic.DrawImage(My.Resources.img_gebiete.Reich_blau, 0, 0)
            Case 10
                pic.DrawImage(My.Resources.img_gebiete.Reich_rot, 0, 0)
            Case 11
                pic.DrawImage(My.Resources.img_gebiete.Reich_spielleitung, 0, 0)
        End Select
    End Sub

End Class
