' Declares the control fields of a Windows Forms form: data grids with their typed columns,
' buttons, panels, text boxes, labels and a tab page. The class is Partial, so these declarations
' merge with the class's other parts at compile time, and the form designer manages this part.
' Every control field is Friend WithEvents, which lets other code in the same assembly reach the
' controls and lets any method with a matching Handles clause bind to their events. The one Shared
' field holds a single reference of the form's own type, common to every instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Ruestungsmain
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new object to any of these fields detaches Handles-bound
    ''' handlers from the old object and attaches them to the new one, so swapping a control keeps
    ''' its handlers.
    ''' </summary>
    Friend WithEvents GCRU_GS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Reiter_ruestungloeschen As System.Windows.Forms.Button
    Friend WithEvents btn_Reiter_dazuruesten As System.Windows.Forms.Button
    Friend WithEvents btn_Reiter_Neuruestung As System.Windows.Forms.Button
    ''' <summary>
    ''' m_schiffegrid is a DataGridView; a column appears in it only after it is added to the grid's
    ''' Columns collection.
    ''' </summary>
    Friend WithEvents m_schiffegrid As System.Windows.Forms.DataGridView
    Friend WithEvents GCSU_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCSU_Staerke As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCSU_HF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCSU_LK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCSU_SK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCSU_Pferde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCSU_RP As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' GCSU_Garde is the only check-box column in the GCSU_ group, so its cells hold check states
    ''' rather than text.
    ''' </summary>
    Friend WithEvents GCSU_Garde As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GCSU_Kampfeinnahmen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCSU_GS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_schiffe_loeschen As System.Windows.Forms.Button
    Friend WithEvents btn_schiffe_dazuruestung As System.Windows.Forms.Button
    Friend WithEvents btn_schiffe_neuruestung As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents all_bauwerke As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A TabPage is displayed only after it is added to a TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents TC_dmgBW As System.Windows.Forms.TabPage
    Friend WithEvents m_grid_dmgBW As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Button1 still has a default designer name, unlike the prefixed buttons around it.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_Bauwerk_reparieren As System.Windows.Forms.Button
    Friend WithEvents GCDBW_Bauwerkart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCDBW_gf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCDBW_kf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCDBW_BP_akt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCDBW_BP_max As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BGCDBW_BP_Reparatur As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_grid_neuebauten As System.Windows.Forms.DataGridView
    Friend WithEvents btn_build_Bauwerk As System.Windows.Forms.Button
    Friend WithEvents btn_cancelall As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three text boxes are plain fields; whatever parses or fills their text is not part of
    ''' this declaration.
    ''' </summary>
    Friend WithEvents tb_this_besondereEinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents tb_thisbeseinnahmen_verbraucht As System.Windows.Forms.TextBox
    Friend WithEvents Ausgaben_bes As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_deleteRuestung As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btn_cancelsingle As System.Windows.Forms.Button
    ''' <summary>
    ''' The GCNB_ fields are all text columns, so a cell's Value gives text unless the column's
    ''' ValueType is changed.
    ''' </summary>
    Friend WithEvents GCNB_Art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCNB_Kosten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCNB_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCNB_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCNB_ID As System.Windows.Forms.DataGridViewTextBoxColumn

    'all


    Private Shared m_myInstance As Ruestungsmain

End Class
