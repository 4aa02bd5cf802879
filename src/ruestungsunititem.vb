''' <summary>
''' Ein Rüstungsauftrag: eine Zeile der Tabelle ruestung. Neuruestung 0 verstärkt die Einheit
''' nummer, sonst wird eine freie Einheit genommen; Garde ist 0 oder 1.
''' </summary>
Public Class ruestungsunititem
    Public Property id As Integer
    Public Property nummer As Integer
    Public Property beschriftung As String = ""
    Public Property name_x As String = ""
    Public Property Garde As Integer
    Public Property gf As Integer
    Public Property kf As Integer
    Public Property GF_Flotte As Integer
    Public Property KF_Flotte As Integer
    Public Property GP_akt As Integer
    Public Property GP_ges As Integer
    Public Property hf As Integer
    Public Property k As Integer
    Public Property r As Integer
    Public Property s As Integer
    Public Property p As Integer
    Public Property lkp As Integer
    Public Property skp As Integer
    Public Property lks As Integer
    Public Property sks As Integer
    Public Property z As Integer
    Public Property zb As Integer
    Public Property Neuruestung As Integer
    Public Property besRuestung As Integer
End Class
