Imports WELRIVIA.NET

Public Class DataTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for every test method, so World.Build runs before
    ''' each test.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub DatabossWritesARowBackToItsTable()
        Using boss As Databoss = DBConnection.getdata("Schatzkammer")
            boss.Table.Rows(0)("Reichschatz") = 4321
            boss.Update()
        End Using
        ' Reading through a second Databoss shows that Update wrote the value to the database, not
        ' just to the in-memory table.
        Using boss As Databoss = DBConnection.getdata("Schatzkammer")
            Assert.Equal(4321, CInt(boss.Table.Rows(0)("Reichschatz")))
        End Using
    End Sub

    <Fact>
    Public Sub TheDatabaseVersionIsReadAsTheTextItIsStoredAs()
        Dim db As New DBConnection()
        ' The version is stored and read back as the same string; the Finally block writes 3.1
        ' back whatever the assertion does.
        db.SetDBVersion("3.0")
        Try
            Assert.Equal("3.0", db.GetDBVersion())
        Finally
            db.SetDBVersion("3.1")
        End Try
    End Sub

    <Fact>
    Public Sub ArmamentOrderForANewCharacterFillsTheNextFreeCharsSlot()
        Dim orders As New ruestung_unitHelper With {.ruestung_unitDS = DBConnection.getdata("ruestung")}
        orders.saveToDS(New ruestungsunititem With {.beschriftung = "C9", .name_x = "Knappe", .GP_ges = 7, .GP_akt = 7, .gf = 27, .kf = 8, .nummer = 600})
        ' The dataset is reloaded before getlist, so the list is built from what saveToDS actually
        ' stored.
        orders.ruestung_unitDS = DBConnection.getdata("ruestung")
        orders.getlist()
        Dim order As ruestungsunititem = orders.list().Single(Function(o) o.name_x = "Knappe")

        Dim chars As New CharHelper With {.CharDS = New DBConnection().getChardata()}
        chars.saveNRChars(order)

        chars.CharDS = New DBConnection().getChardata()
        Dim knappe As charitem = chars.getRuestungChars(27, 8).Single(Function(c) c.spielername = "Knappe")
        ' The character gets 602, not the order's nummer 600, and takes its GP_ges of 7 from the
        ' order.
        Assert.Equal(602, knappe.nummer)
        Assert.Equal(7, knappe.gp_ges)
    End Sub

    <Fact>
    Public Sub MapLoadsAndSavesItsRoadsThroughTheIndexer()
        Dim karte As Databoss = DBConnection.getdata("Karte")
        Dim field As Mapitem = maphelper.Instance(karte)(10, 5)
        ' Roads can be read by Direction value or by the direction's abbreviation; both give 60
        ' for the east and west sides of field 10/5.
        Assert.Equal(60, field(Direction.O))
        Assert.Equal(60, field("W"))

        field("NO") = 30
        maphelper.Instance(karte).saveIteminDS(field, karte)
        Using reread As Databoss = DBConnection.getdataWithFilter("Karte", "WHERE x = 10 AND y = 5")
            ' After saving, NO reads back 30 from column Strasse_NO while Strasse_O keeps 60, so
            ' each direction is stored in its own column.
            Assert.Equal(30, CInt(reread.Table.Rows(0)("Strasse_NO")))
            Assert.Equal(60, CInt(reread.Table.Rows(0)("Strasse_O")))
        End Using
    End Sub
End Class
