''' <summary>
''' Lazily created single instance holding folder paths from Config.dat and fixed map constants. The
''' file is read once, so later edits take effect only after restart.
''' </summary>
Public Class myConstants
    ' --- Singleton ---
    Private Shared _instance As myConstants
    Public Shared ReadOnly Property Instance As myConstants
        Get
            If _instance Is Nothing Then
                _instance = New myConstants()
            End If
            Return _instance
        End Get
    End Property

    ' --- Interner Speicher für INI-Werte ---
    Private _values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Private, so all access goes through Instance. LoadConfig must run before AssignValues,
    ''' otherwise every path stays "".
    ''' </summary>
    Private Sub New()
        LoadConfig()
        AssignValues()
    End Sub

    ' ----------------------------------------------------------
    ' 1. INI-Datei zeilenweise als Schlüssel=Wert auslesen
    ' ----------------------------------------------------------
    Private Sub LoadConfig()
        ' The file is looked up next to the executable, not in the working directory.
        Dim path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Config.dat")

        ' A missing file is not an error, and every path then stays "".
        If Not IO.File.Exists(path) Then Exit Sub

        ' Encoding.Default uses the system ANSI code page, so non-ASCII characters in a UTF-8 file
        ' without a byte order mark come out garbled.
        Dim lines = IO.File.ReadAllLines(path, System.Text.Encoding.Default)

        For Each raw In lines
            ' Leere Zeilen überspringen
            If String.IsNullOrEmpty(raw) Then Continue For

            Dim line As String = raw.Trim()

            ' After trimming, lines starting with # or ' count as comments.
            If line.StartsWith("#") Then Continue For
            If line.StartsWith("'") Then Continue For

            Dim eq As Integer = line.IndexOf("="c)
            ' A line with no = or with = first is skipped, so an empty key never gets stored. Only
            ' the first = splits, so "a=b=c" gives key a, value b=c.
            If eq <= 0 Then Continue For

            Dim key As String = line.Substring(0, eq).Trim()
            Dim value As String = line.Substring(eq + 1).Trim()

            ' A repeated key overwrites the earlier value. Keys match case-insensitively, so
            ' mainDBpath and MAINDBPATH are the same entry.
            _values(key) = value
        Next
    End Sub

    ' ----------------------------------------------------------
    ' 2. Werte zuweisen
    ' ----------------------------------------------------------
    Private Sub AssignValues()
        Feindaufklaerungspath = GetValue("Feindaufklaerungspath")
        FeinaufklaerungToOthers = GetValue("FeinaufklaerungToOthers")
        mainDBpath = GetValue("mainDBpath")
        reichDBpath = GetValue("reichDBpath")
        Bestiriumpath = GetValue("Bestiriumpath")
        Kartenpath = GetValue("Kartenpath")
        Crossrefpath = GetValue("Crossrefpath")
        SLpath = GetValue("SLpath")
        Besiariumpath = GetValue("Besiariumpath")
        AIpath = GetValue("AIpath")
        Zippath = GetValue("Zippath")
        WELRIVIAPath = GetValue("WELRIVIAPath")
        TempPath = GetValue("TempPath")
        Documentpath = GetValue("Documentpath")
        ZipRueckgabePath = GetValue("ZipRueckgabePath")
        ReichZipDBPath = GetValue("ReichZipDBPath")
        NewsPath = GetValue("NewsPath")
        ServerIP = GetValue("ServerIP")
    End Sub

    ' ----------------------------------------------------------
    ' 3. Hilfsmethode – liefert "" wenn Key nicht existiert
    ' ----------------------------------------------------------
    Private Function GetValue(key As String) As String
        ' An unknown key returns "" instead of throwing, so callers cannot tell a missing key from
        ' an empty value.
        If _values.ContainsKey(key) Then
            Return _values(key)
        Else
            Return ""
        End If
    End Function


    ' ----------------------------------------------------------
    ' Feste Konstanten
    ' ----------------------------------------------------------
    Public Const XFelder As Long = 99
    Public Const YFelder As Long = 93

    ''' <summary>
    ''' 0.866 approximates the square root of 3 divided by 2, the height factor of a hexagon.
    ''' </summary>
    Public Const HeightFactor As Double = 0.866

    Public Const HexRad0 As Long = 32
    Public Const HexRad1 As Double = 32.5
    Public Const HexRad2 As Long = 33

    ''' <summary>
    ''' Each TriH value is the matching HexRad times HeightFactor: 32 × 0.866 = 27.712, 32.5 × 0.866
    ''' = 28.145, 33 × 0.866 = 28.578.
    ''' </summary>
    Public Const TriH0 As Double = 27.712
    Public Const TriH1 As Double = 28.145
    Public Const TriH2 As Double = 28.578

    Public Const HeadHeight As Long = 50


    ' ----------------------------------------------------------
    ' Pfade
    ' ----------------------------------------------------------
    Public Feindaufklaerungspath As String = "" 'wo abrufbare Feindaufklärungsmeldungen liegen
    Public FeinaufklaerungToOthers As String = "" 'wo Feindaufklärungsmeldungen anderer Reiche liegen
    Public mainDBpath As String = ""
    Public reichDBpath As String = "" 'DB für Einnahmeberechnung, Besitztümerübersicht, ...
    Public Bestiriumpath As String = "" 'Bestiarium Reichsarten nach außen
    Public Kartenpath As String = "" 'wo fertige PDF-Karten liegen
    Public Crossrefpath As String = "" 'wo Querverweise liegen
    Public SLpath As String = "" 'Allianzliste der Reiche
    Public Besiariumpath As String = "" 'Bestiarium intern im Moment noch "!Welt/Reiche/!Bestiarium"
    Public AIpath As String = "" 'Pfad des SEMP
    Public Zippath As String = "" 'Für zipfunktionen
    Public WELRIVIAPath As String = "" 'Your WELRIVIA.NET path
    Public TempPath As String = "" 'Temporäres zeug speichern für interne Arbeiten
    Public Documentpath As String = "" 'für zugriff auf geteilte dokumente aller spieldateien
    Public ZipRueckgabePath As String = "" 'standardrückgabe der shell Unzip bzw. gzip funktionen
    Public ReichZipDBPath As String = "" 'Reich.zip in dem die sdat.dat der Reichsdatenbank liegt
    Public NewsPath As String = "" 'Orderpfad für Newsticker
    Public ServerIP As String = "" 'IP des Servers (Für Check ob wir auf einem Testserver sind)

End Class
