''' <summary>
''' Shows a creature catalogue: on load it lists every "Kreaturenname" from the "bestiarium" data in
''' row order, and choosing a name fills the form's text fields and picture from the row at the same
''' index.
''' </summary>
Public Class Bestiarium
    Private ds As Databoss
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
    Private appConstants As myConstants = myConstants.Instance

    Private Sub Bestiarium_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ds is kept for the form's lifetime because the selection handler reads its rows by
        ' index.
        ds = DBConnection.getdata("bestiarium")
        Me.lst_Kreaturenname.Items.Clear()
        Dim dr As DataRow

        For Each dr In ds.Table.Rows
            Me.lst_Kreaturenname.Items.Add(dr("Kreaturenname"))
        Next

        ' Setting index 0 raises SelectedIndexChanged, so the first creature's details appear at
        ' once; an empty table makes this assignment throw.
        Me.lst_Kreaturenname.SelectedIndex = 0   'Select First Item


    End Sub

    Private Sub lst_Kreaturenname_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_Kreaturenname.SelectedIndexChanged

        Dim dr As DataRow
        ' The list index equals the row index only because the load handler added names in row
        ' order.
        dr = ds.Table.Rows(lst_Kreaturenname.SelectedIndex) 'Gib das ausgewählte Element an

        Me.Beschreibung1.Text = dr("Beschreibung1").ToString
        Me.Beschreibung2.Text = dr("Beschreibung2").ToString
        Me.Beschreibung3.Text = dr("Beschreibung3").ToString
        Me.Beschreibung4.Text = dr("Beschreibung4").ToString
        Me.Waffengattung.Text = dr("Waffengattung").ToString
        Me.GP.Text = dr("GP").ToString
        Me.HF.Text = dr("HF").ToString
        Me.staerke.Text = dr("Stärke").ToString
        Me.bp.Text = dr("BP").ToString


        ' An IMG value of "Wolf" loads Bestiriumpath & "Wolf.jpg", so Bestiriumpath must already
        ' end with a path separator.
        Me.PictureBox.ImageLocation = appConstants.Bestiriumpath & dr("IMG").ToString & ".jpg"

    End Sub


End Class
