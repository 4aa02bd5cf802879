Imports System.IO
Imports WELRIVIA.NET

''' <summary>
''' A turn archive, written by the end of the turn's zipData, read back by the
''' Start window's buttons into the realm file of its month.
''' </summary>
Public Class ArchiveTests
    Implements IDisposable
    Private Const Realmfile As String = "_DATA/Zugdaten/1/Theostelos.mdb"
    Private Const Archive As String = "_DATA/Zip/Theostelos_1.zip"

    Private ReadOnly m_password As String

    Public Sub New()
        World.MainWindow()
        m_password = Start.password.Text
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Start.password.Text = m_password
    End Sub

    Private Shared ReadOnly Property Start As Start
        Get
            Return WELRIVIA.NET.My.MyProject.Forms.Start
        End Get
    End Property

    Private Shared Property Reichschatz As Integer
        Get
            Using boss As Databoss = DBConnection.getdata("Schatzkammer")
                Return CInt(boss.Table.Rows(0)("Reichschatz"))
            End Using
        End Get
        Set(ByVal value As Integer)
            Using boss As Databoss = DBConnection.getdata("Schatzkammer")
                boss.Table.Rows(0)("Reichschatz") = value
                boss.Update()
            End Using
        End Set
    End Property

    ''' <summary>
    ''' Archives the realm file after raising its treasury by 1, raises it by 1 more, then clicks
    ''' button, chooses the archive in its file dialog and answers the message boxes with answer.
    ''' Gives the treasury's rise kept in the realm file (1: the archived one) and the boxes' texts.
    ''' </summary>
    Private Shared Function ReadBack(ByVal button As Button, ByVal answer As DialogResult, ByRef texts As List(Of String)) As Integer
        Dim saved As Byte() = File.ReadAllBytes(Realmfile)
        Dim before As Integer = Reichschatz
        Try
            Reichschatz = before + 1
            World.Answering(Sub() Call New DBConnection().zipData(1, "Theostelos"), DialogResult.Yes)
            Reichschatz = before + 2
            Start.Show()
            texts = World.Answering(Sub() Choosing(Path.GetFullPath(Archive), AddressOf button.PerformClick), answer)
            Return Reichschatz - before
        Finally
            Start.Hide()
            File.WriteAllBytes(Realmfile, saved)
            File.Delete(Archive)
        End Try
    End Function

    ''' <summary>
    ''' Runs open and answers the file dialog it shows (Mono's DialogForm) with file.
    ''' </summary>
    Private Shared Sub Choosing(ByVal file As String, ByVal open As Action)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "DialogForm")
                                       If dlg Is Nothing Then Return
                                       timer.Stop()
                                       dlg.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                       CType(dlg.AcceptButton, Button).PerformClick()
                                   End Sub
            timer.Start()
            open()
        End Using
    End Sub

    <Fact>
    Public Sub CorrectedTurnReplacesTheRealmFile()
        Dim texts As List(Of String) = Nothing
        Assert.Equal(1, ReadBack(Start.btn_entpacken, DialogResult.Yes, texts))
        Assert.StartsWith("Hinweis: Die Datenbank für Zug :1", Assert.Single(texts))
    End Sub

    <Fact>
    Public Sub GameMasterUnpacksAPlayersTurnIntoTheRealmFile()
        Dim texts As List(Of String) = Nothing
        Start.password.Text = "SL_PASSWORT_PLATZHALTER"
        Assert.Equal(1, ReadBack(Start.btn_sl, DialogResult.Yes, texts))
        Assert.StartsWith("Hinweis: Die Datenbank für Zug :1", texts(0))
        Assert.Equal("Das Wasser wogt: Fertig", texts(1))
    End Sub

    <Fact>
    Public Sub TurnReadBackReplacesTheRealmFile()
        Dim texts As List(Of String) = Nothing
        Assert.Equal(1, ReadBack(Start.Button1, DialogResult.Yes, texts))
        Assert.StartsWith("Hinweis: Die Datenbank für Zug :1", texts(0))
        Assert.EndsWith(": Beendet", texts(1))
    End Sub

    <Fact>
    Public Sub AnsweringNoLeavesTheRealmFileAsItWas()
        Dim texts As List(Of String) = Nothing
        Start.password.Text = "SL_PASSWORT_PLATZHALTER"
        For Each button As Button In {Start.btn_entpacken, Start.btn_sl, Start.Button1}
            Assert.Equal(2, ReadBack(button, DialogResult.No, texts))
            Assert.StartsWith("Hinweis: Die Datenbank für Zug :1", texts(0))
        Next
    End Sub
End Class
