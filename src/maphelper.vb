' Builds and caches the in-memory hex map. A single shared maphelper holds a dictionary from
' MapCoord to Mapitem, filled at construction either from a binary cache file next to the map file
' or from the rows of the Databoss table. The table is read when the cache is missing, older than
' the map file or unreadable, and the freshly built dictionary is then written back as the new
' cache. MapFieldIndex resolves column positions once so the row loop avoids repeated name
' lookups, and MapCacheBinder limits which types the cache may deserialize into. Other methods
' scan the Databoss table directly to list a realm's Ruestort entries and damaged structures, and
' saveIteminDS copies one edited Mapitem back into its table row.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Public Class maphelper


#Region "esspn geodaten"
    Const XFelder As Long = 103
    Const YFelder As Long = 93
#End Region
    ''' <summary>
    ''' Keyed by a MapCoord built from the x and y columns. The indexer assignments replace on a
    ''' duplicate key, so a coordinate appearing twice in the table keeps the later row. A
    ''' successful cache load replaces the whole dictionary object.
    ''' </summary>
    Public m_fields As Dictionary(Of MapCoord, Mapitem)

#Region "map-cache zum hsp"
    ''' <summary>
    ''' Holds the ordinal of every column Init reads, looked up by name once per load. A column
    ''' missing from the table makes Columns(name) return Nothing, so the constructor fails with a
    ''' NullReferenceException before any row is processed.
    ''' </summary>
    Private Structure MapFieldIndex
        ' static Indexliste
        Public X As Integer
        Public Y As Integer
        Public gf As Integer
        Public kf As Integer
        Public Gelaendetyp As Integer
        Public Reich As Integer
        Public Ruestort As Integer
        Public Baupunkte As Integer
        Public Bauwerknamen As Integer
        Public Strasse_W As Integer
        Public Strasse_NW As Integer
        Public Strasse_SW As Integer
        Public Strasse_SO As Integer
        Public Strasse_O As Integer
        Public Strasse_NO As Integer
        Public Bruecke_W As Integer
        Public Bruecke_NW As Integer
        Public Bruecke_SW As Integer
        Public Bruecke_SO As Integer
        Public Bruecke_O As Integer
        Public Bruecke_NO As Integer
        Public fluss_w As Integer
        Public fluss_nw As Integer
        Public fluss_sw As Integer
        Public fluss_so As Integer
        Public fluss_o As Integer
        Public fluss_no As Integer
        Public wall_w As Integer
        Public wall_nw As Integer
        Public wall_sw As Integer
        Public wall_so As Integer
        Public wall_o As Integer
        Public wall_no As Integer
        Public Kai_w As Integer
        Public Kai_nw As Integer
        Public Kai_sw As Integer
        Public Kai_so As Integer
        Public Kai_o As Integer
        Public Kai_no As Integer
        Public Kreatur_eigen As Integer
        Public Kreatur_feind As Integer
        Public Kreatur_freund As Integer
        Public Krieger_eigen As Integer
        Public Krieger_feind As Integer
        Public Krieger_freund As Integer
        Public reiter_eigene As Integer
        Public reiter_feind As Integer
        Public reiter_freund As Integer
        Public schiffe_eigene As Integer
        Public schiffe_feind As Integer
        Public schiffe_freund As Integer
        Public zauberer_eigene As Integer
        Public zauberer_feind As Integer
        Public zauberer_freund As Integer
        Public char_eigene As Integer
        Public char_feind As Integer
        Public char_freund As Integer
        Public gepluendert As Integer
        Public Sub New(ByVal table As DataTable)
            X = table.Columns("x").Ordinal
            Y = table.Columns("y").Ordinal
            gf = table.Columns("gf").Ordinal
            kf = table.Columns("kf").Ordinal
            Gelaendetyp = table.Columns("Gelaendetyp").Ordinal
            Reich = table.Columns("Reich").Ordinal
            Ruestort = table.Columns("Ruestort").Ordinal
            Baupunkte = table.Columns("Baupunkte").Ordinal
            Bauwerknamen = table.Columns("Bauwerknamen").Ordinal
            Strasse_W = table.Columns("Strasse_W").Ordinal
            Strasse_NW = table.Columns("Strasse_NW").Ordinal
            Strasse_SW = table.Columns("Strasse_SW").Ordinal
            Strasse_SO = table.Columns("Strasse_SO").Ordinal
            Strasse_O = table.Columns("Strasse_O").Ordinal
            Strasse_NO = table.Columns("Strasse_NO").Ordinal
            Bruecke_W = table.Columns("Bruecke_W").Ordinal
            Bruecke_NW = table.Columns("Bruecke_NW").Ordinal
            Bruecke_SW = table.Columns("Bruecke_SW").Ordinal
            Bruecke_SO = table.Columns("Bruecke_SO").Ordinal
            Bruecke_O = table.Columns("Bruecke_O").Ordinal
            Bruecke_NO = table.Columns("Bruecke_NO").Ordinal
            fluss_w = table.Columns("fluss_w").Ordinal
            fluss_nw = table.Columns("fluss_nw").Ordinal
            fluss_sw = table.Columns("fluss_sw").Ordinal
            fluss_so = table.Columns("fluss_so").Ordinal
            fluss_o = table.Columns("fluss_o").Ordinal
            fluss_no = table.Columns("fluss_no").Ordinal
            wall_w = table.Columns("wall_w").Ordinal
            wall_nw = table.Columns("wall_nw").Ordinal
            wall_sw = table.Columns("wall_sw").Ordinal
            wall_so = table.Columns("wall_so").Ordinal
            wall_o = table.Columns("wall_o").Ordinal
            wall_no = table.Columns("wall_no").Ordinal
            Kai_w = table.Columns("Kai_w").Ordinal
            Kai_nw = table.Columns("Kai_nw").Ordinal
            Kai_sw = table.Columns("Kai_sw").Ordinal
            Kai_so = table.Columns("Kai_so").Ordinal
            Kai_o = table.Columns("Kai_o").Ordinal
            Kai_no = table.Columns("Kai_no").Ordinal
            Kreatur_eigen = table.Columns("Kreatur_eigen").Ordinal
            Kreatur_feind = table.Columns("Kreatur_feind").Ordinal
            Kreatur_freund = table.Columns("Kreatur_freund").Ordinal
            Krieger_eigen = table.Columns("Krieger_eigen").Ordinal
            Krieger_feind = table.Columns("Krieger_feind").Ordinal
            Krieger_freund = table.Columns("Krieger_freund").Ordinal
            reiter_eigene = table.Columns("reiter_eigene").Ordinal
            reiter_feind = table.Columns("reiter_feind").Ordinal
            reiter_freund = table.Columns("reiter_freund").Ordinal
            schiffe_eigene = table.Columns("schiffe_eigene").Ordinal
            schiffe_feind = table.Columns("schiffe_feind").Ordinal
            schiffe_freund = table.Columns("schiffe_freund").Ordinal
            zauberer_eigene = table.Columns("zauberer_eigene").Ordinal
            zauberer_feind = table.Columns("zauberer_feind").Ordinal
            zauberer_freund = table.Columns("zauberer_freund").Ordinal
            char_eigene = table.Columns("char_eigene").Ordinal
            char_feind = table.Columns("char_feind").Ordinal
            char_freund = table.Columns("char_freund").Ordinal
            gepluendert = table.Columns("gepluendert").Ordinal
        End Sub
    End Structure

    ' Laesst beim Laden des Caches nur die erwarteten Typen zu
    Private Class MapCacheBinder
        Inherits SerializationBinder

        ''' <summary>
        ''' BinaryFormatter calls this for every type named in the stream. GetType with False
        ''' returns Nothing for an unresolvable name, and both that case and a disallowed type end
        ''' deserialization with a SerializationException, which the Catch in Laden turns into a
        ''' rebuild from the table.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
            If t Is Nothing OrElse Not IsAllowed(t) Then
                Throw New SerializationException("Unerwarteter Typ im Karten-Cache: " & typeName)
            End If
            Return t
        End Function

        ''' <summary>
        ''' Recursive whitelist: arrays are judged by their element type, and generic types from
        ''' System.Collections.Generic by every type argument. For example Dictionary(Of MapCoord,
        ''' Mapitem) passes when MapCoord and Mapitem both come from this assembly. A generic from
        ''' another namespace, or a framework class outside the listed simple types, is rejected.
        ''' </summary>
        Private Shared Function IsAllowed(ByVal t As Type) As Boolean
            If t.IsArray Then Return IsAllowed(t.GetElementType())
            If t.Assembly Is GetType(maphelper).Assembly Then Return True
            If t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(DateTime) Then Return True
            If t.IsGenericType AndAlso t.Namespace = "System.Collections.Generic" Then
                For Each arg As Type In t.GetGenericArguments()
                    If Not IsAllowed(arg) Then Return False
                Next
                Return True
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Order matters: the cache is tried first, and only an empty dictionary afterwards leads to
    ''' reading the table and rewriting the cache. The dictionary is empty after no cache, an
    ''' expired cache, a failed load, or a cached empty map.
    ''' </summary>
    Public Sub Init(ByVal ds As Databoss)

        Laden()

        If m_fields.Count > 0 Then
            ' Map already loaded
            Return
        End If

        ' Perf-Problem: Beim Laden aus der Datenbank wird dauernd der Index über die Feldnamen ermittelt
        ' Lieber einmal die Suche auf Indexebene durchführen
        Dim tabelle As DataTable = ds.Table
        Dim ix As New MapFieldIndex(tabelle)

        For Each row As DataRow In tabelle.Rows
            ' x and y form both the dictionary key and the basis for the drawing position, and are
            ' also stored on the item.
            Dim x As Integer = row.Item(ix.X)
            Dim y As Integer = row.Item(ix.Y)
            Dim d As Integer
            ' The parity test gives even rows (y And 1 = 0) an extra offset of 29, so even and odd
            ' rows are shifted against each other by half a step.
            If (y And 1) = 0 Then
                d = 29
            Else
                d = 0
            End If
            Dim newField As New Mapitem
            ' Worked example: x=2, y=0 gives d=29 and fx = 29+29+2*2*29 = 174, while x=2, y=1
            ' gives d=0 and fx = 145. Rows step 1.5*33 = 49.5 apart, so y=1 gives fy = 83+49.5 =
            ' 132.5 before conversion to the type of fy.
            newField.fx = d + 29 + x * 2 * 29
            newField.fy = 83 + y * 1.5 * 33

            ' Values arrive from row.Item as Object and are converted implicitly to the Mapitem
            ' member types.
            newField.gf = row.Item(ix.gf)
            newField.kf = row.Item(ix.kf)
            newField.X = x
            newField.Y = y
            newField.GelaendeTyp = row.Item(ix.Gelaendetyp)

            newField.Reich = row.Item(ix.Reich)
            newField.Ruestort = row.Item(ix.Ruestort)
            newField.Baupunkte = row.Item(ix.Baupunkte)
            newField.Bauwerknamen = row.Item(ix.Bauwerknamen)

            newField.Kreatur_eigen = row.Item(ix.Kreatur_eigen)
            newField.Kreatur_feind = row.Item(ix.Kreatur_feind)
            newField.Kreatur_freund = row.Item(ix.Kreatur_freund)
            newField.Krieger_eigen = row.Item(ix.Krieger_eigen)
            newField.Krieger_feind = row.Item(ix.Krieger_feind)
            newField.Krieger_freund = row.Item(ix.Krieger_freund)
            newField.reiter_eigen = row.Item(ix.reiter_eigene)
            newField.reiter_feind = row.Item(ix.reiter_feind)
            newField.reiter_freund = row.Item(ix.reiter_freund)
            newField.schiffe_eigen = row.Item(ix.schiffe_eigene)
            newField.schiffe_feind = row.Item(ix.schiffe_feind)
            newField.schiffe_freund = row.Item(ix.schiffe_freund)
            newField.zauberer_eigen = row.Item(ix.zauberer_eigene)
            newField.zauberer_feind = row.Item(ix.zauberer_feind)
            newField.zauberer_freund = row.Item(ix.zauberer_freund)
            newField.char_eigen = row.Item(ix.char_eigene)
            newField.char_feind = row.Item(ix.char_feind)
            newField.char_freund = row.Item(ix.char_freund)
            ' gepluendert is the only column checked for DBNull here; a null becomes 0.
            newField.gepluendert = If(row.IsNull(ix.gepluendert), 0, row.Item(ix.gepluendert))

            With newField
                ' The default indexer of Mapitem carries the Strasse values, matching how
                ' saveIteminDS writes them back with mi(Direction.x).
                newField(Direction.W) = row.Item(ix.Strasse_W)
                newField(Direction.NW) = row.Item(ix.Strasse_NW)
                newField(Direction.SW) = row.Item(ix.Strasse_SW)
                newField(Direction.SO) = row.Item(ix.Strasse_SO)
                newField(Direction.O) = row.Item(ix.Strasse_O)
                newField(Direction.NO) = row.Item(ix.Strasse_NO)

                .Bruecke(Direction.W) = row.Item(ix.Bruecke_W)
                .Bruecke(Direction.NW) = row.Item(ix.Bruecke_NW)
                .Bruecke(Direction.SW) = row.Item(ix.Bruecke_SW)
                .Bruecke(Direction.SO) = row.Item(ix.Bruecke_SO)
                .Bruecke(Direction.O) = row.Item(ix.Bruecke_O)
                .Bruecke(Direction.NO) = row.Item(ix.Bruecke_NO)

                .Fluss(Direction.W) = row.Item(ix.fluss_w)
                .Fluss(Direction.NW) = row.Item(ix.fluss_nw)
                .Fluss(Direction.SW) = row.Item(ix.fluss_sw)
                .Fluss(Direction.SO) = row.Item(ix.fluss_so)
                .Fluss(Direction.O) = row.Item(ix.fluss_o)
                .Fluss(Direction.NO) = row.Item(ix.fluss_no)

                .Wall(Direction.W) = row.Item(ix.wall_w)
                .Wall(Direction.NW) = row.Item(ix.wall_nw)
                .Wall(Direction.SW) = row.Item(ix.wall_sw)
                .Wall(Direction.SO) = row.Item(ix.wall_so)
                .Wall(Direction.O) = row.Item(ix.wall_o)
                .Wall(Direction.NO) = row.Item(ix.wall_no)

                .Kai(Direction.W) = row.Item(ix.Kai_w)
                .Kai(Direction.NW) = row.Item(ix.Kai_nw)
                .Kai(Direction.SW) = row.Item(ix.Kai_sw)
                .Kai(Direction.SO) = row.Item(ix.Kai_so)
                .Kai(Direction.O) = row.Item(ix.Kai_o)
                .Kai(Direction.NO) = row.Item(ix.Kai_no)
            End With
            m_fields(New MapCoord(x, y)) = newField
        Next

        ' Runs only after a rebuild from the table, so the cache mirrors the latest table load. An
        ' IO failure here is not caught and propagates out of Init and the constructor.
        Speichern()


    End Sub

    ''' <summary>
    ''' Places mapdata.dat in the same directory as the map file named by Kartenpath.
    ''' </summary>
    Public Function GetCacheFilePath() As String
        Dim p As String = myConstants.Instance.Kartenpath
        p = Path.GetDirectoryName(p)
        Return Path.Combine(p, "mapdata.dat")
    End Function


    ''' <summary>
    ''' The cache counts as current only when it exists and its last write time is not earlier than
    ''' that of the map file.
    ''' </summary>
    Public Function CacheIsExpired() As Boolean
        Dim cachePath As String = GetCacheFilePath()
        If Not File.Exists(cachePath) Then
            Return True
        End If

        Dim cacheTime As DateTime = File.GetLastWriteTime(cachePath)
        Dim mapFileTime As DateTime = File.GetLastWriteTime(myConstants.Instance.Kartenpath)
        If mapFileTime > cacheTime Then
            ' Map-file has changed, reload & create new Cache
            Return True
        End If

        Return False
    End Function
#End Region

    ''' <summary>
    ''' Leaves m_fields untouched when the cache is expired or loading throws. Init then sees the
    ''' empty dictionary from the constructor and rebuilds from the table.
    ''' </summary>
    Public Sub Laden()

        Try
            Dim cachePath As String = Me.GetCacheFilePath()
            If CacheIsExpired() Then
                Return
            End If

            Dim bf As New BinaryFormatter()
            ' Setting the binder before Deserialize is what restricts the stream to the types
            ' IsAllowed accepts.
            bf.Binder = New MapCacheBinder()

            ' ReadAllBytes reads and closes the file before deserialization starts.
            Dim bs() As Byte = IO.File.ReadAllBytes(cachePath)
            Using ms As New MemoryStream(bs)
                ' DirectCast needs the root object in the stream to be this dictionary type.
                ' Anything else throws and is swallowed by the Catch below.
                m_fields = DirectCast(bf.Deserialize(ms), Dictionary(Of MapCoord, Mapitem))
            End Using
        Catch
            ' Cache-Laden kann gefahrlos fehlschlagen. Wir schlucken die Fehler einfach
        End Try

    End Sub
    ''' <summary>
    ''' Serializes into a MemoryStream, then writes all bytes in one call, replacing any existing
    ''' cache file. No binder is involved on the writing side.
    ''' </summary>
    Public Sub Speichern()
        Dim cachePath As String = Me.GetCacheFilePath()

        Dim bs() As Byte
        Dim bf As New BinaryFormatter()
        Using ms As New MemoryStream()
            bf.Serialize(ms, Me.m_fields)
            bs = ms.ToArray()
        End Using

        IO.File.WriteAllBytes(cachePath, bs)

    End Sub


#Region "inits"
    Private Shared _instance As maphelper
    ''' <summary>
    ''' Created lazily on the first call. The Databoss argument is used only then, and later calls
    ''' return the same object whatever ds they pass.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal ds As Databoss) As maphelper
        Get
            If _instance Is Nothing Then
                _instance = New maphelper(ds)
            End If
            Return _instance
        End Get
    End Property
    ''' <summary>
    ''' Fields and GetItem read _instance directly, so Instance must have run first. GetItem uses
    ''' the dictionary indexer and throws KeyNotFoundException for an unknown coordinate, whereas
    ''' the default properties return Nothing.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As Dictionary(Of MapCoord, Mapitem)
        Get
            Return _instance.m_fields
        End Get
    End Property
    Public Shared Function GetItem(ByVal coord As MapCoord) As Mapitem
        Return _instance.m_fields(coord)
    End Function

    ''' <summary>
    ''' Private so that construction goes through Instance. m_fields must exist before Init, because
    ''' Laden may leave it unchanged and Init then reads its Count.
    ''' </summary>
    Private Sub New(ByVal ds As Databoss)
        m_fields = New Dictionary(Of MapCoord, Mapitem)
        Init(ds)
    End Sub

