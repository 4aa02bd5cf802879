''' <summary>
''' Converts one unit into a new "Krieger" unit. Load shows the source values and proposes target
''' values, and the action button writes both units back and shifts the map counts. The source keeps
''' its number but is emptied, while a clone under the new number receives its strength, hf and
''' horses. Each side's befehl_bew gets a tag naming the other's number.
''' </summary>
Public Class Unit_sitztab
    Private m_src As New unititem

    Sub New(ByVal iui As unititem)
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Initialisierungen nach dem Aufruf InitializeComponent() hinzufügen.
        m_src = iui
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

  Private Sub Unit_sitztab_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    If m_src.aufFlotte <> "" Then
      MessageBox.Show("Diese Einheit sitzt auf einem Schiff. Bitte erst von diesem Schiff herunter bewegen, bevor sie in Krieger umgewandelt werden kann.", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Me.Close()
    End If

    nummer.Text = m_src.nummer
    staerke.Text = m_src.staerke
    HF.Text = m_src.hf

    ' The user may edit this proposed number, since the conversion reads x_nummer.Text.
    x_nummer.Text = WELRIVIA_MAIN.GetInstance.UnitHelper.SearchNextFreeUnitnumber("Krieger")
    x_staerke.Text = m_src.staerke
    x_hf.Text = m_src.hf
    ' Previews the same sum the clone gets on conversion: existing horses plus strength.
    x_pferde.Text = m_src.Pferde + m_src.staerke
  End Sub

  Private Sub btn_action1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_action1.Click
    Try

      'Reitereinheit
      Dim source As unititem = m_src
      ' The clone is taken before the source is zeroed, so dest keeps the original values. source
      ' is the same object as m_src, so m_src's values are cleared below too.
      Dim dest As unititem = Enten.Clone(m_src)
      dest.nummer = x_nummer.Text

      'vor der Umwandlung: Reitereinheit des Gegenstücks angeben
      source.staerke = 0
      source.Pferde = 0
      source.hf = 0
      source.LKP = 0
      source.SKP = 0
      source.befehl_bew &= "#AGZ:" & String.Format("{0}", dest.nummer)
      WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(source)

      'nach der Umwandlung: Reitereinheit des Gegenstücks angeben
      dest.staerke_alt = 0
      dest.hf_alt = 0
      dest.Pferde_alt = 0
      ' For example, 10 horses and strength 20 give 30.
      dest.Pferde = dest.Pferde + dest.staerke
      dest.befehl_bew &= "#AGV:" & String.Format("{0}", source.nummer)
      ' The current BP is cut to the new maximum, so 12 becomes 9.
      dest.BP_Max = 9
      If (dest.BP > 9) Then
        dest.BP = 9
      End If
      WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(dest)

      'Mapitem updaten
      Dim mi As Mapitem = New Mapitem()
      Dim gf As Integer = 0, kf As Integer = 0
      Dim gf_l As Integer = 0, kf_l As Integer = 0

      ' A GF_nach of 0 selects the starting field instead of the destination.
      If (m_src.GF_nach = 0) Then
        GFKFHelper.GetXY(m_src.GF_von, m_src.KF_von, gf, kf)
        gf_l = m_src.GF_von
        kf_l = m_src.KF_von
      Else
        GFKFHelper.GetXY(m_src.GF_nach, m_src.KF_nach, gf, kf)
        gf_l = m_src.GF_nach
        kf_l = m_src.KF_nach
      End If
      mi = WELRIVIA_MAIN.GetInstance.m_mapHelper(gf, kf)
      mi.Krieger_eigen += 1
      mi.reiter_eigen -= 1
      WELRIVIA_MAIN.GetInstance.m_drawingObject.UpdateMapItem(mi)

      'MiniMap aktualisieren
      WELRIVIA_MAIN.GetInstance.m_map.Refresh()

      Me.Close()

    Catch
      Dim inst As Exception = Err.GetException
      MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & inst.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub


End Class
