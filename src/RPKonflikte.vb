' Loads a fresh Raumpunkte list into m_RPlist when the form opens and lists in Gemarke each key
' whose entry breaks a limit, then shows a red or green status. Choosing a key shows its RP values
' and splits its nummer into Einheiten. Choosing an entry there selects that unit through the main
' window's UnitGrids.
Imports System.Collections.Generic

Public Class RPKonflikte
    Private m_RPlist As New Dictionary(Of String, Raumpunkteitem)

    Private Sub RPKonflikte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim raumpunkteListe As New Raumpunkte
        Dim kvp As New KeyValuePair(Of String, Raumpunkteitem)
        raumpunkteListe.init()
        m_RPlist = raumpunkteListe.RPlist
        Gemarke.Items.Clear()
        Dim base As New Raumpunkteitem
        Dim fname As String
        Dim NoConflict As Boolean = True
        For Each kvp In m_RPlist
            base = New Raumpunkteitem
            base = kvp.Value
            fname = kvp.Key
            ' An entry is flagged if either test holds, e.g. RP 100001, or RPkapazitaet 5 with
            ' RPFracht 6.
            If base.RP > 100000 Or base.RPkapazitaet < base.RPFracht Then
                Gemarke.Items.Add(fname)
                NoConflict = False
            End If
        Next
        If Not NoConflict Then
            Gemarke.Enabled = True
            Status.Text = "Konflikte vorhanden !"
            Status.BackColor = Color.Red
        Else
            Gemarke.Enabled = False
            Status.Text = "keine Konflikte vorhanden"
            Status.BackColor = Color.Green
        End If

    End Sub

    Private Sub Gemarke_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gemarke.SelectedIndexChanged
        Dim base As New Raumpunkteitem
        Einheiten.Items.Clear()
        ' Gemarke only holds keys added from m_RPlist at load, so this lookup reads that same
        ' dictionary.
        base = m_RPlist.Item(Gemarke.Text)
        RP.Text = base.RP
        RP_fracht.Text = base.RPFracht
        RP_kapazitaet.Text = base.RPkapazitaet

        Dim einh() As String
        ' For example, "123#456" gives the entries "123" and "456", and an empty nummer gives one
        ' empty entry.
        einh = base.nummer.Split("#"c)
        For i As Integer = 0 To einh.Length - 1
            Einheiten.Items.Add(einh(i))
        Next
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Einheiten_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Einheiten.SelectedIndexChanged
        ' Entries shorter than three characters, including empty ones, select nothing.
        If Einheiten.Text.Length() < 3 Then Exit Sub
        Try
            ' If CInt cannot convert the text, the exception is caught below and shown as an error
            ' box.
            WELRIVIA_MAIN.GetInstance.UnitGrids.SelectAny(CInt(Einheiten.Text))
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung des Feldes 'Einheiten' in eine Zahl." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