#End Region
    ''' <summary>
    ''' Lookups return Nothing for a coordinate not in the dictionary. The setter adds or replaces
    ''' the entry in memory only, touching neither the cache file nor the table.
    ''' </summary>
    Default Public Property MapItem(ByVal x As Integer, ByVal y As Integer) As Mapitem
        Get
            Dim result As Mapitem = Nothing
            m_fields.TryGetValue(New MapCoord(x, y), result)
            Return result
        End Get
        Set(ByVal value As Mapitem)
            m_fields(New MapCoord(x, y)) = value
        End Set
    End Property
    Default Public ReadOnly Property MapItem(ByVal coord As MapCoord) As Mapitem
        Get
            Dim result As Mapitem = Nothing
            m_fields.TryGetValue(coord, result)
            Return result
        End Get
    End Property
    ''' <summary>
    ''' Same lookup as above, with the key built by the MapCoord(String) constructor.
    ''' </summary>
    Default Public Property MapItem(ByVal key As String) As Mapitem
        Get
            Dim result As Mapitem = Nothing
            m_fields.TryGetValue(New MapCoord(key), result)
            Return result
        End Get
        Set(ByVal value As Mapitem)
            m_fields(New MapCoord(key)) = value
        End Set
    End Property

    ''' <summary>
    ''' Reads straight from the Databoss table rather than m_fields, so edits made only through the
    ''' MapItem setters are not seen here.
    ''' </summary>
    Public Function GetRuestortList(ByVal reichID As Integer, ByVal ds As Databoss) As List(Of Bauwerksitem)
        Dim liste As New List(Of Bauwerksitem)
        Dim t As Bauwerksitem
        For Each row As DataRow In ds.Table.Rows
            ' The Else belongs to the realm test. The realm's own rows are added only with
            ' Ruestort > 0, and rows of any other realm are added only for the single field gf
            ' 806, kf 27, which the German comment marks as a destroyed Ruestort. VB And does not
            ' short-circuit, so both CInt conversions always run.
            If CInt(row("Reich")) = reichID Then
                If CInt(row("Ruestort")) > 0 Then
                    t = New Bauwerksitem
                    With t
                        .Bauwerksart = RuestortHelper.getRuestortname(CInt(row("Ruestort")))
                        .Bauwerksname = CStr(row("Bauwerknamen"))
                        .BP = CInt(row("Baupunkte"))
                        .BP_max = RuestortHelper.getBP_max(CInt(row("Ruestort")))
                        .GF = CInt(row("gf"))
                        .KF = CInt(row("kf"))
                    End With
                    liste.Add(t)
                End If
            Else
                'Zerstörter Rüstort !!!
                If CInt(row("gf")) = 806 And CInt(row("kf")) = 27 Then
                    t = New Bauwerksitem
                    With t
                        .Bauwerksart = RuestortHelper.getRuestortname(CInt(row("Ruestort")))
                        .Bauwerksname = CStr(row("Bauwerknamen"))
                        .BP = CInt(row("Baupunkte"))
                        .BP_max = RuestortHelper.getBP_max(CInt(row("Ruestort")))
                        .GF = CInt(row("gf"))
                        .KF = CInt(row("kf"))
                    End With
                    liste.Add(t)
                End If
            End If
        Next

        Return liste
    End Function

    ''' <summary>
    ''' Lists the structures of the realm that exist but are below full strength. Walls count at
    ''' values 1 to 99 against a maximum of 100, Kai, Strasse and Bruecke entries at 1 to 59 against
    ''' 60, and a Ruestort when its Baupunkte are below RuestortHelper.getBP_max. For example
    ''' Wall_NW = 40 adds an item named Wall_NW with BP 40 and BP_max 100, while 0 or 100 adds
    ''' nothing. Within a row the order is walls, Kai, Strasse, Bruecke, then Ruestort.
    ''' </summary>
    Public Function GetDMGBWList(ByVal reichID As Integer, ByVal ds As Databoss) As List(Of Bauwerksitem)
        Dim liste As New List(Of Bauwerksitem)
        Dim t As Bauwerksitem
        For Each row As DataRow In ds.Table.Rows
            If CInt(row("Reich")) = reichID Then

                ' These column names differ in case from those used in Init. DataRow lookup by
                ' name falls back to a case-insensitive match, so both spellings reach the same
                ' column as long as only one column matches when case is ignored.
                If CInt(row("Wall_NW")) > 0 And CInt(row("Wall_NW")) < 100 Then
                    Me.setBWitem("Wall_NW", CInt(row("Wall_NW")), 100, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Wall_W")) > 0 And CInt(row("Wall_W")) < 100 Then
                    Me.setBWitem("Wall_W", CInt(row("Wall_W")), 100, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Wall_SW")) > 0 And CInt(row("Wall_SW")) < 100 Then
                    Me.setBWitem("Wall_SW", CInt(row("Wall_SW")), 100, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Wall_SO")) > 0 And CInt(row("Wall_SO")) < 100 Then
                    Me.setBWitem("Wall_SO", CInt(row("Wall_SO")), 100, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Wall_O")) > 0 And CInt(row("Wall_O")) < 100 Then
                    Me.setBWitem("Wall_O", CInt(row("Wall_O")), 100, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Wall_NO")) > 0 And CInt(row("Wall_NO")) < 100 Then
                    Me.setBWitem("Wall_NO", CInt(row("Wall_NO")), 100, CInt(row("gf")), CInt(row("kf")), liste)
                End If


                If CInt(row("Kai_NW")) > 0 And CInt(row("Kai_NW")) < 60 Then
                    Me.setBWitem("Kai_NW", CInt(row("Kai_NW")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Kai_W")) > 0 And CInt(row("Kai_W")) < 60 Then
                    Me.setBWitem("Kai_W", CInt(row("Kai_W")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Kai_SW")) > 0 And CInt(row("Kai_SW")) < 60 Then
                    Me.setBWitem("Kai_SW", CInt(row("Kai_SW")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Kai_SO")) > 0 And CInt(row("Kai_SO")) < 60 Then
                    Me.setBWitem("Kai_SO", CInt(row("Kai_SO")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Kai_O")) > 0 And CInt(row("Kai_O")) < 60 Then
                    Me.setBWitem("Kai_O", CInt(row("Kai_O")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Kai_NO")) > 0 And CInt(row("Kai_NO")) < 60 Then
                    Me.setBWitem("Kai_NO", CInt(row("Kai_NO")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If


                If CInt(row("Strasse_NW")) > 0 And CInt(row("Strasse_NW")) < 60 Then
                    Me.setBWitem("Strasse_NW", CInt(row("Strasse_NW")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Strasse_W")) > 0 And CInt(row("Strasse_W")) < 60 Then
                    Me.setBWitem("Strasse_W", CInt(row("Strasse_W")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Strasse_SW")) > 0 And CInt(row("Strasse_SW")) < 60 Then
                    Me.setBWitem("Strasse_SW", CInt(row("Strasse_SW")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Strasse_SO")) > 0 And CInt(row("Strasse_SO")) < 60 Then
                    Me.setBWitem("Strasse_SO", CInt(row("Strasse_SO")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Strasse_O")) > 0 And CInt(row("Strasse_O")) < 60 Then
                    Me.setBWitem("Strasse_O", CInt(row("Strasse_O")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Strasse_NO")) > 0 And CInt(row("Strasse_NO")) < 60 Then
                    Me.setBWitem("Strasse_NO", CInt(row("Strasse_NO")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If


                If CInt(row("Bruecke_NW")) > 0 And CInt(row("Bruecke_NW")) < 60 Then
                    Me.setBWitem("Bruecke_NW", CInt(row("Bruecke_NW")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Bruecke_W")) > 0 And CInt(row("Bruecke_W")) < 60 Then
                    Me.setBWitem("Bruecke_W", CInt(row("Bruecke_W")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Bruecke_SW")) > 0 And CInt(row("Bruecke_SW")) < 60 Then
                    Me.setBWitem("Bruecke_SW", CInt(row("Bruecke_SW")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Bruecke_SO")) > 0 And CInt(row("Bruecke_SO")) < 60 Then
                    Me.setBWitem("Bruecke_SO", CInt(row("Bruecke_SO")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Bruecke_O")) > 0 And CInt(row("Bruecke_O")) < 60 Then
                    Me.setBWitem("Bruecke_O", CInt(row("Bruecke_O")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If
                If CInt(row("Bruecke_NO")) > 0 And CInt(row("Bruecke_NO")) < 60 Then
                    Me.setBWitem("Bruecke_NO", CInt(row("Bruecke_NO")), 60, CInt(row("gf")), CInt(row("kf")), liste)
                End If

                ' Uses the same name and Baupunkte fields as GetRuestortList, but only for the
                ' realm's own rows still short of getBP_max.
                If CInt(row("Ruestort")) > 0 Then
                    If CInt(row("Baupunkte")) < RuestortHelper.getBP_max(CInt(row("Ruestort"))) Then
                        t = New Bauwerksitem
                        With t
                            .Bauwerksart = RuestortHelper.getRuestortname(CInt(row("Ruestort")))
                            .Bauwerksname = CStr(row("Bauwerknamen"))
                            .BP = CInt(row("Baupunkte"))
                            .BP_max = RuestortHelper.getBP_max(CInt(row("Ruestort")))
                            .GF = CInt(row("gf"))
                            .KF = CInt(row("kf"))
                        End With
                        liste.Add(t)
                    End If
                End If

            End If
        Next

        Return liste
    End Function

    ''' <summary>
    ''' The column name given as text serves as both Bauwerksart and Bauwerksname of the new item.
    ''' </summary>
    Private Sub setBWitem(ByVal text As String, ByVal bp As Integer, ByVal bp_max As Integer, ByVal gf As Integer, ByVal kf As Integer, ByRef ilist As List(Of Bauwerksitem))
        Dim t As New Bauwerksitem
        t.Bauwerksart = text
        t.Bauwerksname = text
        t.BP = bp
        t.BP_max = bp_max
        t.GF = gf
        t.KF = kf
        ilist.Add(t)
    End Sub

    ''' <summary>
    ''' Finds by linear scan the row in the Karte table whose x and y match the item, copies
    ''' terrain, ownership, structure and gepluendert values into it, and stops at the first match.
    ''' The Kreatur, Krieger, reiter, schiffe, zauberer and char counts that Init reads are not
    ''' written here, nor are fx and fy.
    ''' </summary>
    Public Sub saveIteminDS(ByVal mi As Mapitem, ByRef ds As Databoss)

        For Each row As DataRow In ds.Tables("Karte").Rows
            If CInt(row("x")) = mi.X And CInt(row("y")) = mi.Y Then
                row("gf") = mi.gf
                row("kf") = mi.kf
                row("x") = mi.X
                row("y") = mi.Y
                row("Gelaendetyp") = mi.GelaendeTyp


                row("Reich") = mi.Reich
                row("Ruestort") = mi.Ruestort
                row("Baupunkte") = mi.Baupunkte
                row("Bauwerknamen") = mi.Bauwerknamen

                ' mi(Direction.x) is the default indexer of Mapitem, which holds the Strasse
                ' values.
                row("Strasse_W") = mi(Direction.W)
                row("Strasse_NW") = mi(Direction.NW)
                row("Strasse_SW") = mi(Direction.SW)
                row("Strasse_SO") = mi(Direction.SO)
                row("Strasse_O") = mi(Direction.O)
                row("Strasse_NO") = mi(Direction.NO)

                row("Bruecke_W") = mi.Bruecke(Direction.W)
                row("Bruecke_NW") = mi.Bruecke(Direction.NW)
                row("Bruecke_SW") = mi.Bruecke(Direction.SW)
                row("Bruecke_SO") = mi.Bruecke(Direction.SO)
                row("Bruecke_O") = mi.Bruecke(Direction.O)
                row("Bruecke_NO") = mi.Bruecke(Direction.NO)

                row("fluss_w") = mi.Fluss(Direction.W)
                row("fluss_nw") = mi.Fluss(Direction.NW)
                row("fluss_sw") = mi.Fluss(Direction.SW)
                row("fluss_so") = mi.Fluss(Direction.SO)
                row("fluss_o") = mi.Fluss(Direction.O)
                row("fluss_no") = mi.Fluss(Direction.NO)

                row("wall_w") = mi.Wall(Direction.W)
                row("wall_nw") = mi.Wall(Direction.NW)
                row("wall_sw") = mi.Wall(Direction.SW)
                row("wall_so") = mi.Wall(Direction.SO)
                row("wall_o") = mi.Wall(Direction.O)
                row("wall_no") = mi.Wall(Direction.NO)

                row("Kai_w") = mi.Kai(Direction.W)
                row("Kai_nw") = mi.Kai(Direction.NW)
                row("Kai_sw") = mi.Kai(Direction.SW)
                row("Kai_so") = mi.Kai(Direction.SO)
                row("Kai_o") = mi.Kai(Direction.O)
                row("Kai_no") = mi.Kai(Direction.NO)

                row("gepluendert") = mi.gepluendert

                Exit For
            End If
        Next
        ' Called once after the scan, whether or not a row matched.
        ds.Update()
    End Sub

End Class
