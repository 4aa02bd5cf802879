''' <summary>
''' Records a new construction order for one map field. Each build button sets the structure type
''' (with the chosen direction appended, except for the village), the build points and a cost from
''' unitCRHelper.getpreis, then calls save and closes the form. save runs checkReichsgebiet first,
''' which rejects the order when the field lies outside the own realm or the treasury is short.
''' Otherwise save passes a ruestungsbauwerkitem to RuestungsBauwerkListe.saveToDS. The form closes
''' even after a rejection, so that order is dropped.
''' </summary>
Public Class Ruestung_neuesBauwerk

    ''' <summary>
    ''' Set by the build buttons before save, because checkReichsgebiet reads m_kosten and save
    ''' copies both fields into the new item.
    ''' </summary>
    Private m_bp_neu As Integer = 0
    Private m_kosten As Integer = 0


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        tbBauwerkart.Text = "Wall_" & Richtung.Text
        m_bp_neu = 100
        m_kosten = unitCRHelper.getpreis("Wall")
        save()
        Me.Close()
    End Sub

    Private Sub Ruestung_neuesBauwerk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselects the first direction so the directional buttons have a direction to append
        ' even if the user picks none.
        Richtung.SelectedIndex = 0
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        tbBauwerkart.Text = "Strasse_" & Richtung.Text
        m_kosten = unitCRHelper.getpreis("Strasse")
        m_bp_neu = 60
        save()
        Me.Close()
    End Sub

    Private Sub btn_buildharbor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_buildharbor.Click
        tbBauwerkart.Text = "Kai_" & Richtung.Text
        m_kosten = unitCRHelper.getpreis("Kai")
        m_bp_neu = 60
        save()
        Me.Close()
    End Sub

    Private Sub btn_baueDorf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_baueDorf.Click
        tbBauwerkart.Text = "Dorf"
        m_bp_neu = 250
        m_kosten = unitCRHelper.getpreis("Burg")
        save()
        Me.Close()
    End Sub

    Private Sub btn_bauebruecke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bauebruecke.Click
        tbBauwerkart.Text = "Bruecke_" & Richtung.Text
        m_bp_neu = 60
        ' Bridges cost half the listed price, and CInt rounds halves to even: 75 / 2 = 37.5 gives
        ' 38, and 45 / 2 = 22.5 gives 22.
        m_kosten = CInt(unitCRHelper.getpreis("Bruecke") / 2)
        save()
        Me.Close()
    End Sub


    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub


    Private Function checkReichsgebiet() As Boolean
        Dim item As Mapitem = New Mapitem
        Dim rv As Boolean = True

        Dim gf, kf As Integer

        Try
            ' CInt throws on non-numeric text, which makes the check fail so that save stores
            ' nothing.
            GFKFHelper.GetXY(CInt(tbGf.Text), CInt(tbKF.Text), gf, kf)
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung der Felder 'tbGf' oder 'tbKF' in Zahlen." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        item = WELRIVIA_MAIN.GetInstance.m_mapHelper(gf, kf)

        ' Both checks always run, so the user can see both messages for one order.
        If item.Reich <> WELRIVIA_MAIN.GetInstance.ReichID Then
            MsgBox("Dort ist nicht ihr Reichsgebiet !", MsgBoxStyle.OkOnly, "Skandal !")
            rv = False
        End If

        ' A total equal to the treasury passes: with cost 100, spending 900 and treasury 950, the
        ' total of 1000 is rejected.
        If m_kosten + Ruestungsmain.GetInstance.GesamteAusgaben > Ruestungsmain.GetInstance.ReichsschatzAlt Then
            MsgBox("Soviel Geld habt ihr nicht mehr im Reichsschatz", MsgBoxStyle.OkOnly, "Staat pleite")
            rv = False
        End If

        Return rv

    End Function

    Private Sub save()


        If Not checkReichsgebiet() Then Exit Sub
        Try

            Dim bw As ruestungsbauwerkitem = New ruestungsbauwerkitem

            bw.art = tbBauwerkart.Text
            bw.BP_neu = m_bp_neu
            bw.BP_rep = 0
            bw.gf = CInt(tbGf.Text)
            bw.kf = CInt(tbKF.Text)
            bw.kosten = m_kosten

            Ruestungsmain.GetInstance.RuestungsBauwerkListe.saveToDS(bw)
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung der Felder 'tbGf' oder 'tbKF' in Zahlen." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
