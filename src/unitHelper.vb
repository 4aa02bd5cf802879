''' <summary>
''' Converts between the unit tables held in a Databoss and unititem objects, and writes unititem
''' values back into table rows or grid rows before calling Update. UnitDS must be assigned first,
''' because every data method reads m_unitDS without a check. A working list, m_unitlist, is filled
''' by getcompletelist or additem. getAllUnitsOfSameTypeAndPosition and getAllUnitsOfSamePosition
''' take that list's first entry as the reference field, so the list must be non-empty before either
''' runs. Those queries place a unit at GF_nach/KF_nach when GF_nach is nonzero and at GF_von/KF_von
''' otherwise, while ship lookups walk the six fields around a field through GFKFHelper. The saveNR
''' methods add equipment deltas to a chosen unit or to the first free one, and the free search
''' returns 0 when it finds none.
''' </summary>
Public Class unitHelper
	''' <summary>
	''' Working list shared by list, count, getitem and additem. getAllUnitsOfSameTypeAndPosition
	''' and getAllUnitsOfSamePosition read its entry at index 0 as the reference unit, so it must
	''' hold at least one item before either is called.
	''' </summary>
	Private m_unitlist As New List(Of unititem)
	Private m_ui As unititem
	''' <summary>
	''' Holds the result of SearchNextFreeUnit. It starts at 0 and keeps its last value when a
	''' search finds no free row.
	''' </summary>
	Private m_nextfreeUnitnumber As Integer
	''' <summary>
	''' Every data method dereferences this field without a check, so UnitDS has to be set before
	''' any of them runs.
	''' </summary>
	Private m_unitDS As Databoss

	Public Property UnitDS() As Databoss
		Get
			Return m_unitDS
		End Get
		Set(ByVal value As Databoss)
			m_unitDS = value
		End Set
	End Property

	''' <summary>
	''' Rebuilds m_unitlist from scratch: it clears the list, then adds one unititem per row of
	''' every table that AllTables returns. Only nummer, HF and the four position columns are
	''' copied, and the other members keep what a new unititem holds. Saving one of these items
	''' through saveToDS would therefore write those defaults into the row. The six columns must be
	''' non-null in every table, since CInt on DBNull throws.
	''' </summary>
	Sub getcompletelist()
		clearList()
		' Alle Krieger,Reiter,Schiffe,Kreaturen raussuchen und in die Liste packen
		Dim table As DataTable
		Dim unititem As New unititem
		' The first row of the first table ends up at index 0, which is the reference unit for the
		' getAllUnits position queries.
		For Each table In m_unitDS.AllTables()
			For Each unirow As System.Data.DataRow In table.Rows
				' A fresh object per row is needed; reusing one instance would leave every list
				' entry pointing at the last row's values.
				unititem = New unititem
				unititem.nummer = CInt(unirow("nummer"))
				unititem.hf = CInt(unirow("HF"))
				unititem.GF_von = CInt(unirow("GF_von"))
				unititem.KF_von = CInt(unirow("KF_von"))
				unititem.GF_nach = CInt(unirow("GF_nach"))
				unititem.KF_nach = CInt(unirow("KF_nach"))
				m_unitlist.Add(unititem)
			Next
		Next

	End Sub
	''' <summary>
	''' Returns the live list, not a copy. Callers that add or remove items through it change what
	''' count, getitem and the position queries see.
	''' </summary>
	Public ReadOnly Property list() As List(Of unititem)
		Get
			Return m_unitlist
		End Get
	End Property
	Public Sub additem(ByVal ui As unititem)
		m_unitlist.Add(ui)
	End Sub
	Public Sub clearList()
		m_unitlist.Clear()
	End Sub
	Public Function count() As Integer
		Return m_unitlist.Count
	End Function
	''' <summary>
	''' Only the empty list is caught here: the user sees an information box and the caller gets
	''' Nothing, which it must check. With a non-empty list, an index outside 0 to Count-1 goes
	''' straight to the List indexer, which throws ArgumentOutOfRangeException.
	''' </summary>
	Public Function getitem(ByVal index As Integer) As unititem
		If m_unitlist.Count = 0 Then
			MsgBox("Bitte wählen sie eine Einheit aus!", MsgBoxStyle.Information, "Das Feuer seufzt:")
			Return Nothing
		End If
		Return m_unitlist(index)
	End Function

	''' <summary>
	''' Moves hf from unit src_nummer to unit trg_nummer. Each side is looked up in the table that
	''' DBConnection.getTablename names for its own number, so the two units may sit in different
	''' tables. Both rows also get a "#HFT:" marker naming the other unit appended to spaltetab,
	''' with DBNull read as an empty string. Example: source 12 with HF 10 and empty spaltetab,
	''' target 45 with HF 2 and spaltetab "#HFT:7", and hf 3 give source HF 7 with spaltetab
	''' "#HFT:45", and target HF 5 with spaltetab "#HFT:7#HFT:12".
	''' </summary>
	Public Sub saveHFtransfer(ByVal src_nummer As Integer, ByVal hf As Integer, ByVal trg_nummer As Integer)
		' Only the first row with a matching nummer is changed. If none matches, this side is
		' skipped while the other side and Update still run. The subtraction has no lower bound,
		' so an hf larger than the source's HF leaves a negative value.
		For Each r As DataRow In m_unitDS.Tables(DBConnection.getTablename(src_nummer)).Rows
			If CInt(r("nummer")) = src_nummer Then
				r("HF") = CInt(r("HF")) - hf
				r("spaltetab") = If(IsDBNull(r("spaltetab")), "", CStr(r("spaltetab"))) & "#HFT:" & CStr(trg_nummer)
				Exit For
			End If
		Next
		For Each r As DataRow In m_unitDS.Tables(DBConnection.getTablename(trg_nummer)).Rows
			If CInt(r("nummer")) = trg_nummer Then
				r("HF") = CInt(r("HF")) + hf
				r("spaltetab") = If(IsDBNull(r("spaltetab")), "", CStr(r("spaltetab"))) & "#HFT:" & CStr(src_nummer)
				Exit For
			End If

		Next

		' Both row edits reach the Databoss through one Update call, made after the two loops.
		m_unitDS.Update()

	End Sub


	''' <summary>
	''' Writes iui into a DataGridView, which may be bound or unbound. If the grid row holding
	''' iui.nummer exists but is not selected, it returns False without touching anything. If that
	''' row is selected, it is refilled, committed and saved, and the method returns True. When no
	''' grid row carries the number, a new row is appended and filled instead.
	''' </summary>
	Public Function saveToDS(ByVal iui As unititem, ByVal dgv As DataGridView) As Boolean
		Dim tn As String = DBConnection.getTablename(iui.nummer)
		Dim dgrow As DataGridViewRow
		Dim therow As Integer

		For Each dgrow In dgv.Rows
			' The placeholder row for new input has no real nummer and is skipped; CInt on its
			' empty cell would fail.
			If dgrow.IsNewRow Then
				Continue For
			End If
			If CInt(dgrow.Cells("nummer").Value) = iui.nummer Then
				' Only the first grid row with this nummer is checked; later rows with the same
				' number are never looked at.
				If Not dgrow.Selected Then
					Return False
				End If
				Dim drv As DataRowView = CType(dgrow.DataBoundItem, DataRowView)
				FillGridRow(dgrow, iui, False)
				' Edits are ended on the grid first and then on the bound DataRowView, so the cell
				' values reach the DataRow before its state is checked.
				dgv.EndEdit()
				drv.EndEdit()
				If Not drv Is Nothing Then
					Dim dr As DataRow = drv.Row
					' A row whose values came in through the binding may still read Unchanged.
					' Forcing Modified makes Update treat it as changed.
					If dr.RowState = DataRowState.Unchanged Then
						dr.SetModified()
					End If
				End If
				m_unitDS.Update()
				Return True
			End If
		Next
		' Neue Datenzeile in den Gridview erzeugen 
		Dim cm As CurrencyManager = Nothing
		' An unbound grid gets a plain grid row. A bound grid gets a new item through its
		' CurrencyManager, whose Position then points at that item and is used as the grid row
		' index.
		If dgv.DataSource Is Nothing Then
			therow = dgv.Rows.Add()
		Else
			cm = CType(dgv.BindingContext(dgv.DataSource, dgv.DataMember), CurrencyManager)
			cm.AddNew()
			therow = cm.Position
		End If

		dgrow = dgv.Rows.Item(therow)
		' nummer is set only here, because FillGridRow never writes that column.
		dgrow.Cells("nummer").Value = iui.nummer
		FillGridRow(dgrow, iui, True)
		dgv.EndEdit()
		' EndCurrentEdit commits the new item into the bound list. Unbound grids have no manager
		' and skip this step.
		If cm IsNot Nothing Then
			cm.EndCurrentEdit()
		End If
		m_unitDS.Update()
	End Function


	' Private Hilfsfunktion zur Befüllung einer Datengridzeile mit den Einheitendaten
	Private Sub FillGridRow(ByVal dgrow As DataGridViewRow, ByVal iui As unititem, ByVal isNewRow As Boolean)
		' Copies every unititem member except nummer into the cell whose column has the matching
		' name; spaltetab takes Befehl_spaltetab and Hoehenstufen takes HS. Each of these names,
		' plus x1 to x19 and y1 to y19, must exist as a column in the grid.
		dgrow.Cells("staerke").Value = iui.staerke
		dgrow.Cells("HF").Value = iui.hf
		dgrow.Cells("LKP").Value = iui.LKP
		dgrow.Cells("SKP").Value = iui.SKP
		dgrow.Cells("Pferde").Value = iui.Pferde
		dgrow.Cells("staerke_alt").Value = iui.staerke_alt
		dgrow.Cells("HF_alt").Value = iui.hf_alt
		dgrow.Cells("LKP_alt").Value = iui.LKP_alt
		dgrow.Cells("SKP_alt").Value = iui.SKP_alt
		dgrow.Cells("Pferde_alt").Value = iui.Pferde_alt
		dgrow.Cells("GS").Value = iui.GS
		dgrow.Cells("Kampfeinnahmen").Value = iui.Kampfeinnahmen
		dgrow.Cells("GS_alt").Value = iui.GS_alt
		dgrow.Cells("Kampfeinnahmen_alt").Value = iui.Kampfeinnahmen_alt
		dgrow.Cells("GF_von").Value = iui.GF_von
		dgrow.Cells("KF_von").Value = iui.KF_von
		dgrow.Cells("GF_nach").Value = iui.GF_nach
		dgrow.Cells("KF_nach").Value = iui.KF_nach

		dgrow.Cells("spaltetab").Value = iui.Befehl_spaltetab
		dgrow.Cells("BP").Value = iui.BP
		dgrow.Cells("Hoehenstufen").Value = iui.HS
		dgrow.Cells("auf_Flotte").Value = iui.aufFlotte
		dgrow.Cells("chars").Value = iui.chars
		dgrow.Cells("fusmit").Value = iui.Fusmit
		dgrow.Cells("befehl_erobert").Value = iui.befehl_erobert
		dgrow.Cells("befehl_ang").Value = iui.Befehl_ang
		dgrow.Cells("isbanned").Value = iui.isBanned
		dgrow.Cells("Befehl_bew").Value = iui.befehl_bew
		dgrow.Cells("Sonstiges").Value = iui.Sonstiges
		' The 19 coordinate pairs are read by name through CallByName, a late-bound property get,
		' so i from 1 to 19 fills 38 cells. For example, i = 7 copies iui.x7 into cell "x7" and
		' iui.y7 into cell "y7". A renamed property on unititem only shows up as an error at run
		' time.
		Dim i As Integer = 1
		Do While i <= 19
			dgrow.Cells("x" & i.ToString).Value = CallByName(iui, "x" & i.ToString, CallType.Get)
			dgrow.Cells("y" & i.ToString).Value = CallByName(iui, "y" & i.ToString, CallType.Get)
			i = i + 1
		Loop

	End Sub


	''' <summary>
	''' Writes iui into the DataTable row itself, using the grid that
	''' WELRIVIA_MAIN.GetInstance().SelectedGrid returns. If a row with the same nummer exists, it
	''' is overwritten column by column, pending grid edits are committed, and the method ends after
	''' Update; otherwise a new row is appended. Only the update path copies GF_nach and KF_nach
	''' from iui, while the insert path sets both to 0.
	''' </summary>
	Public Sub saveToDS(ByVal iui As unititem)
		Dim therow As DataRow
		Dim dgv As DataGridView = WELRIVIA_MAIN.GetInstance().SelectedGrid
		Dim zw_i As Integer

		' The target table is chosen from the unit number, so iui.nummer must map to a table that
		' exists in the Databoss.
		Dim tn As String = DBConnection.getTablename(iui.nummer)

		For Each therow In m_unitDS.Tables(tn).Rows()
			If CInt(therow("nummer")) = iui.nummer Then
				therow("staerke") = iui.staerke
				therow("HF") = iui.hf
				therow("LKP") = iui.LKP
				therow("SKP") = iui.SKP
				therow("Pferde") = iui.Pferde
				therow("staerke_alt") = iui.staerke_alt
				therow("HF_alt") = iui.hf_alt
				therow("LKP_alt") = iui.LKP_alt
				therow("SKP_alt") = iui.SKP_alt
				therow("Pferde_alt") = iui.Pferde_alt
				therow("GS") = iui.GS
				therow("Kampfeinnahmen") = iui.Kampfeinnahmen
				therow("GS_alt") = iui.GS_alt
				therow("Kampfeinnahmen_alt") = iui.Kampfeinnahmen_alt
				therow("GF_von") = iui.GF_von
				therow("KF_von") = iui.KF_von
				therow("GF_nach") = iui.GF_nach
				therow("KF_nach") = iui.KF_nach
				therow("spaltetab") = iui.Befehl_spaltetab
				therow("BP") = iui.BP
				therow("Hoehenstufen") = iui.HS
				therow("auf_Flotte") = iui.aufFlotte
				therow("chars") = iui.chars
				therow("fusmit") = iui.Fusmit
				therow("befehl_erobert") = iui.befehl_erobert
				therow("befehl_ang") = iui.Befehl_ang
				therow("x1") = iui.x1
				therow("y1") = iui.y1
				therow("x2") = iui.x2
				therow("y2") = iui.y2
				therow("x3") = iui.x3
				therow("y3") = iui.y3
				therow("x4") = iui.x4
				therow("y4") = iui.y4
				therow("x5") = iui.x5
				therow("y5") = iui.y5
				therow("x6") = iui.x6
				therow("y6") = iui.y6
				therow("x7") = iui.x7
				therow("y7") = iui.y7
				therow("x8") = iui.x8
				therow("y8") = iui.y8
				therow("x9") = iui.x9
				therow("y9") = iui.y9
				therow("x10") = iui.x10
				therow("y10") = iui.y10
				therow("x11") = iui.x11
				therow("y11") = iui.y11
				therow("x12") = iui.x12
				therow("y12") = iui.y12
				therow("x13") = iui.x13
				therow("y13") = iui.y13
				therow("x14") = iui.x14
				therow("y14") = iui.y14
				therow("x15") = iui.x15
				therow("y15") = iui.y15
				therow("x16") = iui.x16
				therow("y16") = iui.y16
				therow("x17") = iui.x17
				therow("y17") = iui.y17
				therow("x18") = iui.x18
				therow("y18") = iui.y18
				therow("x19") = iui.x19
				therow("y19") = iui.y19
				therow("isbanned") = iui.isBanned
				therow("Befehl_bew") = iui.befehl_bew
				therow("Sonstiges") = iui.Sonstiges

				' Suche nach einem Eintrag in den sichtbaren Gridviews
				Dim dgrow As DataGridViewRow
				' This grid search runs only for an existing row. It finds the grid row carrying
				' the same number so that row's open edits can be closed.
				For Each dgrow In dgv.Rows
					If dgrow.IsNewRow Then
						Continue For
					End If
					If CInt(dgrow.Cells("nummer").Value) = iui.nummer Then

						Dim drv As DataRowView = CType(dgrow.DataBoundItem, DataRowView)
						' The edit is closed at three levels, in order: grid, BindingSource, then
						' DataRowView. The grid's DataSource has to be a BindingSource here, since
						' TryCast yields Nothing for any other source.
						dgv.EndEdit()
						Dim bs As BindingSource = TryCast(dgv.DataSource, BindingSource)
						bs.EndEdit()
						drv.EndEdit()
						Exit For
					End If
				Next


				' The column assignments normally move the row to Modified already; this covers a
				' row still marked Unchanged, so Update always sees it.
				If therow.RowState = DataRowState.Unchanged Then
					therow.SetModified()
				End If
				m_unitDS.Update()

				' Leaving here keeps the insert path below from adding a second row for the same
				' number.
				Exit Sub
			End If
		Next

		' Neue Datenzeile erzeugen
		therow = m_unitDS.Tables(tn).Rows.Add()

		' The row was appended with default values just before this; nummer is set first, then
		' every other column in turn.
		therow("nummer") = iui.nummer
		therow("staerke") = iui.staerke
		therow("HF") = iui.hf
		therow("LKP") = iui.LKP
		therow("SKP") = iui.SKP
		therow("Pferde") = iui.Pferde
		therow("staerke_alt") = iui.staerke_alt
		therow("HF_alt") = iui.hf_alt
		therow("LKP_alt") = iui.LKP_alt
		therow("SKP_alt") = iui.SKP_alt
		therow("Pferde_alt") = iui.Pferde_alt
		therow("GS") = iui.GS
		therow("Kampfeinnahmen") = iui.Kampfeinnahmen
		therow("GS_alt") = iui.GS_alt
		therow("Kampfeinnahmen_alt") = iui.Kampfeinnahmen_alt
		therow("GF_von") = iui.GF_von
		therow("KF_von") = iui.KF_von
		' A new unit starts with no move order whatever iui carries. The position queries read
		' GF_nach 0 as "stands at GF_von/KF_von".
		therow("GF_nach") = 0
		therow("KF_nach") = 0
		therow("spaltetab") = iui.Befehl_spaltetab
		therow("BP") = iui.BP
		therow("Hoehenstufen") = iui.HS
		therow("auf_Flotte") = iui.aufFlotte
		therow("chars") = iui.chars
		therow("fusmit") = iui.Fusmit
		therow("befehl_erobert") = iui.befehl_erobert
		therow("x1") = iui.x1
		therow("y1") = iui.y1
		therow("x2") = iui.x2
		therow("y2") = iui.y2
		therow("x3") = iui.x3
		therow("y3") = iui.y3
		therow("x4") = iui.x4
		therow("y4") = iui.y4
		therow("x5") = iui.x5
		therow("y5") = iui.y5
		therow("x6") = iui.x6
		therow("y6") = iui.y6
		therow("x7") = iui.x7
		therow("y7") = iui.y7
		therow("x8") = iui.x8
		therow("y8") = iui.y8
		therow("x9") = iui.x9
		therow("y9") = iui.y9
		therow("x10") = iui.x10
		therow("y10") = iui.y10
		therow("x11") = iui.x11
		therow("y11") = iui.y11
		therow("x12") = iui.x12
		therow("y12") = iui.y12
		therow("x13") = iui.x13
		therow("y13") = iui.y13
		therow("x14") = iui.x14
		therow("y14") = iui.y14
		therow("x15") = iui.x15
		therow("y15") = iui.y15
		therow("x16") = iui.x16
		therow("y16") = iui.y16
		therow("x17") = iui.x17
		therow("y17") = iui.y17
		therow("x18") = iui.x18
		therow("y18") = iui.y18
		therow("x19") = iui.x19
		therow("y19") = iui.y19
		therow("befehl_ang") = iui.Befehl_ang
		therow("isbanned") = iui.isBanned
		therow("Befehl_bew") = iui.befehl_bew
		therow("Sonstiges") = iui.Sonstiges
		' A freshly appended row is in the Added state, so this check does not fire and Update
		' sees the row as an insert.
		If therow.RowState = DataRowState.Unchanged Then
			therow.SetModified()
		End If
		m_unitDS.Update()


	End Sub
	''' <summary>
	''' Stores in NextFreeUnitNummer the first row of table tabelle whose hf and hf_alt are both 0;
	''' if none qualifies, the property keeps its previous value. The Sort set here applies only to
	''' dt.DefaultView. The loop walks dt.Rows in the table's own order, so "first" means first in
	''' that order.
	''' </summary>
	Public Sub SearchNextFreeUnit(ByVal tabelle As String)
		Dim dt As DataTable = m_unitDS.Tables(tabelle)
		dt.DefaultView.Sort = "nummer"
		For Each therow As DataRow In dt.Rows
			If CInt(therow("hf")) = 0 AndAlso CInt(therow("hf_alt")) = 0 Then
				NextFreeUnitNummer = CInt(therow("nummer"))
				Exit For
			End If
		Next
	End Sub

	''' <summary>
	''' Uses the same free-row test as SearchNextFreeUnit but returns the number instead of storing
	''' it, and returns 0 when no row qualifies. The saveNR methods read 0 as "nothing free".
	''' Example: rows 3 (hf 5, hf_alt 0), 4 (hf 0, hf_alt 0) and 5 (hf 0, hf_alt 0) give 4.
	''' </summary>
	Public Function SearchNextFreeUnitnumber(ByVal tabelle As String) As Integer
		Dim tmp As Integer = 0
		For Each therow As DataRow In m_unitDS.Tables(tabelle).Rows
			If CInt(therow("hf")) = 0 AndAlso CInt(therow("hf_alt")) = 0 Then
				tmp = CInt(therow("nummer"))
				Exit For
			End If
		Next
		Return tmp
	End Function

	Public Property NextFreeUnitNummer() As Integer
		Get
			Return m_nextfreeUnitnumber
		End Get
		Set(ByVal Value As Integer)
			m_nextfreeUnitnumber = Value
		End Set
	End Property

	''' <summary>
	''' Init einer Liste von Kriegereinheiten im gleichen Platz. Verwendet für Bewegungsbefehl und Ausrüstungsänderung
	''' </summary>
	''' <param name="gf">die Nummer der Grossfelds</param>
	''' <param name="kf">die Nummer des Kleinfelds</param>
	''' <returns>die Liste der Einheiten</returns>
	''' <remarks></remarks>

	Public Function getRuestungKrieger(ByVal gf As Integer, ByVal kf As Integer) As List(Of unititem)
		' Im Ziel suchen, ob bereits ein Krieger steht
		Dim unlist As New List(Of unititem)

		Dim ui As New unititem
		' Matches only on the start field GF_von/KF_von. A warrior with a move order into this
		' field is not listed, while one moving away from it is. Every match becomes a full
		' unititem in table order; no match gives an empty list, never Nothing.
		For Each theRow As DataRow In m_unitDS.Tables("Krieger").Rows()
			If gf = CInt(theRow("GF_von")) AndAlso kf = CInt(theRow("KF_von")) Then

				ui = New unititem
				ui.nummer = CInt(theRow("nummer"))
				ui.staerke = CInt(theRow("staerke"))
				ui.hf = CInt(theRow("HF"))
				ui.LKP = CInt(theRow("LKP"))
				ui.SKP = CInt(theRow("SKP"))
				ui.Pferde = CInt(theRow("Pferde"))
				ui.GS = CInt(theRow("GS"))
				ui.Garde = CBool(theRow("Garde"))
				' Kampfeinnahmen, Kampfeinnahmen_alt and GS_alt default to 0 when DBNull.
				' spaltetab, befehl_erobert, isbanned, Befehl_bew and Sonstiges below do the same.
				' All other columns go through CInt, CBool or CStr directly and must hold a value.
				ui.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
				If theRow("Kampfeinnahmen_alt") Is DBNull.Value Then
					ui.Kampfeinnahmen_alt = 0
				Else
					ui.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
				End If
				If theRow("GS_alt") Is DBNull.Value Then
					ui.GS_alt = 0
				Else
					ui.GS_alt = CInt(theRow("GS_alt"))

				End If
				ui.staerke_alt = CInt(theRow("staerke_alt"))
				ui.hf_alt = CInt(theRow("HF_alt"))
				ui.LKP_alt = CInt(theRow("LKP_alt"))
				ui.SKP_alt = CInt(theRow("SKP_alt"))
				ui.Pferde_alt = CInt(theRow("Pferde_alt"))
				ui.GF_von = CInt(theRow("GF_von"))
				ui.KF_von = CInt(theRow("KF_von"))
				ui.GF_nach = CInt(theRow("GF_nach"))
				ui.KF_nach = CInt(theRow("KF_nach"))
				ui.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
				ui.BP = CInt(theRow("BP"))
				ui.HS = CInt(theRow("Hoehenstufen"))
				ui.aufFlotte = CStr(theRow("auf_Flotte"))
				' chars uses ToString, which turns DBNull into an empty string instead of
				' throwing.
				ui.chars = theRow("chars").ToString
				ui.Fusmit = CStr(theRow("fusmit"))
				ui.befehl_erobert = If(IsDBNull(theRow("befehl_erobert")), "", CStr(theRow("befehl_erobert")))
				ui.Befehl_ang = CStr(theRow("befehl_ang"))
				ui.x1 = CInt(theRow("x1"))
				ui.y1 = CInt(theRow("y1"))
				ui.x2 = CInt(theRow("x2"))
				ui.y2 = CInt(theRow("y2"))
				ui.x3 = CInt(theRow("x3"))
				ui.y3 = CInt(theRow("y3"))
				ui.x4 = CInt(theRow("x4"))
				ui.y4 = CInt(theRow("y4"))
				ui.x5 = CInt(theRow("x5"))
				ui.y5 = CInt(theRow("y5"))
				ui.x6 = CInt(theRow("x6"))
				ui.y6 = CInt(theRow("y6"))
				ui.x7 = CInt(theRow("x7"))
				ui.y7 = CInt(theRow("y7"))
				ui.x8 = CInt(theRow("x8"))
				ui.y8 = CInt(theRow("y8"))
				ui.x9 = CInt(theRow("x9"))
				ui.y9 = CInt(theRow("y9"))
				ui.x10 = CInt(theRow("x10"))
				ui.y10 = CInt(theRow("y10"))
				ui.x11 = CInt(theRow("x11"))
				ui.y11 = CInt(theRow("y11"))
				ui.x12 = CInt(theRow("x12"))
				ui.y12 = CInt(theRow("y12"))
				ui.x13 = CInt(theRow("x13"))
				ui.y13 = CInt(theRow("y13"))
				ui.x14 = CInt(theRow("x14"))
				ui.y14 = CInt(theRow("y14"))
				ui.x15 = CInt(theRow("x15"))
				ui.y15 = CInt(theRow("y15"))
				ui.x16 = CInt(theRow("x16"))
				ui.y16 = CInt(theRow("y16"))
				ui.x17 = CInt(theRow("x17"))
				ui.y17 = CInt(theRow("y17"))
				ui.x18 = CInt(theRow("x18"))
				ui.y18 = CInt(theRow("y18"))
				ui.x19 = CInt(theRow("x19"))
				ui.y19 = CInt(theRow("y19"))
				ui.isBanned = If(IsDBNull(theRow("isbanned")), 0, CInt(theRow("isbanned")))
				ui.befehl_bew = If(IsDBNull(theRow("Befehl_bew")), "", CStr(theRow("Befehl_bew")))
				ui.Sonstiges = If(IsDBNull(theRow("Sonstiges")), "", CStr(theRow("Sonstiges")))

				unlist.Add(ui)
			End If
		Next

		Return unlist

	End Function

	'getUnit(tablename, nummer)
	Public Function getUnit(ByVal tableName As String, ByVal nummer As Integer) As unititem
		' Returns the first row of tableName with this nummer as a full unititem. If no row
		' matches, the unititem created here is returned unchanged, so callers get an object with
		' default members rather than Nothing.
		Dim unit As New unititem
		For Each theRow As DataRow In m_unitDS.Tables(tableName).Rows()
			If nummer = CInt(theRow("nummer")) Then


				unit = New unititem
				unit.nummer = CInt(theRow("nummer"))
				unit.staerke = CInt(theRow("staerke"))
				unit.hf = CInt(theRow("HF"))
				unit.LKP = CInt(theRow("LKP"))
				unit.SKP = CInt(theRow("SKP"))
				unit.Pferde = CInt(theRow("Pferde"))
				unit.staerke_alt = CInt(theRow("staerke_alt"))
				unit.hf_alt = CInt(theRow("HF_alt"))
				unit.LKP_alt = CInt(theRow("LKP_alt"))
				unit.SKP_alt = CInt(theRow("SKP_alt"))
				unit.Pferde_alt = CInt(theRow("Pferde_alt"))
				unit.GS = CInt(theRow("GS"))
				unit.Garde = CBool(theRow("Garde"))
				unit.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
				unit.GF_von = CInt(theRow("GF_von"))
				unit.KF_von = CInt(theRow("KF_von"))
				If theRow("Kampfeinnahmen_alt") Is DBNull.Value Then
					unit.Kampfeinnahmen_alt = 0
				Else
					unit.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
				End If
				If theRow("GS_alt") Is DBNull.Value Then
					unit.GS_alt = 0
				Else
					unit.GS_alt = CInt(theRow("GS_alt"))
				End If
				unit.GF_nach = CInt(theRow("GF_nach"))
				unit.KF_nach = CInt(theRow("KF_nach"))
				unit.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
				unit.BP = CInt(theRow("BP"))
				unit.HS = CInt(theRow("Hoehenstufen"))
				unit.aufFlotte = CStr(theRow("auf_Flotte"))
				unit.chars = theRow("chars").ToString
				unit.Fusmit = CStr(theRow("fusmit"))
				unit.befehl_erobert = If(IsDBNull(theRow("befehl_erobert")), "", CStr(theRow("befehl_erobert")))
				' Unlike getRuestungKrieger, this method reads befehl_ang null-safely.
				unit.Befehl_ang = If(IsDBNull(theRow("befehl_ang")), "", CStr(theRow("befehl_ang")))
				unit.x1 = CInt(theRow("x1"))
				unit.y1 = CInt(theRow("y1"))
				unit.x2 = CInt(theRow("x2"))
				unit.y2 = CInt(theRow("y2"))
				unit.x3 = CInt(theRow("x3"))
				unit.y3 = CInt(theRow("y3"))
				unit.x4 = CInt(theRow("x4"))
				unit.y4 = CInt(theRow("y4"))
				unit.x5 = CInt(theRow("x5"))
				unit.y5 = CInt(theRow("y5"))
				unit.x6 = CInt(theRow("x6"))
				unit.y6 = CInt(theRow("y6"))
				unit.x7 = CInt(theRow("x7"))
				unit.y7 = CInt(theRow("y7"))
				unit.x8 = CInt(theRow("x8"))
				unit.y8 = CInt(theRow("y8"))
				unit.x9 = CInt(theRow("x9"))
				unit.y9 = CInt(theRow("y9"))
				unit.x10 = CInt(theRow("x10"))
				unit.y10 = CInt(theRow("y10"))
				unit.x11 = CInt(theRow("x11"))
				unit.y11 = CInt(theRow("y11"))
				unit.x12 = CInt(theRow("x12"))
				unit.y12 = CInt(theRow("y12"))
				unit.x13 = CInt(theRow("x13"))
				unit.y13 = CInt(theRow("y13"))
				unit.x14 = CInt(theRow("x14"))
				unit.y14 = CInt(theRow("y14"))
				unit.x15 = CInt(theRow("x15"))
				unit.y15 = CInt(theRow("y15"))
				unit.x16 = CInt(theRow("x16"))
				unit.y16 = CInt(theRow("y16"))
				unit.x17 = CInt(theRow("x17"))
				unit.y17 = CInt(theRow("y17"))
				unit.x18 = CInt(theRow("x18"))
				unit.y18 = CInt(theRow("y18"))
				unit.x19 = CInt(theRow("x19"))
				unit.y19 = CInt(theRow("y19"))
				unit.isBanned = If(IsDBNull(theRow("isbanned")), 0, CInt(theRow("isbanned")))
				unit.befehl_bew = If(IsDBNull(theRow("Befehl_bew")), "", CStr(theRow("Befehl_bew")))
				unit.Sonstiges = If(IsDBNull(theRow("Sonstiges")), "", CStr(theRow("Sonstiges")))
				Exit For
			End If
		Next
		Return unit
	End Function

	''' <summary>
	''' getKrieger, getReiter and getKreaturen each just pass a fixed table name to getUnit.
	''' </summary>
	Public Function getKrieger(ByVal nummer As Integer) As unititem
		Return getUnit("Krieger", nummer)
	End Function
	Public Function getReiter(ByVal nummer As Integer) As unititem
		Return getUnit("Reiter", nummer)
	End Function
	Public Function getKreaturen(ByVal nummer As Integer) As unititem
		Return getUnit("Kreaturen", nummer)
	End Function

	''' <summary>
	''' Reads like getUnit on the fixed Schiffe table, with two differences. A DBNull auf_Flotte is
	''' first replaced by "" inside the DataRow itself, and befehl_ang goes through ToString.
	''' </summary>
	Public Function getSchiffe(ByVal nummer As Integer) As unititem
		Dim unit As New unititem
		For Each theRow As DataRow In m_unitDS.Tables("Schiffe").Rows()
			If nummer = CInt(theRow("nummer")) Then


				unit = New unititem
				unit.nummer = CInt(theRow("nummer"))
				unit.staerke = CInt(theRow("staerke"))
				unit.hf = CInt(theRow("HF"))
				unit.LKP = CInt(theRow("LKP"))
				unit.SKP = CInt(theRow("SKP"))
				unit.Pferde = CInt(theRow("Pferde"))
				unit.staerke_alt = CInt(theRow("staerke_alt"))
				unit.hf_alt = CInt(theRow("HF_alt"))
				unit.LKP_alt = CInt(theRow("LKP_alt"))
				unit.SKP_alt = CInt(theRow("SKP_alt"))
				unit.Pferde_alt = CInt(theRow("Pferde_alt"))
				unit.GS = CInt(theRow("GS"))
				unit.Garde = CBool(theRow("Garde"))
				unit.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
				unit.GF_von = CInt(theRow("GF_von"))
				unit.KF_von = CInt(theRow("KF_von"))
				If theRow("Kampfeinnahmen_alt") Is DBNull.Value Then
					unit.Kampfeinnahmen_alt = 0
				Else
					unit.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
				End If
				If theRow("GS_alt") Is DBNull.Value Then
					unit.GS_alt = 0
				Else
					unit.GS_alt = CInt(theRow("GS_alt"))
				End If
				unit.GF_nach = CInt(theRow("GF_nach"))
				unit.KF_nach = CInt(theRow("KF_nach"))
				unit.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
				unit.BP = CInt(theRow("BP"))
				unit.HS = CInt(theRow("Hoehenstufen"))
				If theRow("auf_Flotte") Is DBNull.Value Then
					' This assignment changes the DataTable, not just the returned item, so
					' reading a ship with an empty auf_Flotte edits its row as a side effect.
					theRow("auf_Flotte") = ""
				End If
				unit.aufFlotte = CStr(theRow("auf_Flotte"))
				unit.chars = theRow("chars").ToString
				unit.Fusmit = CStr(theRow("fusmit"))
				unit.befehl_erobert = If(IsDBNull(theRow("befehl_erobert")), "", CStr(theRow("befehl_erobert")))
				unit.Befehl_ang = theRow("befehl_ang").ToString
				unit.x1 = CInt(theRow("x1"))
				unit.y1 = CInt(theRow("y1"))
				unit.x2 = CInt(theRow("x2"))
				unit.y2 = CInt(theRow("y2"))
				unit.x3 = CInt(theRow("x3"))
				unit.y3 = CInt(theRow("y3"))
				unit.x4 = CInt(theRow("x4"))
				unit.y4 = CInt(theRow("y4"))
				unit.x5 = CInt(theRow("x5"))
				unit.y5 = CInt(theRow("y5"))
				unit.x6 = CInt(theRow("x6"))
				unit.y6 = CInt(theRow("y6"))
				unit.x7 = CInt(theRow("x7"))
				unit.y7 = CInt(theRow("y7"))
				unit.x8 = CInt(theRow("x8"))
				unit.y8 = CInt(theRow("y8"))
				unit.x9 = CInt(theRow("x9"))
				unit.y9 = CInt(theRow("y9"))
				unit.x10 = CInt(theRow("x10"))
				unit.y10 = CInt(theRow("y10"))
				unit.x11 = CInt(theRow("x11"))
				unit.y11 = CInt(theRow("y11"))
				unit.x12 = CInt(theRow("x12"))
				unit.y12 = CInt(theRow("y12"))
				unit.x13 = CInt(theRow("x13"))
				unit.y13 = CInt(theRow("y13"))
				unit.x14 = CInt(theRow("x14"))
				unit.y14 = CInt(theRow("y14"))
				unit.x15 = CInt(theRow("x15"))
				unit.y15 = CInt(theRow("y15"))
				unit.x16 = CInt(theRow("x16"))
				unit.y16 = CInt(theRow("y16"))
				unit.x17 = CInt(theRow("x17"))
				unit.y17 = CInt(theRow("y17"))
				unit.x18 = CInt(theRow("x18"))
				unit.y18 = CInt(theRow("y18"))
				unit.x19 = CInt(theRow("x19"))
				unit.y19 = CInt(theRow("y19"))
				unit.isBanned = If(IsDBNull(theRow("isbanned")), 0, CInt(theRow("isbanned")))
				unit.befehl_bew = If(IsDBNull(theRow("Befehl_bew")), "", CStr(theRow("Befehl_bew")))
				unit.Sonstiges = If(IsDBNull(theRow("Sonstiges")), "", CStr(theRow("Sonstiges")))
				Exit For
			End If
		Next
		Return unit
	End Function

	''' <summary>
	''' Init einer Liste von Reitereinheiten im gleichen Platz. Verwendet für Bewegungsbefehl und Ausrüstungsänderung
	''' </summary>
	''' <param name="gf">die Nummer der Grossfelds</param>
	''' <param name="kf">die Nummer des Kleinfelds</param>
	''' <returns>die Liste der Einheiten</returns>
	''' <remarks></remarks>

	Public Function getRuestungReiter(ByVal gf As Integer, ByVal kf As Integer) As List(Of unititem)
		Dim unlist As New List(Of unititem)
		Dim ui As unititem
		' Reiter counterpart of getRuestungKrieger, also matching only GF_von/KF_von. Here chars
		' is read with CStr, so a DBNull chars column throws, while befehl_ang defaults to "".
		For Each theRow As DataRow In m_unitDS.Tables("Reiter").Rows()
			If gf = CInt(theRow("GF_von")) AndAlso kf = CInt(theRow("KF_von")) Then
				' Wenn sie im gleichen KF sind, Einheit zur Liste hinzufügen
				ui = New unititem
				ui.nummer = CInt(theRow("nummer"))
				ui.staerke = CInt(theRow("staerke"))
				ui.hf = CInt(theRow("HF"))
				ui.LKP = CInt(theRow("LKP"))
				ui.SKP = CInt(theRow("SKP"))
				ui.Pferde = CInt(theRow("Pferde"))
				ui.GS = CInt(theRow("GS"))
				ui.Garde = CBool(theRow("Garde"))
				ui.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
				If theRow("Kampfeinnahmen_alt") Is DBNull.Value Then
					ui.Kampfeinnahmen_alt = 0
				Else
					ui.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
				End If
				If theRow("GS_alt") Is DBNull.Value Then
					ui.GS_alt = 0
				Else
					ui.GS_alt = CInt(theRow("GS_alt"))
				End If
				ui.staerke_alt = CInt(theRow("staerke_alt"))
				ui.hf_alt = CInt(theRow("HF_alt"))
				ui.LKP_alt = CInt(theRow("LKP_alt"))
				ui.SKP_alt = CInt(theRow("SKP_alt"))
				ui.Pferde_alt = CInt(theRow("Pferde_alt"))
				ui.GF_von = CInt(theRow("GF_von"))
				ui.KF_von = CInt(theRow("KF_von"))
				ui.GF_nach = CInt(theRow("GF_nach"))
				ui.KF_nach = CInt(theRow("KF_nach"))
				ui.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
				ui.BP = CInt(theRow("BP"))
				ui.HS = CInt(theRow("Hoehenstufen"))
				ui.aufFlotte = CStr(theRow("auf_Flotte"))
				ui.chars = CStr(theRow("chars"))
				ui.Fusmit = CStr(theRow("fusmit"))
				ui.befehl_erobert = If(IsDBNull(theRow("befehl_erobert")), "", CStr(theRow("befehl_erobert")))
				ui.Befehl_ang = If(IsDBNull(theRow("befehl_ang")), "", CStr(theRow("befehl_ang")))
				ui.x1 = CInt(theRow("x1"))
				ui.y1 = CInt(theRow("y1"))
				ui.x2 = CInt(theRow("x2"))
				ui.y2 = CInt(theRow("y2"))
				ui.x3 = CInt(theRow("x3"))
				ui.y3 = CInt(theRow("y3"))
				ui.x4 = CInt(theRow("x4"))
				ui.y4 = CInt(theRow("y4"))
				ui.x5 = CInt(theRow("x5"))
				ui.y5 = CInt(theRow("y5"))
				ui.x6 = CInt(theRow("x6"))
				ui.y6 = CInt(theRow("y6"))
				ui.x7 = CInt(theRow("x7"))
				ui.y7 = CInt(theRow("y7"))
				ui.x8 = CInt(theRow("x8"))
				ui.y8 = CInt(theRow("y8"))
				ui.x9 = CInt(theRow("x9"))
				ui.y9 = CInt(theRow("y9"))
				ui.x10 = CInt(theRow("x10"))
				ui.y10 = CInt(theRow("y10"))
				ui.x11 = CInt(theRow("x11"))
				ui.y11 = CInt(theRow("y11"))
				ui.x12 = CInt(theRow("x12"))
				ui.y12 = CInt(theRow("y12"))
				ui.x13 = CInt(theRow("x13"))
				ui.y13 = CInt(theRow("y13"))
				ui.x14 = CInt(theRow("x14"))
				ui.y14 = CInt(theRow("y14"))
				ui.x15 = CInt(theRow("x15"))
				ui.y15 = CInt(theRow("y15"))
				ui.x16 = CInt(theRow("x16"))
				ui.y16 = CInt(theRow("y16"))
				ui.x17 = CInt(theRow("x17"))
				ui.y17 = CInt(theRow("y17"))
				ui.x18 = CInt(theRow("x18"))
				ui.y18 = CInt(theRow("y18"))
				ui.x19 = CInt(theRow("x19"))
				ui.y19 = CInt(theRow("y19"))
				ui.isBanned = If(IsDBNull(theRow("isbanned")), 0, CInt(theRow("isbanned")))
				ui.befehl_bew = If(IsDBNull(theRow("Befehl_bew")), "", CStr(theRow("Befehl_bew")))
				ui.Sonstiges = If(IsDBNull(theRow("Sonstiges")), "", CStr(theRow("Sonstiges")))
				unlist.Add(ui)
			End If
		Next

		Return unlist

	End Function

	''' <summary>
	''' Init einer Liste von Schiffseinheiten im gleichen Platz. Verwendet für Bewegungsbefehl und Ausrüstungsänderung
	''' </summary>
	''' <param name="gf">die Nummer der Grossfelds</param>
	''' <param name="kf">die Nummer des Kleinfelds</param>
	''' <returns>die Liste der Einheiten</returns>
	''' <remarks></remarks>
	Public Function getRuestungSchiffe(ByVal gf As Integer, ByVal kf As Integer) As List(Of unititem)
		Dim unlist As New List(Of unititem)

		Dim x As Integer, y As Integer, ispair As Boolean
		' Collects ships on the six fields around gf/kf, not on the field itself. The field is
		' first turned into grid coordinates x and y. Rows alternate in offset, so the diagonal
		' neighbours sit at x and x+1 on even rows but at x-1 and x on odd rows. Example with x
		' 10, y 4: (9,4), (11,4), (10,3), (11,3), (10,5), (11,5). With y 5: (9,5), (11,5), (10,4),
		' (9,4), (10,6), (9,6).
		GFKFHelper.GetXY(gf, kf, x, y)
		ispair = y Mod 2 = 1 ' true -> ungerade Zeile, false -> gerade Zeile


		' Each GetGFKF call is handed gf and kf to receive the neighbour's field numbers. Because
		' x and y were computed first, every neighbour is still taken relative to the original
		' field.
		If ispair = False Then
			' Gerade Zeile
			' Kleinfelder suchen: links
			GFKFHelper.GetGFKF(x - 1, y, gf, kf)
			' getFleet appends to the list it is given and returns that same list, so unlist stays
			' one growing list across all six calls.
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: rechts
			GFKFHelper.GetGFKF(x + 1, y, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: links oben
			GFKFHelper.GetGFKF(x, y - 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: rechts oben 
			GFKFHelper.GetGFKF(x + 1, y - 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: links unten
			GFKFHelper.GetGFKF(x, y + 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: rechts unten 
			GFKFHelper.GetGFKF(x + 1, y + 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)
		Else
			' Ungerade Zeile
			' Kleinfelder suchen: links
			GFKFHelper.GetGFKF(x - 1, y, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: rechts
			GFKFHelper.GetGFKF(x + 1, y, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: rechts oben
			GFKFHelper.GetGFKF(x, y - 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: links oben 
			GFKFHelper.GetGFKF(x - 1, y - 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: rechts unten
			GFKFHelper.GetGFKF(x, y + 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)
			' Kleinfelder suchen: links unten 
			GFKFHelper.GetGFKF(x - 1, y + 1, gf, kf)
			unlist = getFleet(gf, kf, unlist)

		End If

		Return unlist

	End Function

	''' <summary>
	''' Appends every Schiffe row standing at gf/kf, by GF_von/KF_von, to flist as a full unititem,
	''' and returns that same list. A DBNull auf_Flotte is replaced by "" in the row itself, and
	''' chars and befehl_ang fall back to "".
	''' </summary>
	Private Function getFleet(ByVal gf As Integer, ByVal kf As Integer, ByVal flist As List(Of unititem)) As List(Of unititem)
		Dim ui As New unititem
		For Each theRow As DataRow In m_unitDS.Tables("Schiffe").Rows()
			Dim ship As New Schiffefelderitem
			If gf = CInt(theRow("GF_von")) AndAlso kf = CInt(theRow("KF_von")) Then

				ui = New unititem
				ui.nummer = CInt(theRow("nummer"))
				ui.staerke = CInt(theRow("staerke"))
				ui.hf = CInt(theRow("HF"))
				ui.LKP = CInt(theRow("LKP"))
				ui.SKP = CInt(theRow("SKP"))
				ui.Pferde = CInt(theRow("Pferde"))
				ui.GS = CInt(theRow("GS"))
				ui.Garde = CBool(theRow("Garde"))
				ui.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
				If theRow("Kampfeinnahmen_alt") Is DBNull.Value Then
					ui.Kampfeinnahmen_alt = 0
				Else
					ui.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
				End If
				If theRow("GS_alt") Is DBNull.Value Then
					ui.GS_alt = 0
				Else
					ui.GS_alt = CInt(theRow("GS_alt"))
				End If
				ui.staerke_alt = CInt(theRow("staerke_alt"))
				ui.hf_alt = CInt(theRow("HF_alt"))
				ui.LKP_alt = CInt(theRow("LKP_alt"))
				ui.SKP_alt = CInt(theRow("SKP_alt"))
				ui.Pferde_alt = CInt(theRow("Pferde_alt"))
				ui.GF_von = CInt(theRow("GF_von"))
				ui.KF_von = CInt(theRow("KF_von"))
				ui.GF_nach = CInt(theRow("GF_nach"))
				ui.KF_nach = CInt(theRow("KF_nach"))
				ui.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
				ui.BP = CInt(theRow("BP"))
				ui.HS = CInt(theRow("Hoehenstufen"))

				If theRow("auf_Flotte") Is DBNull.Value Then
					theRow("auf_Flotte") = ""
				End If
				ui.aufFlotte = CStr(theRow("auf_Flotte"))
				If theRow("chars") Is DBNull.Value Then
					ui.chars = ""
				Else
					ui.chars = CStr(theRow("chars"))
				End If
				ui.Fusmit = CStr(theRow("fusmit"))
				ui.befehl_erobert = If(IsDBNull(theRow("befehl_erobert")), "", CStr(theRow("befehl_erobert")))
				ui.Befehl_ang = If(IsDBNull(theRow("befehl_ang")), "", CStr(theRow("befehl_ang")))
				ui.x1 = CInt(theRow("x1"))
				ui.y1 = CInt(theRow("y1"))
				ui.x2 = CInt(theRow("x2"))
				ui.y2 = CInt(theRow("y2"))
				ui.x3 = CInt(theRow("x3"))
				ui.y3 = CInt(theRow("y3"))
				ui.x4 = CInt(theRow("x4"))
				ui.y4 = CInt(theRow("y4"))
				ui.x5 = CInt(theRow("x5"))
				ui.y5 = CInt(theRow("y5"))
				ui.x6 = CInt(theRow("x6"))
				ui.y6 = CInt(theRow("y6"))
				ui.x7 = CInt(theRow("x7"))
				ui.y7 = CInt(theRow("y7"))
				ui.x8 = CInt(theRow("x8"))
				ui.y8 = CInt(theRow("y8"))
				ui.x9 = CInt(theRow("x9"))
				ui.y9 = CInt(theRow("y9"))
				ui.x10 = CInt(theRow("x10"))
				ui.y10 = CInt(theRow("y10"))
				ui.x11 = CInt(theRow("x11"))
				ui.y11 = CInt(theRow("y11"))
				ui.x12 = CInt(theRow("x12"))
				ui.y12 = CInt(theRow("y12"))
				ui.x13 = CInt(theRow("x13"))
				ui.y13 = CInt(theRow("y13"))
				ui.x14 = CInt(theRow("x14"))
				ui.y14 = CInt(theRow("y14"))
				ui.x15 = CInt(theRow("x15"))
				ui.y15 = CInt(theRow("y15"))
				ui.x16 = CInt(theRow("x16"))
				ui.y16 = CInt(theRow("y16"))
				ui.x17 = CInt(theRow("x17"))
				ui.y17 = CInt(theRow("y17"))
				ui.x18 = CInt(theRow("x18"))
				ui.y18 = CInt(theRow("y18"))
				ui.x19 = CInt(theRow("x19"))
				ui.y19 = CInt(theRow("y19"))
				ui.isBanned = If(IsDBNull(theRow("isbanned")), 0, CInt(theRow("isbanned")))
				ui.befehl_bew = If(IsDBNull(theRow("Befehl_bew")), "", CStr(theRow("Befehl_bew")))
				ui.Sonstiges = If(IsDBNull(theRow("Sonstiges")), "", CStr(theRow("Sonstiges")))


				flist.Add(ui)

			End If
		Next
		Return flist

	End Function

	''' <summary>
	''' Init einer Liste von gleichartigen Einheiten im gleichen Platz. Verwendet für Be bzgl. Ausrüstungsänderung
	''' </summary>
	''' <returns>die Liste der Einheiten</returns>
	''' <remarks></remarks>

	Public Function getAllUnitsOfSameTypeAndPosition(ByVal nummer As Integer) As List(Of unititem)

		' Lists the units in the same table as nummer that share the reference field, leaving out
		' nummer itself and any unit with HF 0. m_unitlist must be non-empty, since Item(0) is
		' read without a check.
		Dim unlist As New List(Of unititem)
		Dim ui_gf As Integer
		Dim ui_kf As Integer

		' The reference field comes from the first working-list entry: its destination if it has a
		' move order (GF_nach nonzero), otherwise its start. Example: item 0 with GF_von 3, KF_von
		' 8, GF_nach 4 and KF_nach 2 makes 4/2 the reference.
		If Me.m_unitlist.Item(0).GF_nach = 0 Then
			ui_gf = Me.m_unitlist.Item(0).GF_von
			ui_kf = Me.m_unitlist.Item(0).KF_von
		Else
			ui_gf = Me.m_unitlist.Item(0).GF_nach
			ui_kf = Me.m_unitlist.Item(0).KF_nach
		End If

		Dim tn As String = DBConnection.getTablename(nummer)
		Dim match As Boolean
		Dim ui As unititem
		' Each row is placed by the same rule as the reference: at GF_nach/KF_nach when GF_nach is
		' nonzero, otherwise at GF_von/KF_von. With reference 4/2, a unit standing at 4/2 without
		' a move order matches, and so does one moving from 1/1 to 4/2, but one moving from 4/2
		' elsewhere does not.
		For Each theRow As DataRow In m_unitDS.Tables(tn).Rows()
			match = False
			If Not CInt(theRow("nummer")) = nummer Then
				If Not CInt(theRow("HF")) = 0 Then
					If CInt(theRow("GF_nach")) = 0 Then
						' Kein Wegbefehl, also ist die Truppe eine unbewegte
						If CInt(theRow("GF_von")) = ui_gf AndAlso CInt(theRow("KF_von")) = ui_kf Then
							match = True
						End If
					Else
						' Die Truppe ist eine bewegte , wenn sie im gleichen KF wie die übergebene ist.
						If CInt(theRow("GF_nach")) = ui_gf AndAlso CInt(theRow("KF_nach")) = ui_kf Then
							match = True
						End If

					End If

					If match Then
						ui = New unititem
						ui.nummer = CInt(theRow("nummer"))
						ui.staerke = CInt(theRow("staerke"))
						ui.hf = CInt(theRow("HF"))
						ui.LKP = CInt(theRow("LKP"))
						ui.SKP = CInt(theRow("SKP"))
						ui.Pferde = CInt(theRow("Pferde"))
						ui.GS = CInt(theRow("GS"))
						ui.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
						ui.GF_von = CInt(theRow("GF_von"))
						ui.KF_von = CInt(theRow("KF_von"))
						ui.GF_nach = CInt(theRow("GF_nach"))
						ui.KF_nach = CInt(theRow("KF_nach"))
						ui.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
						ui.BP = CInt(theRow("BP"))
						ui.HS = CInt(theRow("Hoehenstufen"))
						ui.aufFlotte = CStr(theRow("auf_Flotte"))
						ui.chars = CStr(theRow("chars"))
						ui.Fusmit = CStr(theRow("fusmit"))
						' Kampfeinnahmen_alt and GS_alt are read here with CInt directly, so those
						' columns must be non-null for every matching row.
						ui.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
						ui.GS_alt = CInt(theRow("GS_alt"))
						ui.staerke_alt = CInt(theRow("staerke_alt"))
						ui.hf_alt = CInt(theRow("HF_alt"))
						ui.LKP_alt = CInt(theRow("LKP_alt"))
						ui.SKP_alt = CInt(theRow("SKP_alt"))
						ui.Pferde_alt = CInt(theRow("Pferde_alt"))
						ui.befehl_erobert = If(IsDBNull(theRow("befehl_erobert")), "", CStr(theRow("befehl_erobert")))
						ui.Befehl_ang = If(IsDBNull(theRow("befehl_ang")), "", CStr(theRow("befehl_ang")))
						ui.x1 = CInt(theRow("x1"))
						ui.y1 = CInt(theRow("y1"))
						ui.x2 = CInt(theRow("x2"))
						ui.y2 = CInt(theRow("y2"))
						ui.x3 = CInt(theRow("x3"))
						ui.y3 = CInt(theRow("y3"))
						ui.x4 = CInt(theRow("x4"))
						ui.y4 = CInt(theRow("y4"))
						ui.x5 = CInt(theRow("x5"))
						ui.y5 = CInt(theRow("y5"))
						ui.x6 = CInt(theRow("x6"))
						ui.y6 = CInt(theRow("y6"))
						ui.x7 = CInt(theRow("x7"))
						ui.y7 = CInt(theRow("y7"))
						ui.x8 = CInt(theRow("x8"))
						ui.y8 = CInt(theRow("y8"))
						ui.x9 = CInt(theRow("x9"))
						ui.y9 = CInt(theRow("y9"))
						ui.x10 = CInt(theRow("x10"))
						ui.y10 = CInt(theRow("y10"))
						ui.x11 = CInt(theRow("x11"))
						ui.y11 = CInt(theRow("y11"))
						ui.x12 = CInt(theRow("x12"))
						ui.y12 = CInt(theRow("y12"))
						ui.x13 = CInt(theRow("x13"))
						ui.y13 = CInt(theRow("y13"))
						ui.x14 = CInt(theRow("x14"))
						ui.y14 = CInt(theRow("y14"))
						ui.x15 = CInt(theRow("x15"))
						ui.y15 = CInt(theRow("y15"))
						ui.x16 = CInt(theRow("x16"))
						ui.y16 = CInt(theRow("y16"))
						ui.x17 = CInt(theRow("x17"))
						ui.y17 = CInt(theRow("y17"))
						ui.x18 = CInt(theRow("x18"))
						ui.y18 = CInt(theRow("y18"))
						ui.x19 = CInt(theRow("x19"))
						ui.y19 = CInt(theRow("y19"))
						ui.isBanned = If(IsDBNull(theRow("isbanned")), 0, CInt(theRow("isbanned")))
						ui.befehl_bew = If(IsDBNull(theRow("Befehl_bew")), "", CStr(theRow("Befehl_bew")))
						ui.Sonstiges = If(IsDBNull(theRow("Sonstiges")), "", CStr(theRow("Sonstiges")))

						unlist.Add(ui)
					End If

				End If
			End If
		Next
		Return unlist

	End Function

	''' <summary>
	''' Init einer Liste von Einheiten im gleichen Platz. Verwendet für Be bzgl. Ausrüstungsänderung
	''' </summary>
	''' <returns>die Liste der Einheiten</returns>
	''' <remarks></remarks>

	Public Function getAllUnitsOfSamePosition(ByVal nummer As Integer) As List(Of unititem)

		' Uses the same reference and placement rule as getAllUnitsOfSameTypeAndPosition, but
		' across every table that AllTables returns. Any row numbered nummer is skipped in
		' whichever table it occurs. Only strength, equipment, the _alt values, position,
		' spaltetab, BP, HS, auf_Flotte, chars and fusmit are filled. Coordinates, orders, Garde
		' and isBanned keep their defaults.
		Dim unlist As New List(Of unititem)
		Dim ui_gf As Integer = 0
		Dim ui_kf As Integer = 0

		If Me.m_unitlist.Item(0).GF_nach = 0 Then
			ui_gf = Me.m_unitlist.Item(0).GF_von
			ui_kf = Me.m_unitlist.Item(0).KF_von
		Else
			ui_gf = Me.m_unitlist.Item(0).GF_nach
			ui_kf = Me.m_unitlist.Item(0).KF_nach
		End If

		Dim tn As String
		Dim match As Boolean
		Dim ui As unititem
		Dim unitdt As DataTable = Nothing
		For Each unitdt In m_unitDS.AllTables()
			For Each theRow As DataRow In unitdt.Rows
				match = False
				If Not CInt(theRow("nummer")) = nummer Then
					If Not CInt(theRow("HF")) = 0 Then
						If CInt(theRow("GF_nach")) = 0 Then
							' Kein Wegbefehl, also ist die Truppe eine unbewegte
							If CInt(theRow("GF_von")) = ui_gf AndAlso CInt(theRow("KF_von")) = ui_kf Then
								match = True
							End If
						Else
							' Die Truppe ist eine bewegte , wenn sie im gleichen KF wie die übergebene ist.
							If CInt(theRow("GF_nach")) = ui_gf AndAlso CInt(theRow("KF_nach")) = ui_kf Then
								match = True
							End If

						End If

						If match Then
							ui = New unititem
							ui.nummer = CInt(theRow("nummer"))
							ui.staerke = CInt(theRow("staerke"))
							ui.hf = CInt(theRow("HF"))
							ui.LKP = CInt(theRow("LKP"))
							ui.SKP = CInt(theRow("SKP"))
							ui.Pferde = CInt(theRow("Pferde"))
							ui.staerke_alt = CInt(theRow("staerke_alt"))
							ui.hf_alt = CInt(theRow("HF_alt"))
							ui.LKP_alt = CInt(theRow("LKP_alt"))
							ui.SKP_alt = CInt(theRow("SKP_alt"))
							ui.Pferde_alt = CInt(theRow("Pferde_alt"))
							ui.GS = CInt(theRow("GS"))
							ui.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
							ui.GF_von = CInt(theRow("GF_von"))
							ui.KF_von = CInt(theRow("KF_von"))
							ui.GF_nach = CInt(theRow("GF_nach"))
							ui.KF_nach = CInt(theRow("KF_nach"))
							ui.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
							ui.BP = CInt(theRow("BP"))
							ui.HS = CInt(theRow("Hoehenstufen"))
							' auf_Flotte is null-safe here; chars, fusmit, Kampfeinnahmen_alt and
							' GS_alt are not.
							ui.aufFlotte = If(IsDBNull(theRow("auf_Flotte")), "", CStr(theRow("auf_Flotte")))
							ui.chars = CStr(theRow("chars"))
							ui.Fusmit = CStr(theRow("fusmit"))
							ui.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
							ui.GS_alt = CInt(theRow("GS_alt"))
							unlist.Add(ui)
						End If

					End If
				End If
			Next
		Next
		Return unlist

	End Function

	''' <summary>
	''' Uses the same matching as getAllUnitsOfSamePosition, but for an explicit field and without
	''' leaving any unit out. It fills the same reduced set of fields and the two orders.
	''' </summary>
	Public Function getAllUnitsONSamePosition(ByVal gf As Integer, ByVal kf As Integer) As List(Of unititem)
		' It does not read m_unitlist, so it also works while the working list is empty. Rows with
		' HF 0 are still dropped.
		Dim unlist As New List(Of unititem)
		Dim ui As unititem
		Dim unitdt As DataTable
		For Each unitdt In m_unitDS.AllTables()
			For Each theRow As DataRow In unitdt.Rows
				Dim match As Boolean = False
				If Not CInt(theRow("HF")) = 0 Then
					If CInt(theRow("GF_nach")) = 0 Then
						' Kein Wegbefehl, also ist die Truppe eine unbewegte
						If CInt(theRow("GF_von")) = gf AndAlso CInt(theRow("KF_von")) = kf Then
							match = True
						End If
					Else
						' Die Truppe ist eine bewegte , wenn sie im gleichen KF wie die übergebene ist.
						If CInt(theRow("GF_nach")) = gf AndAlso CInt(theRow("KF_nach")) = kf Then
							match = True
						End If

					End If

					If match Then
						ui = New unititem
						ui.nummer = CInt(theRow("nummer"))
						ui.staerke_alt = CInt(theRow("staerke_alt"))
						ui.hf_alt = CInt(theRow("HF_alt"))
						ui.LKP_alt = CInt(theRow("LKP_alt"))
						ui.SKP_alt = CInt(theRow("SKP_alt"))
						ui.Pferde_alt = CInt(theRow("Pferde_alt"))
						ui.staerke = CInt(theRow("staerke"))
						ui.hf = CInt(theRow("HF"))
						ui.LKP = CInt(theRow("LKP"))
						ui.SKP = CInt(theRow("SKP"))
						ui.Pferde = CInt(theRow("Pferde"))
						ui.GS = CInt(theRow("GS"))
						ui.Kampfeinnahmen = If(IsDBNull(theRow("Kampfeinnahmen")), 0, CInt(theRow("Kampfeinnahmen")))
						ui.GF_von = CInt(theRow("GF_von"))
						ui.KF_von = CInt(theRow("KF_von"))
						ui.GF_nach = CInt(theRow("GF_nach"))
						ui.KF_nach = CInt(theRow("KF_nach"))
						ui.Befehl_spaltetab = If(IsDBNull(theRow("spaltetab")), "", CStr(theRow("spaltetab")))
						ui.BP = CInt(theRow("BP"))
						ui.HS = CInt(theRow("Hoehenstufen"))
						' auf_Flotte and chars are read with CStr here, so unlike
						' getAllUnitsOfSamePosition a DBNull auf_Flotte throws.
						ui.aufFlotte = CStr(theRow("auf_Flotte"))
						ui.chars = CStr(theRow("chars"))
						ui.Fusmit = CStr(theRow("fusmit"))
						ui.Kampfeinnahmen_alt = CInt(theRow("Kampfeinnahmen_alt"))
						ui.GS_alt = CInt(theRow("GS_alt"))
						ui.Befehl_ang = If(IsDBNull(theRow("befehl_ang")), "", CStr(theRow("befehl_ang")))
						ui.befehl_bew = If(IsDBNull(theRow("Befehl_bew")), "", CStr(theRow("Befehl_bew")))
						unlist.Add(ui)
					End If
				End If
			Next
		Next

		Return unlist
	End Function

	''' <summary>
	''' Adds the equipment in iri to one Krieger row. With Neuruestung 0 the unit iri.nummer itself
	''' is changed; otherwise the first free Krieger row from SearchNextFreeUnitnumber is used. Each
	''' delta goes into both the current column and its _alt column, and the position and Garde flag
	''' are overwritten. Example: a free row with staerke 0 and staerke_alt 0, given iri.k 50, ends
	''' with 50 in both.
	''' </summary>
	Public Sub saveNRKrieger(ByVal iri As ruestungsunititem)
		Dim theRow As DataRow
		Dim ui As New unititem
		' Zieleinheitnummer auslesen
		Dim tnummer As Integer
		If iri.Neuruestung = 0 Then
			'  Nur markierte Einheit umrüsten
			tnummer = iri.nummer
		Else
			'  Neue freie Einheit anlegen
			tnummer = SearchNextFreeUnitnumber("Krieger")
			' After the warning the method carries on with tnummer 0. The loop then changes only a
			' row whose nummer is 0, if one exists, and Update still runs.
			If tnummer = 0 Then MessageBox.Show("Es konnte keine freie Krieger-Einheit gefunden werden. Bitte löschen Sie eine unbenötigte Krieger-Einheit, um Platz für die neue zu schaffen.", "Keine freie Einheit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If

		For Each theRow In m_unitDS.Tables("Krieger").Rows()
			If tnummer = CInt(theRow("nummer")) Then

				theRow("staerke") = CInt(theRow("staerke")) + iri.k
				theRow("HF") = CInt(theRow("HF")) + iri.hf
				theRow("LKP") = CInt(theRow("LKP")) + iri.lkp
				theRow("SKP") = CInt(theRow("SKP")) + iri.skp
				theRow("Pferde") = CInt(theRow("Pferde")) + iri.p
				theRow("staerke_alt") = CInt(theRow("staerke_alt")) + iri.k
				theRow("HF_alt") = CInt(theRow("HF_alt")) + iri.hf
				theRow("LKP_alt") = CInt(theRow("LKP_alt")) + iri.lkp
				theRow("SKP_alt") = CInt(theRow("SKP_alt")) + iri.skp
				theRow("Pferde_alt") = CInt(theRow("Pferde_alt")) + iri.p
				theRow("GF_von") = iri.gf
				theRow("KF_von") = iri.kf
				' Any nonzero iri.Garde sets the Garde column to True.
				If iri.Garde = 0 Then
					theRow("Garde") = False
				Else
					theRow("Garde") = True
				End If
				Exit For
			End If
		Next
		' Only the Krieger table is passed to Update.
		m_unitDS.Update("Krieger")
	End Sub

	''' <summary>
	''' Reiter counterpart of saveNRKrieger; the strength delta comes from iri.r instead of iri.k.
	''' </summary>
	Public Sub saveNRReiter(ByVal iri As ruestungsunititem)
		Dim theRow As DataRow
		Dim ui As New unititem
		' Zieleinheitnummer auslesen
		Dim tnummer As Integer
		If iri.Neuruestung = 0 Then
			'  Nur markierte Einheit umrüsten
			tnummer = iri.nummer
		Else
			'  Neue freie Einheit anlegen
			tnummer = SearchNextFreeUnitnumber("Reiter")
			If tnummer = 0 Then MessageBox.Show("Es konnte keine freie Reitereinheit gefunden werden. Bitte löschen Sie eine unbenötigte Reitereinheit, um Platz für die neue zu schaffen.", "Keine freie Einheit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If

		For Each theRow In m_unitDS.Tables("Reiter").Rows()
			If tnummer = CInt(theRow("nummer")) Then

				theRow("staerke") = CInt(theRow("staerke")) + iri.r
				theRow("HF") = CInt(theRow("HF")) + iri.hf
				theRow("LKP") = CInt(theRow("LKP")) + iri.lkp
				theRow("SKP") = CInt(theRow("SKP")) + iri.skp
				theRow("Pferde") = CInt(theRow("Pferde")) + iri.p
				theRow("staerke_alt") = CInt(theRow("staerke_alt")) + iri.r
				theRow("HF_alt") = CInt(theRow("HF_alt")) + iri.hf
				theRow("LKP_alt") = CInt(theRow("LKP_alt")) + iri.lkp
				theRow("SKP_alt") = CInt(theRow("SKP_alt")) + iri.skp
				theRow("Pferde_alt") = CInt(theRow("Pferde_alt")) + iri.p
				theRow("GF_von") = iri.gf
				theRow("KF_von") = iri.kf
				If iri.Garde = 0 Then
					theRow("Garde") = False
				Else
					theRow("Garde") = True
				End If
				Exit For
			End If
		Next
		m_unitDS.Update("Reiter")
	End Sub

	''' <summary>
	''' Schiffe counterpart of saveNRKrieger. Strength comes from iri.s, LKP and SKP from iri.lks
	''' and iri.sks, and the position from iri.GF_Flotte/KF_Flotte rather than iri.gf/kf.
	''' </summary>
	Public Sub saveNRSchiffe(ByVal iri As ruestungsunititem)
		Dim theRow As DataRow
		Dim ui As New unititem
		' Zieleinheitnummer auslesen
		Dim tnummer As Integer
		If iri.Neuruestung = 0 Then
			'  Nur markierte Einheit umrüsten
			tnummer = iri.nummer
		Else
			'  Neue freie Einheit anlegen
			tnummer = SearchNextFreeUnitnumber("Schiffe")
			If tnummer = 0 Then MessageBox.Show("Es konnte keine freie Schiffseinheit gefunden werden. Bitte löschen Sie eine unbenötigte Schiffseinheit, um Platz für die neue zu schaffen.", "Keine freie Einheit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If

		For Each theRow In m_unitDS.Tables("Schiffe").Rows()
			If tnummer = CInt(theRow("nummer")) Then

				theRow("staerke") = CInt(theRow("staerke")) + iri.s
				theRow("HF") = CInt(theRow("HF")) + iri.hf
				theRow("LKP") = CInt(theRow("LKP")) + iri.lks
				theRow("SKP") = CInt(theRow("SKP")) + iri.sks
				theRow("Pferde") = CInt(theRow("Pferde")) + iri.p
				theRow("staerke_alt") = CInt(theRow("staerke_alt")) + iri.s
				theRow("HF_alt") = CInt(theRow("HF_alt")) + iri.hf
				theRow("LKP_alt") = CInt(theRow("LKP_alt")) + iri.lks
				theRow("SKP_alt") = CInt(theRow("SKP_alt")) + iri.sks
				theRow("Pferde_alt") = CInt(theRow("Pferde_alt")) + iri.p
				theRow("GF_von") = iri.GF_Flotte
				theRow("KF_von") = iri.KF_Flotte
				If iri.Garde = 0 Then
					theRow("Garde") = False
				Else
					theRow("Garde") = True
				End If
				Exit For
			End If
		Next
		m_unitDS.Update("Schiffe")
	End Sub

End Class
