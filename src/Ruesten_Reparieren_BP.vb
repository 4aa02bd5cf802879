''' <summary>
''' A form that shows a structure's type, gf, kf and its current and maximum points, and lets the
''' user enter how many points to repair. It checks the entry as it is typed. Each repair point
''' costs 50, and the entry is reset to 0 when that cost would exceed the treasury. The entry is
''' also capped so that current plus repaired points stay within the maximum. Confirming builds an
''' item with that cost, passes it to the list on the shared Ruestungsmain instance, and closes the
''' form.
''' </summary>
Public Class Ruesten_Reparieren_BP
    Private m_Bauwerksart As String
    Private m_GF As Integer
    Private m_kf As Integer
    Private m_BP_act As Integer
    Private m_BP_max As Integer

    ''' <summary>
    ''' The values are stored before InitializeComponent runs, and the Load handler later copies
    ''' them into the text boxes.
    ''' </summary>
    Public Sub New(ByVal Bauwerksart As String, ByVal gf As Integer, ByVal kf As Integer, ByVal bp_act As Integer, ByVal bp_max As Integer)
        m_Bauwerksart = Bauwerksart
        m_GF = gf
        m_kf = kf
        m_BP_act = bp_act
        m_BP_max = bp_max
        InitializeComponent()
    End Sub

    Private Sub Ruesten_Reparieren_BP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tb_gf.Text = m_GF
        tb_kf.Text = m_kf
        tb_BP_max.Text = m_BP_max
        tb_BP_act.Text = m_BP_act
        tbBauwerksart.Text = m_Bauwerksart
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Close()
    End Sub

    Private Sub tb_reperatur_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_reperatur.TextChanged
        Dim Kosten As Integer
        Try
            ' CInt throws on empty or non-numeric text, such as after the box is cleared, which
            ' lands in the Catch below. For example, 4 points cost 4 * 50 = 200.
            Kosten = CInt(tb_reperatur.Text) * 50
            ' Repair points cannot be negative; reset to 0 (re-fires TextChanged).
            If Kosten < 0 Then
                tb_reperatur.Text = "0"
            End If
            ' Kosten still holds the value computed from the typed text, so this check uses the
            ' entered amount even if the box was just reset.
            If Kosten + Ruestungsmain.GetInstance.GesamteAusgaben > Ruestungsmain.GetInstance.ReichsschatzAlt Then
                MsgBox("Soviel Geld habt ihr nicht mehr im Reichsschatz", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Staat pleite")
                tb_reperatur.Text = "0"
            End If


            ' For example, with act 7, max 10 and an entry of 5, the total is 12 > 10, so the box
            ' is set to 3. Setting Text fires this handler again, which rechecks the new value.
            If m_BP_act + CInt(tb_reperatur.Text) > m_BP_max Then
                MsgBox("Soviele Baupwerke hat das Bauwerk nicht, setze nur Maximalwert ein", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Zu viel, viel zu viel")
                tb_reperatur.Text = (m_BP_max - m_BP_act).ToString
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung des Feldes 'tb_reperatur' in eine Zahl." + Chr(13) + Chr(10) + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btn_Bauwerk_reparieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Bauwerk_reparieren.Click
        Try
            'Bauwerk in die Liste einsetzen
            Dim item As New ruestungsbauwerkitem
            item.art = m_Bauwerksart
            item.BP_rep = CInt(tb_reperatur.Text)
            item.BP_neu = 0
            item.gf = m_GF
            item.kf = m_kf
            ' The cost is recomputed at the same 50 per point used in the check while typing.
            item.kosten = CInt(tb_reperatur.Text) * 50

            Ruestungsmain.GetInstance.RuestungsBauwerkListe.saveToDS(item)


        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung des Feldes 'tb_reperatur' in eine Zahl." + Chr(13) + Chr(10) + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
        ' The form closes even when conversion failed and nothing was saved.
        Me.Close()
    End Sub

End Class
