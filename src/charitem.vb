''' <summary>
''' Ein Charakter oder Zauberer: eine Zeile der Tabelle Chars oder Zauberer. Die Namen der
''' Eigenschaften sind die Spalten des Chargrids, das seine Zeilen per Reflection hineinkopiert.
''' </summary>
<Serializable()> _
Public Class charitem
    ''' <summary>
    ''' Plain auto-properties with no logic. Because the class is Serializable, the hidden backing
    ''' field of each auto-property is serialized with it.
    ''' </summary>
    Public Property id As Integer
    Public Property nummer As Integer
    ''' <summary>
    ''' String properties start as an empty string instead of Nothing, so an item whose column was
    ''' never copied in still gives "" for them. Integer properties start at 0.
    ''' </summary>
    Public Property Beschriftung As String = ""
    Public Property charname As String = ""
    Public Property spielername As String = ""
    ''' <summary>
    ''' Spieler and spielername are separate properties. The grid copy matches property names to
    ''' column names, so renaming either one detaches it from its column.
    ''' </summary>
    Public Property Spieler As String = ""
    Public Property gp_ges As Integer
    Public Property gp_akt As Integer
    Public Property GP_ges_alt As Integer
    Public Property gp_akt_alt As Integer
    Public Property GP_Aktuell As Integer
    Public Property gf_von As Integer
    Public Property kf_von As Integer
    Public Property gf_nach As Integer
    Public Property kf_nach As Integer
    Public Property rp As Integer
    Public Property bp As Integer
    Public Property bp_max As Integer
    Public Property tp As Integer
    Public Property tp_alt As Integer
    Public Property ph_xy As String = ""
    Public Property teleport_gf_von As Integer
    Public Property teleport_kf_von As Integer
    Public Property teleport_gf_nach As Integer
    Public Property teleport_kf_nach As Integer
    Public Property Befehl_magie As String = ""
    Public Property Befehl_Teleport As String = ""
    Public Property Befehl_bannt As String = ""
    Public Property hoehenstufen As Integer
    Public Property Schritt As Integer
    ''' <summary>
    ''' These are nine numbered coordinate pairs, x1/y1 through x9/y9, and each starts at 0 like
    ''' every Integer here.
    ''' </summary>
    Public Property x1 As Integer
    Public Property y1 As Integer
    Public Property x2 As Integer
    Public Property y2 As Integer
    Public Property x3 As Integer
    Public Property y3 As Integer
    Public Property x4 As Integer
    Public Property y4 As Integer
    Public Property x5 As Integer
    Public Property y5 As Integer
    Public Property x6 As Integer
    Public Property y6 As Integer
    Public Property x7 As Integer
    Public Property y7 As Integer
    Public Property x8 As Integer
    Public Property y8 As Integer
    Public Property x9 As Integer
    Public Property y9 As Integer
    Public Property sonstiges As String = ""
    Public Property einheit As String = ""
End Class
