' Shows one unit's current values next to input fields for extra troops, horses, LK, SK and HF,
' and checks the inputs against capacity and treasury figures read from the Ruestungsmain
' singleton. The constructor only stores the unit's values. The Load handler copies them and the
' singleton's totals into the controls, then sets isinit, so the TextChanged handlers ignore
' changes made while loading. Each quantity handler resets its field to "0" when a capacity is
' exceeded. btn_action_Click checks the money again, builds a ruestungsunititem, hands it to
' Unithelper.saveToDS and closes the form.
Imports System.Windows.Forms
Public Class Ruestung_upgrade_Krieger
  ''' <summary>
  ''' Stays False until the Load handler finishes. Every TextChanged handler and btn_action_Click
  ''' exits early while it is False.
  ''' </summary>
  Private m_isinit As Boolean = False
  Private m_staerke As Integer
  Private m_gf As Integer
  Private m_kf As Integer
  Private m_hf As Integer
  Private m_lk As Integer
  Private m_sk As Integer
  Private m_pferde As Integer
  Private m_garde As Boolean
  Private m_nummer As Integer
  Private Property isinit() As Boolean
    Get
      Return Me.m_isinit
    End Get
    Set(ByVal Value As Boolean)
      Me.m_isinit = Value
    End Set
  End Property


  ''' <summary>
  ''' The values are only kept in fields here. They reach the controls in the Load handler, which
  ''' runs after InitializeComponent has created them.
  ''' </summary>
  Public Sub New(ByVal staerke As Integer, ByVal gf As Integer, ByVal kf As Integer, _
                 ByVal hf As Integer, ByVal lk As Integer, ByVal sk As Integer, _
                 ByVal pferde As Integer, ByVal garde As Boolean, ByVal nummer As Integer)

    m_staerke = staerke
    m_gf = gf
    m_hf = hf
    m_kf = kf
    m_lk = lk
    m_pferde = pferde
    m_sk = sk
    m_garde = garde
    m_nummer = nummer
    ' Dieser Aufuf ist für den Designer erforderlich.
    InitializeComponent()

  End Sub
  Private Sub btn_close_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btn_close.Click
    Me.Close()
  End Sub


  Private Sub Ruestung_upgrade_Krieger_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    Me.src_garde.Checked = Me.m_garde
    Me.Garde.Checked = Me.m_garde

    Me.src_gf.Text = Me.m_gf
    Me.src_kf.Text = Me.m_kf
    Me.src_HF.Text = Me.m_hf

    Me.src_lk.Text = Me.m_lk
    Me.src_pferde.Text = Me.m_pferde


    Me.src_sk.Text = Me.m_sk
    Me.src_staerke.Text = Me.m_staerke
    Me.src_nummer.Text = Me.m_nummer

    ' The editable nummer control is where btn_action_Click reads the number that gets saved.
    Me.nummer.Text = Me.m_nummer

    Me.ausgaben_ruestort.Text = Ruestungsmain.GetInstance().Ausgaben_ThisRuestort
    Me.ausgaben_gesamt.Text = Ruestungsmain.GetInstance().GesamteAusgaben

    Me.Reichsschatz_alt.Text = Ruestungsmain.GetInstance().ReichsschatzAlt
    Me.Reichsschatz_neu.Text = Ruestungsmain.GetInstance().reichschatzNeu

    Me.kapa_max_gs.Text = Ruestungsmain.GetInstance().Kapazitaet_GS_max
    Me.kapa_max_HF.Text = Ruestungsmain.GetInstance().Kapazitaet_HF_max
    Me.kapa_max_Z.Text = Ruestungsmain.GetInstance().Kapazitaet_Z_max

    Me.kapa_inuse_GS.Text = Ruestungsmain.GetInstance().KapazitaetTruppenInUse
    Me.kapa_inuse_HF.Text = Ruestungsmain.GetInstance().KapazitaetHFInUse
    Me.kapa_inuse_Z.Text = Ruestungsmain.GetInstance().KapazitaetZinUse

    Me.tb_this_besondereEinnahmen.Text = Ruestungsmain.GetInstance().This_kampfeinnahmen
    Me.tb_thisbeseinnahmen_verbraucht.Text = Ruestungsmain.GetInstance().This_kampfeinnahmen_verbraucht
    ' Outside a Ruestmonat the box is forced on and locked. Every purchase is then paid from
    ' special battle income and checked against it in btn_action_Click.
    If Not Ruestungsmain.GetInstance().IsRuestmonat Then
      Me.cb_beseinnahmenruesten.Checked = True
      Me.cb_beseinnahmenruesten.Enabled = False
    End If

    ' gf and kf come from the singleton's current values, not from m_gf and m_kf. These controls
    ' are what btn_action_Click saves.
    Me.gf.Text = Ruestungsmain.GetInstance().actualGF
    Me.kf.Text = Ruestungsmain.GetInstance().actualKF

    Dim check As New checkfunktionen_sonstige
    ' When the check returns True, the Garde box is hidden and keeps the value set from m_garde
    ' above.
    If check.checkIfLandGardeexist Then
      Me.Garde.Visible = False
    Else
      Me.Garde.Visible = True
    End If

    ' This must come after all the assignments above, or each Text change would already run the
    ' capacity checks.
    isinit = True
  End Sub
  ''' <summary>
  ''' Only troops, horses, LK and SK count against gold capacity, priced per unit. HF is checked
  ''' separately, by count, against its own capacity. The sum plus capacity in use may reach the
  ''' maximum. Example: with 300 in use and a max of 1000, a cost of 700 is accepted.
  ''' </summary>
  Private Function checksum() As Boolean
    ' Non-numeric text makes CInt throw. The message is shown and False is returned, so the
    ' calling handler resets its field to "0".
    Try
      Dim eingesetzt As Integer = CInt(Me.staerke.Text) * unitCRHelper.getpreis("K") + CInt(Me.pferde.Text) * unitCRHelper.getpreis("P") + _
                                     CInt(Me.lk.Text) * unitCRHelper.getpreis("LKP") + CInt(Me.sk.Text) * unitCRHelper.getpreis("skp")

      Return (eingesetzt + Ruestungsmain.GetInstance().KapazitaetTruppenInUse <= _
                  Ruestungsmain.GetInstance().Kapazitaet_GS_max)

    Catch ex As Exception
      MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return False
    End Try

  End Function
  Private Sub staerke_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles staerke.TextChanged
    If Not isinit Then
      Exit Sub
    End If
    ' Setting the text to "0" fires this handler again. The recheck then counts this field as 0
    ' and passes unless the other fields alone exceed the capacity.
    If Not checksum() Then
      MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
      Me.staerke.Text = "0"
    End If
  End Sub
  Private Sub hf_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hf.TextChanged
    If Not isinit Then
      Exit Sub
    End If
    Dim anzahlHF As Integer
    ' Unparsable HF text is ignored here. It only fails later, in the CInt calls of
    ' btn_action_Click.
    If Not Integer.TryParse(Me.hf.Text, anzahlHF) Then
      Exit Sub
    End If
    ' Example: with 40 in use and a maximum of 50, entering 10 is accepted, but 11 gives 51 > 50
    ' and is reset.
    If (Ruestungsmain.GetInstance().KapazitaetHFInUse + anzahlHF) > Ruestungsmain.GetInstance().Kapazitaet_HF_max Then
      MsgBox("Soviel HF könnt ihr hier nicht verrüsten", , "Kapazität HF erschöpft")
      Me.hf.Text = "0"
    End If
  End Sub
  Private Sub lk_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lk.TextChanged
    If Not isinit Then
      Exit Sub
    End If
    If Not checksum() Then
      MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
      Me.lk.Text = "0"
    End If

  End Sub
  Private Sub sk_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sk.TextChanged
    If Not isinit Then
      Exit Sub
    End If
    If Not checksum() Then
      MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
      Me.sk.Text = "0"
    End If

  End Sub
  Private Sub pferde_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pferde.TextChanged
    If Not isinit Then
      Exit Sub
    End If

    If Not checksum() Then
      MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
      Me.pferde.Text = "0"
    End If

  End Sub
  Private Sub btn_action_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btn_action.Click
    If Not isinit Then
      Exit Sub
    End If

    Try
      Dim tmp As Integer = 0
      ' Unlike checksum, the total here also includes the HF price, so tmp is the full cost of the
      ' order.
      tmp = CInt(Me.staerke.Text) * unitCRHelper.getpreis("K") + CInt(Me.hf.Text) * unitCRHelper.getpreis("HF") + CInt(Me.pferde.Text) * unitCRHelper.getpreis("P") + _
                      CInt(Me.lk.Text) * unitCRHelper.getpreis("LKP") + CInt(Me.sk.Text) * unitCRHelper.getpreis("skp")

      ' The treasury limit applies only without battle income. Example: ReichsschatzAlt 1000,
      ' GesamteAusgaben 800, tmp 250 gives 1050 > 1000, so the order is refused.
      If ((tmp + Ruestungsmain.GetInstance().GesamteAusgaben) > Ruestungsmain.GetInstance().ReichsschatzAlt) And Not Me.cb_beseinnahmenruesten.Checked Then
        MsgBox("Euer Reichsschatz gibt das nicht her !", , "Staat pleite")
        Exit Sub
      Else
        'alles im Rahmen - aber dürfen wir mit besonderen kampfeinnahmen verrüsten
        If Me.cb_beseinnahmenruesten.Checked Then
          ' With the box checked, the treasury is not checked. Example: 100 already used, 300
          ' available, tmp 250 gives 350 > 300, so the order is refused.
          If (CInt(Me.tb_thisbeseinnahmen_verbraucht.Text) + tmp) > CInt(Me.tb_this_besondereEinnahmen.Text) Then
            MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", , "Feuer schreit: GELD ALLE !")
            Exit Sub
          End If
        End If

      End If
      'Alle eingabe Tests sind okay, jetzt aufs DS damit
      Dim tmpunit As New ruestungsunititem
      ' The checkbox is stored as 1 or 0.
      tmpunit.Garde = If(Me.Garde.Checked, 1, 0)
      tmpunit.gf = CInt(Me.gf.Text)
      tmpunit.kf = CInt(Me.kf.Text)
      tmpunit.hf = CInt(Me.hf.Text)

      tmpunit.k = CInt(Me.staerke.Text)
      tmpunit.lkp = CInt(Me.lk.Text)
      tmpunit.skp = CInt(Me.sk.Text)
      tmpunit.p = CInt(Me.pferde.Text)
      tmpunit.nummer = CInt(Me.nummer.Text)
      tmpunit.Neuruestung = 0
      If Me.cb_beseinnahmenruesten.Checked Then
        ' When paid from battle income, the full cost tmp is recorded on the item. Otherwise 0 is
        ' recorded.
        tmpunit.besRuestung = tmp
      Else
        tmpunit.besRuestung = 0
      End If
      ' The form closes only if saveToDS returns normally. An exception skips Close and leaves the
      ' form open.
      Ruestungsmain.GetInstance().Unithelper.saveToDS(tmpunit)
      Me.Close()


    Catch ex As Exception
      ' Every exception in the block shows this conversion message, including one raised by
      ' saveToDS.
      MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try


  End Sub

End Class
