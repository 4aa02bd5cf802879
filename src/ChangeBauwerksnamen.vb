''' <summary>
''' Dialog that edits a building item's name: on load the text box shows the item's current name. On
''' confirm, the item's GF and KF are turned into map coordinates, and the map item found there gets
''' the new name. That item is then written into the map data store before the dialog closes.
''' </summary>
Public Class ChangeBauwerksnamen
    Private ibi As New Bauwerksitem
    Public Sub New(ByVal bi As Bauwerksitem)
        MyBase.New()
        InitializeComponent()
        ibi = bi
    End Sub

    Private Sub btn_Bauwerk_reparieren_Click(sender As Object, e As EventArgs) Handles btn_Bauwerk_reparieren.Click
        Dim x, y As Integer
        Dim it As New Mapitem
        GFKFHelper.GetXY(ibi.GF, ibi.KF, x, y)
        it = WELRIVIA_MAIN.GetInstance().m_mapHelper(x, y)
        it.Bauwerknamen = namen.Text

        WELRIVIA_MAIN.GetInstance().m_mapHelper.saveIteminDS(it, WELRIVIA_MAIN.GetInstance().m_DS_Karte)     ' in Datenspeiche intem eintragen
        Close()
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Close()
    End Sub

    Private Sub ChangeBauwerksnamen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        namen.Text = ibi.Bauwerksname
    End Sub
End Class
